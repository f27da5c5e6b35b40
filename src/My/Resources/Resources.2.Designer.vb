Option Strict On
Option Explicit On


Namespace My.Resources

    Partial Friend Module Resources

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Insert_ScreenShot13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Insert_ScreenShot13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Insert_Shapes13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Insert_Shapes13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Insert_Signature_Sm13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Insert_Signature_Sm13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Insert_SmartArt_sm13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Insert_SmartArt_sm13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Insert_SmartArt13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Insert_SmartArt13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Insert_Symbol13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Insert_Symbol13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Insert_Table13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Insert_Table13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Insert_TextBox_sm13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Insert_TextBox_sm13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Insert_TextBox13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Insert_TextBox13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Insert_WordArt_sm13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Insert_WordArt_sm13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Insert_WordArt13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Insert_WordArt13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_LowImportance13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_LowImportance13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_MarkRead13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_MarkRead13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_MarkUnRead13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_MarkUnRead13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Message13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Message13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_MessageAr13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_MessageAr13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_BCC_Ar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_BCC_Ar13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_BCC13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_BCC13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_Colors13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_Colors13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_DelayDelivery13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_DelayDelivery13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_DirectRepliesTo13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_DirectRepliesTo13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_Effects13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_Effects13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_Font13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_Font13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_From_Ar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_From_Ar13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_From13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_From13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_PageColor13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_PageColor13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_Permession13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_Permession13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_Request13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_Request13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_SaveSentItemsTo13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_SaveSentItemsTo13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_Theme13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_Theme13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Options_UseVotingButton13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Options_UseVotingButton13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Paste13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Paste13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Language3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Language3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Research13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Research13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_SpellingandGrammar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_SpellingandGrammar13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header_Ar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header_Ar13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header1_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header1_13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header2_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header2_13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header2_Ar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header2_Ar13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header3_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header3_13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header3_Ar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header3_Ar13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header4_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header4_13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header4_Ar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header4_Ar13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header5_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header5_13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header5_Ar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header5_Ar13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header6_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header6_13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Style_Header6_Ar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Style_Header6_Ar13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Thesaurus13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Thesaurus13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_Translate13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_Translate13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Review_WordCount13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Review_WordCount13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Send13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Send13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Signature13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Signature13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_AlignCenter13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_AlignCenter13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_AlignLeft13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_AlignLeft13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_AlignRight13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_AlignRight13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_Borders13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_Borders13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_Bullets13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_Bullets13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_DecreaseIndent13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_DecreaseIndent13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_IncreaseIndent13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_IncreaseIndent13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_Justify13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_Justify13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_LinePargSpacing13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_LinePargSpacing13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_LToRTesxtDirection13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_LToRTesxtDirection13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_MultiLevelList13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_MultiLevelList13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_Numbering13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_Numbering13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_RToLTesxtDirection13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_RToLTesxtDirection13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_Shading13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_Shading13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TestFormat_ShowHide13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TestFormat_ShowHide13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_Bold13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_Bold13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_ChangeCase13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_ChangeCase13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_ChangeStyle13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_ChangeStyle13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_DecreaseFontSize13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_DecreaseFontSize13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_Find13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_Find13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_FontColor13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_FontColor13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_HightLight13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_HightLight13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_HTML_Ar13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_HTML_Ar13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_HTML13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_HTML13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_IncreaseFontSize13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_IncreaseFontSize13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_Italic13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_Italic13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_PlainText13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_PlainText13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_Replace13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_Replace13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_RichText13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_RichText13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_Select13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_Select13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_SortAZ13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_SortAZ13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_Strike13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_Strike13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_Subscript113() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_Subscript113", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_Subscript213() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_Subscript213", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_TextFormat_UnderLine13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_TextFormat_UnderLine13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Message_Zoom13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Message_Zoom13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MessageExlamination() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MessageExlamination", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MessageOpen_Action_Sm13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MessageOpen_Action_Sm13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MessageOpen_Delete13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MessageOpen_Delete13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MessageOpen_MarkUnRead13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MessageOpen_MarkUnRead13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MessageOpen_OneNote_Sm13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MessageOpen_OneNote_Sm13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MessageOpen_Related13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MessageOpen_Related13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MessageOpen_Rules_Sm13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MessageOpen_Rules_Sm13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MessagePreview13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MessagePreview13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MessageUnread() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MessageUnread", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property More13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("More13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Move13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Move13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MoveFolder13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MoveFolder13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MoveTo13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MoveTo13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property msn2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("msn2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewContact_Contact_AllFields13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewContact_Contact_AllFields13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewContact_Contact_BussCard13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewContact_Contact_BussCard13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewContact_Contact_Certificates13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewContact_Contact_Certificates13", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewContact_Contact_Details3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewContact_Contact_Details3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
