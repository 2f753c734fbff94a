Imports DevExpress.Xpo.Metadata

Public Class oBulkEditor
    Public Sub New()

        ' Αυτή η κλήση απαιτείται από το Windows Form Designer.
        InitializeComponent()

        ' Προσθέστε την οποιαδήποτε μεταγενέστερη αρχικοποίηση μετά την κλήση της InitializeComponent().

    End Sub
    Private _infos As XPClassInfo
    Public Sub New(Infos As XPClassInfo)
        ' Αυτή η κλήση απαιτείται από το Windows Form Designer.
        InitializeComponent()

        ' Προσθέστε την οποιαδήποτε μεταγενέστερη αρχικοποίηση μετά την κλήση της InitializeComponent().
        _infos = Infos
        Editor.Infos = Infos
        ' Infos must not be Nothing; table Orders gives control name uc_Orders.
        MyBase.Name = $"uc_{Infos.TableName}"
    End Sub

    Private Sub oBulkEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With Editor
            ' Runs on Load, initializing before restoring the saved layout.
            .Initialize(Nothing, False)
            .RestoreLayout()
        End With
    End Sub
End Class
