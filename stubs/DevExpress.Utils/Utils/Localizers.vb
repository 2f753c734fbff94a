' Stand-in for the DevExpress localizers: the code installs its own as Active; the stand-in controls ask it for their texts.
Namespace DevExpress.XtraEditors.Controls

    Public Enum StringId
        CaptionError
        DateEditClear
        DateEditToday
        LookUpEditValueIsNull
        XtraMessageBoxAbortButtonText
        XtraMessageBoxCancelButtonText
        XtraMessageBoxDoNotShowThisMessageAgain
        XtraMessageBoxIgnoreButtonText
        XtraMessageBoxNoButtonText
        XtraMessageBoxOkButtonText
        XtraMessageBoxRetryButtonText
        XtraMessageBoxYesButtonText
    End Enum

    Public Class Localizer
        Private Shared _active As Localizer = New Localizer()

        Public Shared Property Active As Localizer
            Get
                Return _active
            End Get
            Set(value As Localizer)
                _active = If(value, New Localizer())
            End Set
        End Property

        ''' <summary>
        ''' This stub returns Nothing for every id, unlike DevExpress, whose default localizer
        ''' returns the built-in English text. Callers get their text only from an installed
        ''' override.
        ''' </summary>
        Public Overridable Function GetLocalizedString(id As StringId) As String
            Return Nothing
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraLayout.Localization

    Public Enum LayoutStringId
        AddItem
        ControlGroupDefaultText
        CustomizationFormTitle
        EmptySpaceItemDefaultText
        LayoutItemDescription
        TabbedGroupDefaultText
    End Enum

    Public Class LayoutLocalizer
        Private Shared _active As LayoutLocalizer = New LayoutLocalizer()

        Public Shared Property Active As LayoutLocalizer
            Get
                Return _active
            End Get
            Set(value As LayoutLocalizer)
                _active = If(value, New LayoutLocalizer())
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As LayoutStringId) As String
            Return Nothing
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraWizard.Localization

    Public Enum WizardStringId
        CancelText
        CaptionError
        CompletionPageFinishText
        CompletionPageProceedText
        CompletionPageTitleText
        FinishText
        HelpText
        InteriorPageTitleText
        NextText
        PageDescriptionText
        PreviousText
        WelcomePageIntroductionText
        WelcomePageProceedText
        WelcomePageTitleText
        WizardTitle
    End Enum

    Public Class WizardLocalizer
        Private Shared _active As WizardLocalizer = New WizardLocalizer()

        Public Shared Property Active As WizardLocalizer
            Get
                Return _active
            End Get
            Set(value As WizardLocalizer)
                _active = If(value, New WizardLocalizer())
            End Set
        End Property

        ''' <summary>
        ''' This stub returns Nothing here as well, so WizardLocalizer.Text falls back to the
        ''' caller's fallback text unless an override supplies one.
        ''' </summary>
        Public Overridable Function GetLocalizedString(id As WizardStringId) As String
            Return Nothing
        End Function

        ''' The active localizer's text, or the fallback when it has none.
        Friend Shared Function Text(id As WizardStringId, fallback As String) As String
            Dim t = Active.GetLocalizedString(id)
            Return If(String.IsNullOrEmpty(t), fallback, t)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraNavBar

    Public Enum NavBarStringId
        NavPaneChevronHint
        NavPaneMenuAddRemoveButtons
        NavPaneMenuPaneOptions
        NavPaneMenuShowFewerButtons
        NavPaneMenuShowMoreButtons
        NavPaneOptionsFormCancel
        NavPaneOptionsFormDescription
        NavPaneOptionsFormFont
        NavPaneOptionsFormMoveDown
        NavPaneOptionsFormMoveUp
        NavPaneOptionsFormOk
        NavPaneOptionsFormReset
    End Enum

    Public Class NavBarLocalizer
        Private Shared _active As NavBarLocalizer = New NavBarLocalizer()

        Public Shared Property Active As NavBarLocalizer
            Get
                Return _active
            End Get
            Set(value As NavBarLocalizer)
                _active = If(value, New NavBarLocalizer())
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As NavBarStringId) As String
            Return Nothing
        End Function
    End Class

End Namespace

Namespace DevExpress.Dialogs.Core.Localization

    Public Enum DialogsStringId
        OpenFileDialogCaption
        SaveFileDialogCaption
        FolderBrowserDialogCaption
    End Enum

    Public Class DialogsLocalizer
        Private Shared _active As DialogsLocalizer = New DialogsLocalizer()

        Public Shared Property Active As DialogsLocalizer
            Get
                Return _active
            End Get
            Set(value As DialogsLocalizer)
                _active = If(value, New DialogsLocalizer())
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As DialogsStringId) As String
            Return Nothing
        End Function
    End Class

End Namespace
