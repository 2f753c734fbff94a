' Customizes a Query record editor so that its Report field holds a report definition as bytes.
' The constructor removes the default button handlers from the Layout and Report button edits,
' then routes Report's buttons to this helper. Add reads a file's bytes, Remove sets the field to
' DBNull, and Designer opens the stored report or a new one in a ribbon designer. That designer is
' bound to a SqlDataSource built from the record's query text. Saves in the designer return bytes
' to the field through the command handler's OnSaveClick event.
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.DataAccess.Sql
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler

Namespace Helpers
    <oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Query))>
    Public Class Query
        Inherits RecordEditorHelper
        Sub New(Editor As oRecordEditor)
            MyBase.New(Editor)
            Editor.Name = "uc_Queries"
            ' The Layout button edit loses its default handler and gets no replacement here.
            RemoveHandler Queries_Layout.ButtonClick, AddressOf Queries_Layout.oButtonEdit_ButtonClick
            RemoveHandler Queries_Report.ButtonClick, AddressOf Queries_Report.oButtonEdit_ButtonClick
            AddHandler Queries_Report.ButtonClick, AddressOf Queries_Report_ButtonClick
        End Sub

        Public Sub Queries_Report_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
            Select Case CType(e.Button.Tag, Buttons)
                Case Buttons.Add
                    Dim fdlg As XtraOpenFileDialog = New XtraOpenFileDialog
                    With fdlg
                        .Title = "Επιλογή αρχείου εκτύπωσης"
                        ' The file filter comes from the Report field itself.
                        .Filter = Queries_Report.GetFieldFilter
                        .RestoreDirectory = True
                        .InitialDirectory = Application.StartupPath
                    End With
                    Dim rVal As String
                    If fdlg.ShowDialog() = DialogResult.OK Then
                        Using fs As IO.FileStream = New IO.FileStream(fdlg.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                            ' The array is sized to the file length (upper bound Length - 1) and
                            ' then filled from the stream.
                            Dim dat(fs.Length - 1) As Byte
                            fs.Read(dat, 0, dat.Length)
                            Queries_Report.EditValue = dat
                        End Using
                    Else
                        ' Cancelling the dialog leaves the field unchanged.
                        Exit Sub
                    End If
                Case Buttons.Remove
                    ' DBNull marks an empty report, and the Designer case tests for exactly that
                    ' value.
                    Queries_Report.EditValue = DBNull.Value
                Case Buttons.Designer
                    Dim ms As IO.MemoryStream
                    Dim Report As XtraReport = Nothing
                    ' Stored bytes are turned back into a report, while DBNull produces a blank
                    ' one.
                    Select Case Equals(Queries_Report.EditValue, DBNull.Value)
                        Case False
                            ms = New IO.MemoryStream(CType(Queries_Report.EditValue, Byte()))
                            Report = XtraReport.FromStream(ms, True)
                        Case True
                            Report = New XtraReport
                    End Select

                    ' Both the stored and the blank report are bound to the same lazily built
                    ' query data.
                    Report.DataSource = QueryData

                    Using dFrm As New XRDesignRibbonForm()
                        ' This handler raises OnSaveClick with the report bytes whenever the
                        ' designer saves.
                        Dim oCH As New OpenCommandHandler(dFrm.DesignMdiController)
                        AddHandler oCH.OnSaveClick, AddressOf OpenCommandHandler_OnSaveClick
                        With dFrm
                            AddHandler .Load, AddressOf Designer_Load
                            .DesignMdiController.AddCommandHandler(oCH)
                            .OpenReport(Report)
                            ' Only a Yes result copies the handler's buffer into the field;
                            ' earlier saves have already been written by OnSaveClick.
                            If .ShowDialog(UiHelper.Manager.ContainerControl) = DialogResult.Yes Then
                                Queries_Report.EditValue = oCH.GetBuffer
                            End If
                        End With
                    End Using
            End Select
        End Sub

        Private Sub OpenCommandHandler_OnSaveClick(sernder As Object, ByRef Data As Byte())
            Queries_Report.EditValue = Data
            With CType(sernder, DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm)
                ' The sender is cast to the ribbon designer form, and its active panel is marked
                ' Changed after the bytes are stored.
                .ActiveDesignPanel.ReportState = ReportState.Changed
            End With
        End Sub

        Private Sub Designer_Load(sender As Object, e As EventArgs)
            With CType(sender, XRDesignRibbonForm)
                Dim FlName As String = .Tag
                ' The form's Tag is read as a name here, and the hook waits until the panel's
                ' designer host has loaded.
                AddHandler .ActiveDesignPanel.DesignerHostLoaded, AddressOf OnDesignerLoaded
            End With
        End Sub

        Private Sub OnDesignerLoaded(sender As Object, e As DesignerLoadedEventArgs)
            With CType(sender, XRDesignRibbonForm)
                Dim FlName As String = .Tag
                ' Builds an XPCollection on uow for the class info that matches the name held in
                ' the form's Tag.
                Dim xpc As New XPCollection(uow, dbHelper.ClassInfos(uow, FlName))
            End With
        End Sub


        Private _QueryData As SqlDataSource
        Private ReadOnly Property QueryData As SqlDataSource
            Get
                If Equals(_QueryData, Nothing) Then
                    ' Both flags are static on SqlDataSource, so they affect every instance in the
                    ' process.
                    SqlDataSource.AllowCustomSqlQueries = True
                    SqlDataSource.DisableCustomQueryValidation = True
                    Dim oCon As Object = ConnectionHelper.ConnectionParameters
                    _QueryData = New SqlDataSource("MainConnection", CType(oCon, DevExpress.DataAccess.ConnectionParameters.DataConnectionParametersBase))
                    Dim oSQL As New CustomSqlQuery
                    oSQL.Name = "MainQuery"
                    oSQL.Sql = CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Query).QueryTxt
                    _QueryData.Queries.Add(oSQL)
                    ' The query runs immediately and the result is cached, so later edits to
                    ' QueryTxt do not reach this data source.
                    _QueryData.Fill()
                End If
                Return _QueryData
            End Get
        End Property

        Private ReadOnly Property Queries_QueryTxt As Object
            Get
                ' The controls below are found by name in the editor's layout control.
                Return CType(Editor, oXtraUserControl).LayoutControl.Controls("Queries_QueryTxt")
            End Get
        End Property

        Private ReadOnly Property Queries_Layout As oButtonEdit
            Get
                Return CType(Editor, oXtraUserControl).LayoutControl.Controls("Layout")
            End Get
        End Property

        Private ReadOnly Property Queries_Report As oButtonEdit
            Get
                Return CType(Editor, oXtraUserControl).LayoutControl.Controls("Report")
            End Get
        End Property

    End Class
End Namespace
