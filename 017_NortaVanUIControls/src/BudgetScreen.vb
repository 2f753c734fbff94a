''' <summary>
''' Registers itself with UiHelper.View as a content container and adds one document to its items.
''' The document wraps an oIndex built with this screen as its first argument, is created on first
''' read and is reused after that.
''' </summary>
Public Class BudgetScreen : Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.PageGroup
    Sub New()
        UiHelper.View.ContentContainers.Add(Me)
        Me.Items.Add(Obligations)

    End Sub

    Private _Obligations As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Private ReadOnly Property Obligations As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
        Get
            If Equals(_Obligations, Nothing) Then
                _Obligations = UiHelper.View.AddDocument(New NortaVan.UI.BaseObjects.oIndex(Me, False, True, Nothing), Nothing)
                With _Obligations
                    .Caption = "Ευρετήριο"
                End With
            End If
            Return _Obligations
        End Get
    End Property
End Class
