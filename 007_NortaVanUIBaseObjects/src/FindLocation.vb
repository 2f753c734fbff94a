' Builds a split group of two documents, the geocoding control and a map, and registers it with
' the shared UI manager's view. The geocoding control gets the map at construction, so the results
' it finds can be shown there. Assign hands a record to the geocoding control. The button handler
' reads the result chosen there and passes it to OnSaveRecord or OnCancel.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

''' <summary>
''' Finds the location of a record's address: the address search and its results beside a map
''' that shows the result chosen. Save hands the chosen result to OnSaveRecord, Close calls OnCancel.
''' </summary>
Public Class FindLocation
    Inherits SplitGroup

    Public OnSaveRecord As EditorPage.DoAfter
    Public OnCancel As EditorPage.DoAfter

    Private ReadOnly _Geocode As New uc_Geocode
    Private ReadOnly _Map As New oMapControl

    Public Sub New()
        MyBase.New(UIHelper.Manager.Container)
        Name = "FindLocation"
        Caption = "Εντοπισμός σημείου"
        _Geocode.Map = _Map
        _Map.Initialize(False)
        Items.AddRange({UIHelper.View.AddDocument(_Geocode, "Διευθύνσεις"), UIHelper.View.AddDocument(_Map, "Χάρτης")})
        ' Each button's caption and image are looked up in the resources by the enum name. The
        ' enum value is kept in Tag so the click handler can tell the buttons apart.
        For Each B In {NortaVan.Core.General.Buttons.Save, NortaVan.Core.General.Buttons.Kleise}
            Buttons.Add(New WindowsUIButton With {
                .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(B.ToString),
                .Image = NortaVan.Core.Resources.Images.ButtonImages.ResourceManager.GetObject(B.ToString),
                .Tag = B})
        Next
        UIHelper.View.ContentContainers.Add(Me)
    End Sub

    ''' <summary>
    ''' Searches the address of the record.
    ''' </summary>
    Public Sub Assign(Datasource As Object)
        ' The subtitle names the record by its DESCRIPTION member.
        Subtitle = String.Format("Εύρεση σημείου για : {0}", Datasource.GetMemberValue("DESCRIPTION"))
        _Geocode.Row = Datasource
    End Sub

    Private Sub FindLocation_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick
        Dim row As Object = _Geocode.GeocodeRow
        Select Case CType(CType(e.Button, WindowsUIButton).Tag, NortaVan.Core.General.Buttons)
            Case NortaVan.Core.General.Buttons.Save
                ' Save without a chosen result only shows a message, and nothing is passed on.
                If row Is Nothing Then
                    UIHelper.ShowMessageBox("Εντοπισμός σημείου", "Δεν έχετε επιλέξει διεύθυνση", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf OnSaveRecord IsNot Nothing Then
                    OnSaveRecord.Invoke(row)
                End If
            Case NortaVan.Core.General.Buttons.Kleise
                ' Close also passes the current result, which may be Nothing.
                If OnCancel IsNot Nothing Then OnCancel.Invoke(row)
        End Select
    End Sub

End Class
