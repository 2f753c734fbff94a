' Extends UltraSchema with a target-cleaning override and a lookup that maps a source agenda entry
' to a target appointment. GetApp queries the source session's Ajenda table by day and customer,
' converts the first match's integer ID with IntToGuid, and loads the Appointment with that key
' from the target session.
Imports System
Imports System.Linq
Imports System.Security.Cryptography

Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports Microsoft.SqlServer.Management.Smo
Imports NortaVan.Data.PersistentObjects.Model

Partial Public Class UltraSchema
    Inherits MigrationSchema

#Region "Properties And Attributes"
#End Region

#Region "Loading & Cleaning Tables"
    ''' <summary>
    ''' Cleans nothing and reports success for any target name.
    ''' </summary>
    Public Overrides Function CleanTarget(ByVal TargetName As String) As Boolean
        Return True
    End Function
    Private Function GetApp(ByVal DoDay As Date, ByVal Customer As Integer) As NortaVan.Data.PersistentObjects.Model.Appointment
        Dim TageAppID As Integer = -1
        Dim App As NortaVan.Data.PersistentObjects.Model.Appointment = Nothing
        ' The day becomes eight quoted yyyyMMdd digits, and the customer is inserted unquoted as a
        ' number.
        Dim str As String = String.Format("AjDate='{0}' and AjPelates={1}", DoDay.ToString("yyyyMMdd"), Customer)
        Dim TargetWhere As CriteriaOperator = CriteriaOperator.Parse(str)
        Dim Table As XPCollection = GetTable(SourceSession, "Ajenda", TargetWhere)
        ' Only the first matching row is used; with no match, Nothing is returned.
        If Table.Count > 0 Then
            TageAppID = CInt(CType(Table.Object(0), XPBaseObject).GetMemberValue("ID"))
            Dim pk As Guid = IntToGuid(TageAppID)
            ' Finds an appointment only if one exists under the Guid derived from the source ID;
            ' otherwise App is Nothing.
            App = CType(TargetSession.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Appointment), pk), NortaVan.Data.PersistentObjects.Model.Appointment)
        End If
        Return App
    End Function

#End Region

#Region "Migrate Tables"
#End Region

#Region "Set Recalculations"
#End Region

End Class
