' Pressing the button gathers the concrete, non-generic PersistentBase types of the assembly that
' holds Customer. It turns them into class infos through one unit of work and keeps those mapped
' to a table. For each table it runs one parameterised UPDATE per column that the class itself
' declares with a non-null default. Row counts and failures go to the log, and the label and bar
' refresh between tables.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata

''' <summary>
''' The database check of the tools screen: every persistent column that has a ColumnDefaultValue gets
''' that value where it holds NULL, table by table, with the progress shown.
''' </summary>
Public Class uc_FixNullValues
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private ReadOnly dx_btn_do As New DevExpress.XtraEditors.SimpleButton With {.Dock = DockStyle.Top, .Height = 36, .Text = "Ελεγχος"}
    Private ReadOnly dx_sli_table As New DevExpress.XtraEditors.LabelControl With {.Dock = DockStyle.Top, .Height = 24}
    Private ReadOnly ProgressBarControl As New DevExpress.XtraEditors.ProgressBarControl With {.Dock = DockStyle.Top, .Height = 24}
    Private ReadOnly dx_me_Log As New DevExpress.XtraEditors.MemoEdit With {.Dock = DockStyle.Fill}

    Private _uow As NortaVan.Data.BaseObjects.oUnitOfWork
    Private ReadOnly Property uow As NortaVan.Data.BaseObjects.oUnitOfWork
        Get
            ' Created on first use and then kept, so every later click reuses the same unit of
            ' work.
            If Object.Equals(_uow, Nothing) Then _uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

    Public Sub New()
        Controls.Add(dx_me_Log)
        Controls.Add(ProgressBarControl)
        Controls.Add(dx_sli_table)
        ' Added last, so it is docked first: the button sits on top, then the label and bar below
        ' it, and the log fills the rest.
        Controls.Add(dx_btn_do)
        AddHandler dx_btn_do.Click, AddressOf dx_btn_do_Click
    End Sub

    Private Sub dx_btn_do_Click(sender As Object, e As EventArgs)
        Dim classes = (From t In GetType(NortaVan.Data.PersistentObjects.Model.Customer).Assembly.GetTypes()
                       Where GetType(PersistentBase).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso Not t.IsGenericTypeDefinition
                       Select uow.GetClassInfo(t)).Where(Function(ci) ci.IsPersistent AndAlso Not String.IsNullOrEmpty(ci.TableName)).ToList
        dx_me_Log.Text = ""
        For i = 0 To classes.Count - 1
            Dim ci = classes(i)
            dx_sli_table.Text = String.Format("Πίνακας {0}", ci.TableName)
            dx_sli_table.Update()
            Application.DoEvents()
            For Each m As XPMemberInfo In ci.PersistentProperties
                ' PersistentProperties also lists inherited members; keeping only those owned by
                ' this class sends each column to the table of the class that declares it.
                If Not m.Owner Is ci Then Continue For
                Dim dv = TryCast(m.FindAttributeInfo(GetType(ColumnDefaultValueAttribute)), ColumnDefaultValueAttribute)
                If Object.Equals(dv, Nothing) OrElse Object.Equals(dv.DefaultValue, Nothing) Then Continue For
                Try
                    ' The WHERE clause makes a rerun harmless: rows already filled no longer
                    ' match, so their count drops to zero.
                    Dim sql = String.Format("UPDATE [{0}] SET [{1}] = @p0 WHERE [{1}] IS NULL", ci.TableName, m.MappingField)
                    Dim fixedRows = uow.ExecuteNonQuery(sql, New QueryParameterCollection(New OperandValue(dv.DefaultValue)))
                    If fixedRows > 0 Then dx_me_Log.Text &= String.Format("{0}.{1}: {2}{3}", ci.TableName, m.MappingField, fixedRows, Environment.NewLine)
                Catch ex As Exception
                    ' A failing column is logged with its message, and the loop goes on with the
                    ' next column.
                    dx_me_Log.Text &= String.Format("{0}.{1}: {2}{3}", ci.TableName, m.MappingField, ex.Message, Environment.NewLine)
                End Try
            Next
            ' Example: after the 3rd of 8 tables, 3/8*100 = 37.5, which CInt rounds to 38; with no
            ' tables the loop never runs, so there is no division by zero.
            ProgressBarControl.EditValue = CInt(((i + 1) / classes.Count) * 100)
        Next
        dx_sli_table.Text = "Ο έλεγχος ολοκληρώθηκε"
    End Sub

End Class
