Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    Partial Friend Module Resources
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Filter_6_En() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Filter_6_En", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Filter_7_ar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Filter_7_ar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Filter_7_En() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Filter_7_En", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Filter_8_ar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Filter_8_ar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Filter_8_En() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Filter_8_En", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Filter_9_ar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Filter_9_ar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Filter_9_En() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Filter_9_En", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Filter_ar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Filter_ar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Filter_Select_ar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Filter_Select_ar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Marks_Special() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Marks_Special", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_NewContacts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_NewContacts", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_NewGroupContacts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_NewGroupContacts", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Procedure_MailMerge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Procedure_MailMerge", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Share_OpenShareContact() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Share_OpenShareContact", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Share_RedirectContact() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Share_RedirectContact", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_Share_ShareContact() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_Share_ShareContact", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_toolbar_Embty_bg_ar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_toolbar_Embty_bg_ar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_toolbar_Embty_bg_Detail_ar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_toolbar_Embty_bg_Detail_ar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_toolbar_Embty_bg_Detail_En() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_toolbar_Embty_bg_Detail_En", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Contacts_toolbar_Embty_bg_En() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Contacts_toolbar_Embty_bg_En", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_Home_Empty_bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook_Home_Empty_bg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_Home_Empty_bg_Ar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook_Home_Empty_bg_Ar13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Find_FilterEmail_Another() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Find_FilterEmail_Another", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Find_FilterEmail_HasSent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Find_FilterEmail_HasSent", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Find_FilterEmail_Important() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Find_FilterEmail_Important", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Find_FilterEmail_ThisWeek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Find_FilterEmail_ThisWeek", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Mail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Mail", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Move_AnotherFolder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Move_AnotherFolder", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Move_CopyToFolder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Move_CopyToFolder", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Move_MoveMessageAlways() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Move_MoveMessageAlways", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_Home_New_Appointment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook_Home_New_Appointment", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_Home_New_Appointment_Left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook_Home_New_Appointment_Left", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_Home_New_Appointment_Right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook_Home_New_Appointment_Right", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_Home_New_Meeting_Appointment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook_Home_New_Meeting_Appointment", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_NewControls_Appointment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_NewControls_Appointment", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_NewControls_ContactSide() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_NewControls_ContactSide", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_NewControls_Meeting() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_NewControls_Meeting", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_NewControls_NewEmail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_NewControls_NewEmail", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_NewControls_Task() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_NewControls_Task", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_NewControls_TextMessage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_NewControls_TextMessage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_Home_Note_bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook_Home_Note_bg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_Home_Note_bgAr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook_Home_Note_bgAr", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Response_ForwardAsAttachment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Response_ForwardAsAttachment", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Response_ForwardAsMeesageText() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Response_ForwardAsMeesageText", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Rules_CreateDataBase() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Rules_CreateDataBase", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Rules_ManageDataBase() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Rules_ManageDataBase", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Categorize_All() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Categorize_All", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Categorize_Blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Categorize_Blue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Categorize_Green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Categorize_Green", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Categorize_Orange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Categorize_Orange", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Categorize_Purple() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Categorize_Purple", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Categorize_Red() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Categorize_Red", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Categorize_Yellow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Categorize_Yellow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Follow_AddReminder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Follow_AddReminder", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Follow_CompletionMarked() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Follow_CompletionMarked", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Follow_NextWeek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Follow_NextWeek", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Follow_ThisWeek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Follow_ThisWeek", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Follow_Today() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Follow_Today", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Home_Tags_Follow_Tomorrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Home_Tags_Follow_Tomorrow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_Tasks() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_Tasks", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_toolbar_empty_bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_toolbar_empty_bg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_toolbar_empty_bg_ar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_toolbar_empty_bg_ar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_toolbar_empty_bg_En() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_toolbar_empty_bg_En", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_home_toolbar_empty_bg1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_home_toolbar_empty_bg1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_HomeContact_Empty_bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook_HomeContact_Empty_bg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_HomeContact_Empty_bg_Ar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook_HomeContact_Empty_bg_Ar13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_hyperlink() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_hyperlink", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_hyphenation() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_hyphenation", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_ignore() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_ignore", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_increase_indent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_increase_indent", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_indent_left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_indent_left", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_indent_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_indent_right", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_insert_caption_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_insert_caption_btn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_insert_citation_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_insert_citation_btn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_insert_empty_bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_insert_empty_bg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_insert_endnote_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_insert_endnote_btn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_insert_footnote_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_insert_footnote_btn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_insert_index_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_insert_index_btn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_insert_merge_field_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_insert_merge_field_btn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_insert_table() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_insert_table", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_insert_table_authorities_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_insert_table_authorities_btn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_insert_table_figures() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_insert_table_figures", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_italic() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_italic", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_junk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_junk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_justify() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_justify", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_l_r_text_direction() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_l_r_text_direction", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_labels_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_labels_btn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_language_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_language_btn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_last_preview_result_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_last_preview_result_btn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_line_and_paragraph_spacing() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_line_and_paragraph_spacing", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_line_numbers() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_line_numbers", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_local_disk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_local_disk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_local_disk_windows() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_local_disk_windows", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Outlook_Low_Importance() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Outlook_Low_Importance", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_macros_btn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_macros_btn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Mail_DeletedItems() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Mail_DeletedItems", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Mail_Drafts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Mail_Drafts", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Mail_Inbox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Mail_Inbox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Mail_Junk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Mail_Junk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Mail_OutBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Mail_OutBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property outlook_Mail_SearchFolders() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("outlook_Mail_SearchFolders", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
