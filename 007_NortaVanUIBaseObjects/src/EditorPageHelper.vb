' Gives code that works on one EditorPage shortcuts to its editor control, unit of work and data
' class name, and builds the page's command buttons. Each Buttons value becomes a WindowsUIButton
' whose caption and image come from resource sets keyed by the value's name. A value with no
' matching resource entry gets no caption or image. InitializeButtons adds the buttons straight to
' the page, while NewButton only returns one for the caller to place.
Imports Xpo = DevExpress.Xpo
Imports NortaVan.Core.General
Imports DevExpress.XtraBars.Docking2010
Imports NortaVan.Core.Resources

Public Class EditorPageHelper
    Implements iEditorPageHelper
#Region "Members"
    Protected _page As EditorPage
#End Region
    Public Sub New(Page As EditorPage)
        Me._page = Page
    End Sub
#Region "Public Properties"

    Public ReadOnly Property Page As EditorPage Implements iEditorPageHelper.Page
        Get
            Return _page
        End Get
    End Property

#End Region

#Region "Protected Friend Properties"
    Protected Friend ReadOnly Property Editor As oRecordEditor
        Get
            Return Page.EditorControl
        End Get
    End Property

#End Region
#Region "Public Methods"
    ''' <summary>
    ''' Buttons are appended in array order. The Tag, which links a clicked button back to its
    ''' value, is set only when ApplyTag is True.
    ''' </summary>
    Public Function InitializeButtons(Buttons As Buttons(), Optional ApplyTag As Boolean = False) As Boolean
        Dim _output As Boolean = False
        For Each item As Buttons In Buttons
            Dim ButtonAppliaction As New DevExpress.XtraBars.Docking2010.WindowsUIButton()
            With ButtonAppliaction
                ButtonAppliaction.Caption = Captions.Buttons.ResourceManager.GetString(item.ToString)
                ButtonAppliaction.Image = Images.ButtonImages.ResourceManager.GetObject(item.ToString)
                If ApplyTag Then
                    ButtonAppliaction.Tag = item
                End If
                ButtonAppliaction.ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
            End With
            Page.Buttons.Add(ButtonAppliaction)
        Next
        Return _output
    End Function
#End Region
#Region "Shared Properties"
    Public ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            Return Page.EditorControl.uow
        End Get
    End Property

    Public ReadOnly Property TableName As String
        Get
            Return Page.Datasource.ClassInfo.FullName
        End Get
    End Property

#End Region

#Region "Protected Friend functions"

    Protected Friend Function NewButton(button As Buttons, Optional Caption As String = Nothing) As WindowsUIButton

        Dim _output As New DevExpress.XtraBars.Docking2010.WindowsUIButton()
        With _output
            ' In VB, comparing a string to Nothing also matches an empty string, so both Nothing
            ' and "" fall back to the resource caption. IIf evaluates both arms, so the resource
            ' lookup runs even when a caption is given.
            .Caption = IIf(Caption = Nothing, Captions.Buttons.ResourceManager.GetString(button.ToString), Caption)
            .Image = Images.ButtonImages.ResourceManager.GetObject(button.ToString)
            .Tag = button
            .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
        End With
        Return _output
    End Function
#End Region
End Class
