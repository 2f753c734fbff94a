Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Data.Controler

''' <summary>
''' Searches the records of one class: what is typed is looked for in the class's text members,
''' and the matching records are listed below.
''' </summary>
Public Class uc_Search
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private ReadOnly _infos As XPClassInfo
    Public ReadOnly Property TextEdit As New DevExpress.XtraEditors.TextEdit With {.Dock = DockStyle.Top}
    Public ReadOnly Property Grid As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}

    Public Sub New(Infos As XPClassInfo)
        _infos = Infos
        Name = "uc_Search"
        TextEdit.Properties.NullValuePrompt = "Αναζήτηση"
        Controls.Add(Grid)
        Controls.Add(TextEdit)
        AddHandler TextEdit.EditValueChanged, AddressOf TextEdit_EditValueChanged
    End Sub

    ''' <summary>
    ''' The criteria that matches Text in any persistent text member of the class.
    ''' </summary>
    Public Function SearchCriteria(Text As String) As CriteriaOperator
        Dim members = _infos.PersistentProperties.Cast(Of XPMemberInfo)().Where(Function(m) m.MemberType Is GetType(String))
        Return CriteriaOperator.Or(members.Select(Function(m) New FunctionOperator(FunctionOperatorType.Contains, New OperandProperty(m.Name), New OperandValue(Text))).ToArray())
    End Function

    Private Sub TextEdit_EditValueChanged(sender As Object, e As EventArgs)
        Dim text As String = Convert.ToString(TextEdit.EditValue)
        If String.IsNullOrWhiteSpace(text) Then
            Grid.DataSource = Nothing
        Else
            Grid.DataSource = New XPCollection(dbHelper.NewUnitOfWork, _infos, SearchCriteria(text))
        End If
    End Sub

End Class
