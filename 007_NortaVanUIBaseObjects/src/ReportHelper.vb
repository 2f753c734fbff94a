' Wires DevExpress reports so that their SQL data sources connect through the application's own
' connection string and report connection failures to the user. ApplyConnectionString handles the
' main report and InitializeSubReports handles its subreports; both attach the same set of shared
' handlers. Subreports are hooked again in BeforePrint, so a report source present at print time
' also gets the handlers. The handlers must be attached before a source opens its connection,
' because the parameters are replaced only when ConfigureDataConnection fires.
Imports System.ComponentModel
Imports DevExpress.DataAccess
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.DataAccess.Sql
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraReports.UI
Imports NortaVan

Public Class ReportHelper
    ''' <summary>
    ''' When the report's own DataSource is a SqlDataSource, only that one is hooked; otherwise
    ''' every SqlDataSource found in the report's component storage is hooked instead.
    ''' </summary>
    Public Shared Sub ApplyConnectionString(Report As DevExpress.XtraReports.UI.XtraReport)
        Dim components As List(Of IComponent) = Report.ComponentStorage.ToList()
        If (Not Object.Equals(Report.DataSource, Nothing)) AndAlso TypeOf Report.DataSource Is DevExpress.DataAccess.Sql.SqlDataSource Then
            With CType(Report.DataSource, DevExpress.DataAccess.Sql.SqlDataSource)
                ' Each call adds the handlers again, so calling this twice on the same report
                ' makes each handler run twice per event.
                AddHandler .ConfigureDataConnection, AddressOf SqlDataSource_ConfigureDataConnection
                AddHandler .ConnectionError, AddressOf SqlDataSource_ConnectionError
                AddHandler .CustomizeFilterExpression, AddressOf SqlDataSource_CustomizeFilterExpression
                AddHandler .ValidateCustomSqlQuery, AddressOf SqlDataSource_ValidateCustomSqlQuery
            End With
            Dim ds As DevExpress.DataAccess.Sql.SqlDataSource = CType(Report.DataSource, DevExpress.DataAccess.Sql.SqlDataSource)
            If (ds.Name = "MainSource") AndAlso ((From x In ds.Queries Where x.Name = "MainQuery").Count = 1) Then
                Dim query As DevExpress.DataAccess.Sql.SqlQuery = (From x In ds.Queries Where x.Name = "MainQuery").FirstOrDefault
            End If
        Else
            For Each c As IComponent In components
                If TypeOf c Is DevExpress.DataAccess.Sql.SqlDataSource Then
                    With CType(c, DevExpress.DataAccess.Sql.SqlDataSource)
                        AddHandler .ConfigureDataConnection, AddressOf SqlDataSource_ConfigureDataConnection
                        AddHandler .ConnectionError, AddressOf SqlDataSource_ConnectionError
                        AddHandler .CustomizeFilterExpression, AddressOf SqlDataSource_CustomizeFilterExpression
                        AddHandler .ValidateCustomSqlQuery, AddressOf SqlDataSource_ValidateCustomSqlQuery
                    End With
                    Dim ds As DevExpress.DataAccess.Sql.SqlDataSource = CType(c, DevExpress.DataAccess.Sql.SqlDataSource)
                    If (ds.Name = "MainSource") AndAlso ((From x In ds.Queries Where x.Name = "MainQuery").Count = 1) Then
                        Dim query As DevExpress.DataAccess.Sql.SqlQuery = (From x In ds.Queries Where x.Name = "MainQuery").FirstOrDefault
                    End If

                End If
            Next
        End If
    End Sub
    Public Shared Sub SqlDataSource_ConfigureDataConnection(ByVal sender As Object, ByVal e As ConfigureDataConnectionEventArgs)
        ' Replaces whatever connection the report design stored with a custom connection string
        ' taken from ConnectionHelper, so every hooked source uses the application's database.
        e.ConnectionParameters = New CustomStringConnectionParameters(NortaVan.Data.Controler.ConnectionHelper.ConnectionString)
    End Sub

    Public Shared Sub SqlDataSource_ConnectionError(ByVal sender As Object, ByVal e As ConnectionErrorEventArgs)
        ' Shows the failing exception in a message box titled for the database connection.
        Global.NortaVan.UI.BaseObjects.UIHelper.ShowMessageBox("Σύνδεση με βάση δεδομένων", e.Exception)
    End Sub

    Public Shared Sub SqlDataSource_CustomizeFilterExpression(ByVal sender As Object, ByVal e As CustomizeFilterExpressionEventArgs)

    End Sub

    Public Shared Sub SqlDataSource_ValidateCustomSqlQuery(ByVal sender As Object, ByVal e As ValidateCustomSqlQueryEventArgs)

    End Sub
    Public Shared Sub SqlDataSource_ValidateCustomSqlQueryGlobal(ByVal sender As Object, ByVal e As ValidateCustomSqlQueryEventArgs)

    End Sub

    Public Shared Sub InitializeSubReports(Report As DevExpress.XtraReports.UI.XtraReport)
        ' Collects every XRSubreport control in the report and hooks each one's BeforePrint, then
        ' hooks the SqlDataSources in the component storage of any report source already assigned;
        ' a subreport with no source yet is left to sr_BeforePrint.
        Dim SubReports As List(Of DevExpress.XtraReports.UI.XRSubreport) = Report.AllControls(Of DevExpress.XtraReports.UI.XRSubreport).ToList()
        For Each sr As DevExpress.XtraReports.UI.XRSubreport In SubReports
            AddHandler sr.BeforePrint, AddressOf sr_BeforePrint
            Dim srReport As DevExpress.XtraReports.UI.XtraReport = sr.ReportSource
            If Not Object.Equals(srReport, Nothing) Then
                AddHandler srReport.DataSourceDemanded, AddressOf srReport_DataSourceDemanded
                ' Only sources held in the component storage are hooked here; unlike
                ' ApplyConnectionString, the subreport's DataSource property is not checked on its
                ' own.
                Dim components As List(Of IComponent) = srReport.ComponentStorage.ToList()
                For Each c As IComponent In components
                    If TypeOf c Is DevExpress.DataAccess.Sql.SqlDataSource Then
                        With CType(c, DevExpress.DataAccess.Sql.SqlDataSource)
                            AddHandler .ConfigureDataConnection, AddressOf SqlDataSource_ConfigureDataConnection
                            AddHandler .ConnectionError, AddressOf SqlDataSource_ConnectionError
                            AddHandler .CustomizeFilterExpression, AddressOf SqlDataSource_CustomizeFilterExpression
                            AddHandler .ValidateCustomSqlQuery, AddressOf SqlDataSource_ValidateCustomSqlQuery
                        End With

                    End If
                Next
            End If
        Next
    End Sub
    Private Shared Sub sr_BeforePrint(sender As Object, e As CancelEventArgs)
        ' sender is read late-bound, so it must expose a ReportSource member, as the raising
        ' XRSubreport does; each print adds the handlers to that source again.
        Dim srReport_Body As DevExpress.XtraReports.UI.XtraReport = sender.ReportSource
        If Not Object.Equals(srReport_Body, Nothing) Then
            AddHandler srReport_Body.DataSourceDemanded, AddressOf srReport_DataSourceDemanded

            Dim components As List(Of IComponent) = srReport_Body.ComponentStorage.ToList()
            For Each c As IComponent In components
                If TypeOf c Is DevExpress.DataAccess.Sql.SqlDataSource Then
                    With CType(c, DevExpress.DataAccess.Sql.SqlDataSource)
                        AddHandler .ConfigureDataConnection, AddressOf SqlDataSource_ConfigureDataConnection
                        AddHandler .ConnectionError, AddressOf SqlDataSource_ConnectionError
                        AddHandler .CustomizeFilterExpression, AddressOf SqlDataSource_CustomizeFilterExpression
                        AddHandler .ValidateCustomSqlQuery, AddressOf SqlDataSource_ValidateCustomSqlQuery
                    End With

                End If
            Next
        End If
    End Sub
    Private Shared Sub srReport_DataSourceDemanded(ByVal sender As Object, e As System.EventArgs)
    End Sub

End Class
