' Loads a customer's carpet records and filters them by season and state range for the analysis
' panel. The Year argument also selects a mode: -1, -2 and 0 run special queries, and any other
' value filters that season between FromState and ToState. Results are sorted by newest season
' first, then by code.
Imports System.Linq
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects

Partial Public Class uc_CustomerAnalysis
    Inherits oFlyoutPanelControlBase
#Region "Fields"
#End Region
    Public Function FilterCarpets(ByVal Year As Short, ByVal FromState As CarpetStates, ByVal ToState As CarpetStates)
        ' This is stored before the customer check, so LastFilter changes even when no customer is
        ' loaded.
        LastFilter = {Year, FromState, ToState}
        Dim retval As Object = Nothing
        If Equals(Customer, Nothing) Then
            Return Nothing
        ElseIf Year = -1 Then
            ' Mode -1 fetches up to the current year but keeps only earlier seasons whose state is
            ' at most RentalCycleHasEnded.
            With dbHelper.GetXtraInfos(NortaVan.Data.PersistentObjects.dbHelper.xtraInfosType.Carpet, Customer.OID.ToString, CShort(Date.Today.Year), True)
                retval = .Where(Function(xx) xx.Seazon < Date.Today.Year AndAlso xx.State <= CarpetStates.RentalCycleHasEnded).Select(Function(xx) xx).OrderByDescending(Function(xx) xx.Seazon).ThenBy(Function(xx) xx.Code).ToList
            End With
        ElseIf Year = -2 Then
            With dbHelper.GetXtraInfos(NortaVan.Data.PersistentObjects.dbHelper.xtraInfosType.Carpet, Customer.OID.ToString, Year, True)
                ' Mode -2 ignores ToState and excludes FromState itself, since the comparison is
                ' strictly greater.
                retval = .Where(Function(xx) xx.State > FromState).Select(Function(xx) xx).OrderByDescending(Function(xx) xx.Seazon).ThenBy(Function(xx) xx.Code).ToList
            End With
        ElseIf Year = 0 Then
            With dbHelper.GetXtraInfos(NortaVan.Data.PersistentObjects.dbHelper.xtraInfosType.Carpet, Customer.OID.ToString, Year, True)
                ' Mode 0 keeps every state from FromState upward.
                retval = .Where(Function(xx) xx.State >= FromState).Select(Function(xx) xx).OrderByDescending(Function(xx) xx.Seazon).ThenBy(Function(xx) xx.Code).ToList
            End With
        Else
            With dbHelper.GetXtraInfos(NortaVan.Data.PersistentObjects.dbHelper.xtraInfosType.Carpet, Customer.OID.ToString, Year, True)
                retval = .Where(Function(xx) xx.State >= FromState AndAlso xx.State <= ToState).Select(Function(xx) xx).OrderByDescending(Function(xx) xx.Seazon).ThenBy(Function(xx) xx.Code).ToList
            End With

        End If
        Select Case Year
            Case Date.MinValue.Year
            Case Date.Today.Year
            Case Is < Date.Today.Year
        End Select
        ' This is Nothing only when no customer is set; otherwise it is a list, possibly empty.
        Return retval
    End Function
End Class
