Option Strict On
Option Explicit On

Namespace My.Resources
    
    Partial Friend Module Resources
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_translation_btn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_translation_btn", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_two_pages_btn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_two_pages_btn", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_underline() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_underline", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_undo_btn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_undo_btn", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_update_labels_btn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_update_labels_btn", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_update_table_btn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_update_table_btn", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Info() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Info", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Info_En() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Info_En", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Info_Small() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Info_Small", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Info_Small_En() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Info_Small_En", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Info_Small2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Info_Small2", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Info_Small2_En() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Info_Small2_En", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions_ContactUs() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions_ContactUs", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions_ContactUs_Small() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions_ContactUs_Small", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions_En() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions_En", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions_FoundUpdate() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions_FoundUpdate", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions_Microsoft() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions_Microsoft", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions_Microsoft_Small() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions_Microsoft_Small", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions_Options() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions_Options", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions_Small() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions_Small", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions_Small_En() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions_Small_En", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions_StartWork() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions_StartWork", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Instructions_StartWork_Small() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Instructions_StartWork_Small", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Print() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Print", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Print_En() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Print_En", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_UserControl_Print_Small_bgAr13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Outlook_UserControl_Print_Small_bgAr13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_UserControl_Print_Small_En1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_UserControl_Print_Small_En1", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Arrangement_AddColumns() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Arrangement_AddColumns", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Arrangement_Date() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Arrangement_Date", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Arrangement_ExpandCollapse() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Arrangement_ExpandCollapse", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Arrangement_From() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Arrangement_From", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Arrangement_ReverseSort() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Arrangement_ReverseSort", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Arrangement_To() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Arrangement_To", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_CurrentView_ChangeView() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_CurrentView_ChangeView", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_CurrentView_ResetView() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_CurrentView_ResetView", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_CurrentView_ViewSettings() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_CurrentView_ViewSettings", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_View_Empty_bg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Outlook_View_Empty_bg", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_View_Empty_bg_Ar13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Outlook_View_Empty_bg_Ar13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_View_EntVault_Empty_Bg_En() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Outlook_View_EntVault_Empty_Bg_En", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_View_Folder_bg_Empty() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Outlook_View_Folder_bg_Empty", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Layout_FolderPane() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Layout_FolderPane", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Layout_PersonalPart() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Layout_PersonalPart", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Layout_ReadingPane() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Layout_ReadingPane", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Layout_ReadingPaneButtom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Layout_ReadingPaneButtom", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Layout_ReadingPaneClosed() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Layout_ReadingPaneClosed", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Layout_ReadingPaneSide() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Layout_ReadingPaneSide", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Layout_ToDoBar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Layout_ToDoBar", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Messages_ConversationSettings() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Messages_ConversationSettings", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_view_side_btn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_view_side_btn", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_view_toolbar_bg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_view_toolbar_bg", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_toolbar_embty_bg_Ar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_toolbar_embty_bg_Ar", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_toolbar_embty_bg_En() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_toolbar_embty_bg_En", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Window_CloseAllItems() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Window_CloseAllItems", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Window_OpenInNewWindow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Window_OpenInNewWindow", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_View_Window_ReminderWindow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_View_Window_ReminderWindow", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_watermark() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_watermark", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_web_layout_btn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_web_layout_btn", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_word_art() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_word_art", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_word_count_btn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_word_count_btn", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_wrap_text() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_wrap_text", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_zoom_btn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook_zoom_btn", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property Outlook2013() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Outlook2013", resourceCulture),System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlook3", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlookexpresslogo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outlookexpresslogo", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PageSetUp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PageSetUp", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property panel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("panel", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PMHeader13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PMHeader13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PMHeaderInAllFolders13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PMHeaderInAllFolders13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property powerpoint() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("powerpoint", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Powerpoint_Icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Powerpoint_Icon", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Previous_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Previous_1", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Previous_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Previous_2", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property previousArr() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("previousArr", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Print() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Print", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Print1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Print1", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PrintPreview() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PrintPreview", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Priority() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Priority", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Properties13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Properties13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ques() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ques", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Question() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Question", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property question1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("question1", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Questions_BG_Line() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Questions_BG_Line", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Questions_Table() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Questions_Table", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Questions_Table_Ar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Questions_Table_Ar", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property QuestionsBGLine() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("QuestionsBGLine", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Read_Email() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Read_Email", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Read_UnRead13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Read_UnRead13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ReadingPane13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ReadingPane13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RecoverDItms13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RecoverDItms13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property redFlag() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("redFlag", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Refresh", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Refresh1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Refresh1", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ReminderWindow13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ReminderWindow13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Remove1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Remove1", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Remove2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Remove2", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RenameFolder13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RenameFolder13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property replay() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("replay", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Reply_all() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Reply_all", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Reply_all_E() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Reply_all_E", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Reply_Delete13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Reply_Delete13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property reply_E() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("reply_E", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Reply13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Reply13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ReplyAll_Sm13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ReplyAll_Sm13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ReplyAll13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ReplyAll13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Research() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Research", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ResetView13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ResetView13", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property restricted() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("restricted", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property result() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("result", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property result_ar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("result_ar", resourceCulture),System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
