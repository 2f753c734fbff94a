' Builds a tabbed group of document tabs tied to the manager's container. The constructor adds the
' group to the shared view's content containers, sets its name, subtitle and header style, and
' then adds eleven documents, each wrapping a new empty grid control.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid

Public Class MyAccount
    Inherits TabbedGroup

    Public Sub New()
        MyBase.New(UiHelper.Manager.Container)
        UiHelper.View.ContentContainers.Add(Me)
        Me.Name = "MyAccount"
        Me.Subtitle = "Ο λογαριασμός μου"
        Me.Properties.HeaderStyle = HeaderStyle.Default

        ' Each AddDocument call wraps a fresh GridControl in a document of the shared view, and
        ' the returned document becomes one tab of this group.
        Me.Items.Add(UiHelper.View.AddDocument(New GridControl(), Nothing))
        Me.Items.Add(UiHelper.View.AddDocument(New GridControl(), Nothing))
        Me.Items.Add(UiHelper.View.AddDocument(New GridControl(), Nothing))
        Me.Items.Add(UiHelper.View.AddDocument(New GridControl(), Nothing))
        Me.Items.Add(UiHelper.View.AddDocument(New GridControl(), Nothing))
        Me.Items.Add(UiHelper.View.AddDocument(New GridControl(), Nothing))
        Me.Items.Add(UiHelper.View.AddDocument(New GridControl(), Nothing))
        Me.Items.Add(UiHelper.View.AddDocument(New GridControl(), Nothing))
        Me.Items.Add(UiHelper.View.AddDocument(New GridControl(), Nothing))
        Me.Items.Add(UiHelper.View.AddDocument(New GridControl(), Nothing))
        Me.Items.Add(UiHelper.View.AddDocument(New GridControl(), Nothing))

    End Sub
End Class
