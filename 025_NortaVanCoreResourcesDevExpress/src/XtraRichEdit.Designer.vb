Partial Public Class XtraRichEdit

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Public Shared ReadOnly Property ColorAuto() As String
        Get
            Return ResourceManager.GetString("ColorAuto", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property ColumnsSetupForm_InvalidColumnCount() As String
        Get
            Return ResourceManager.GetString("ColumnsSetupForm_InvalidColumnCount", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Comment() As String
        Get
            Return ResourceManager.GetString("Comment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommentToolTipHeader() As String
        Get
            Return ResourceManager.GetString("CommentToolTipHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property CommentToolTipHeaderWithDate() As String
        Get
            Return ResourceManager.GetString("CommentToolTipHeaderWithDate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultDocumentName() As String
        Get
            Return ResourceManager.GetString("DefaultDocumentName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_annotationreference() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_annotationreference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_annotationsubject() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_annotationsubject", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_annotationtext() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_annotationtext", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ArticleSection() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ArticleSection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_BalloonText() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_BalloonText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_BlockText() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_BlockText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_BodyText() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_BodyText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_BodyText2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_BodyText2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_BodyText3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_BodyText3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_BodyTextFirstIndent() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_BodyTextFirstIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_BodyTextFirstIndent2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_BodyTextFirstIndent2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_BodyTextIndent() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_BodyTextIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_BodyTextIndent2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_BodyTextIndent2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_BodyTextIndent3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_BodyTextIndent3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_BookTitle() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_BookTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_caption() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Closing() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Closing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_CommentReference() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_CommentReference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_CommentSubject() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_CommentSubject", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_CommentText() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_CommentText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Date() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Date", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_DefaultParagraphFont() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_DefaultParagraphFont", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_DocumentMap() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_DocumentMap", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_EmailSignature() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_EmailSignature", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Emphasis() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Emphasis", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_endnotereference() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_endnotereference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_endnotetext() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_endnotetext", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_envelopeaddress() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_envelopeaddress", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_envelopereturn() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_envelopereturn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_FollowedHyperlink() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_FollowedHyperlink", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_footer() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_footer", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_footnotereference() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_footnotereference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_footnotetext() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_footnotetext", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_header() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_header", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_heading1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_heading1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_heading2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_heading2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_heading3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_heading3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_heading4() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_heading4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_heading5() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_heading5", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_heading6() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_heading6", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_heading7() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_heading7", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_heading8() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_heading8", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_heading9() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_heading9", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLAcronym() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLAcronym", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLAddress() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLAddress", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLBottomofForm() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLBottomofForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLCite() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLCite", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLCode() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLCode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLDefinition() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLDefinition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLKeyboard() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLKeyboard", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLPreformatted() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLPreformatted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLSample() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLSample", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLTopofForm() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLTopofForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLTypewriter() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLTypewriter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HTMLVariable() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HTMLVariable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HyperlinkFollowed() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HyperlinkFollowed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_HyperlinkStrongEmphasis() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_HyperlinkStrongEmphasis", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_index1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_index1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_index2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_index2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_index3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_index3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_index4() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_index4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_index5() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_index5", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_index6() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_index6", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_index7() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_index7", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_index8() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_index8", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_index9() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_index9", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_indexheading() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_indexheading", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_IntenseEmphasis() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_IntenseEmphasis", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_IntenseQuote() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_IntenseQuote", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_linenumber() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_linenumber", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_List() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_List", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_List2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_List2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_List3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_List3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_List4() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_List4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_List5() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_List5", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListBullet() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListBullet", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListBullet2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListBullet2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListBullet3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListBullet3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListBullet4() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListBullet4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListBullet5() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListBullet5", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListContinue() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListContinue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListContinue2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListContinue2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListContinue3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListContinue3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListContinue4() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListContinue4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListContinue5() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListContinue5", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListNumber() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListNumber", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListNumber2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListNumber2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListNumber3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListNumber3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListNumber4() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListNumber4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListNumber5() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListNumber5", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_ListParagraph() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_ListParagraph", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_MacroText() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_MacroText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_macrotoaheading() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_macrotoaheading", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_MessageHeader() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_MessageHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_NoList() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_NoList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Normal() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Normal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_NormalIndent() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_NormalIndent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_NormalTable() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_NormalTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_NormalWeb() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_NormalWeb", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_NoSpacing() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_NoSpacing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_NoteHeading() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_NoteHeading", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_OutlineList1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_OutlineList1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_OutlineList2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_OutlineList2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_OutlineList3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_OutlineList3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_pagenumber() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_pagenumber", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_PlainText() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_PlainText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Quote() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Quote", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Salutation() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Salutation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Signature() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Signature", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Strong() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Strong", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Subtitle() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Subtitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_SubtleEmphasis() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_SubtleEmphasis", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Table3Deffects1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Table3Deffects1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Table3Deffects2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Table3Deffects2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Table3Deffects3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Table3Deffects3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableClassic1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableClassic1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableClassic2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableClassic2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableClassic3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableClassic3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableClassic4() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableClassic4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableColorful1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableColorful1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableColorful2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableColorful2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableColorful3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableColorful3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableColumns1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableColumns1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableColumns2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableColumns2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableColumns3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableColumns3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableColumns4() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableColumns4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableColumns5() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableColumns5", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableContemporary() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableContemporary", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableElegant() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableElegant", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableGrid() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableGrid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableGrid1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableGrid1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableGrid2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableGrid2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableGrid3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableGrid3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableGrid4() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableGrid4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableGrid5() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableGrid5", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableGrid6() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableGrid6", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableGrid7() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableGrid7", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableGrid8() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableGrid8", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableList1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableList1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableList2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableList2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableList3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableList3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableList4() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableList4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableList5() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableList5", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableList6() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableList6", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableList7() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableList7", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableList8() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableList8", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableNormal() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableNormal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_tableofauthorities() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_tableofauthorities", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_tableoffigures() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_tableoffigures", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableProfessional() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableProfessional", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableSimple1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableSimple1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableSimple2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableSimple2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableSimple3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableSimple3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableSubtle1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableSubtle1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableSubtle2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableSubtle2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableTheme() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableTheme", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableWeb1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableWeb1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableWeb2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableWeb2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_TableWeb3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_TableWeb3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_Title() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_Title", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_toaheading() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_toaheading", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_toc1() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_toc1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_toc2() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_toc2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_toc3() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_toc3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_toc4() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_toc4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_toc5() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_toc5", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_toc6() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_toc6", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_toc7() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_toc7", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_toc8() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_toc8", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DefaultStyleName_toc9() As String
        Get
            Return ResourceManager.GetString("DefaultStyleName_toc9", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property DialogCaption_InsertSymbol() As String
        Get
            Return ResourceManager.GetString("DialogCaption_InsertSymbol", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldLastName() As String
        Get
            Return ResourceManager.GetString("FieldLastName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapAddress1() As String
        Get
            Return ResourceManager.GetString("FieldMapAddress1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapAddress2() As String
        Get
            Return ResourceManager.GetString("FieldMapAddress2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapAddress3() As String
        Get
            Return ResourceManager.GetString("FieldMapAddress3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapBusinessFax() As String
        Get
            Return ResourceManager.GetString("FieldMapBusinessFax", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapBusinessPhone() As String
        Get
            Return ResourceManager.GetString("FieldMapBusinessPhone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapCity() As String
        Get
            Return ResourceManager.GetString("FieldMapCity", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapCompany() As String
        Get
            Return ResourceManager.GetString("FieldMapCompany", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapCountry() As String
        Get
            Return ResourceManager.GetString("FieldMapCountry", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapDepartment() As String
        Get
            Return ResourceManager.GetString("FieldMapDepartment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapEMailAddress() As String
        Get
            Return ResourceManager.GetString("FieldMapEMailAddress", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapFirstName() As String
        Get
            Return ResourceManager.GetString("FieldMapFirstName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapHomeFax() As String
        Get
            Return ResourceManager.GetString("FieldMapHomeFax", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapHomePhone() As String
        Get
            Return ResourceManager.GetString("FieldMapHomePhone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapJobTitle() As String
        Get
            Return ResourceManager.GetString("FieldMapJobTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapMiddleName() As String
        Get
            Return ResourceManager.GetString("FieldMapMiddleName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapNickName() As String
        Get
            Return ResourceManager.GetString("FieldMapNickName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapPartnerFirstName() As String
        Get
            Return ResourceManager.GetString("FieldMapPartnerFirstName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapPartnerLastName() As String
        Get
            Return ResourceManager.GetString("FieldMapPartnerLastName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapPartnerMiddleName() As String
        Get
            Return ResourceManager.GetString("FieldMapPartnerMiddleName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapPartnerNickName() As String
        Get
            Return ResourceManager.GetString("FieldMapPartnerNickName", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property FieldMapPartnerTitle() As String
        Get
            Return ResourceManager.GetString("FieldMapPartnerTitle", resourceCulture)
        End Get
    End Property

End Class
