' Provides the appointment editor page. It binds an Appointment record, and creates a new one tied
' to the page's SourceRecord when no record is given. It also intercepts toolbar clicks so that a
' save is refused while the appointment date is unset. Every other button, and a save with a valid
' date, is passed on to the base page handler.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.ButtonPanel
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports System.Linq
Imports DevExpress.Xpo


<ContainerType(ContainerRole.EditorPage, "uc_Appointments")>
<Persistent("Appointment")>
Public Class Appointments
    Inherits EditorPage


    Public Sub New()
        MyBase.New(dbHelper.ClassInfos("Appointment"), True, "uc_Appointments", False, False)
        ' With the base handler detached, clicks reach the base logic only through
        ' Appointments_ButtonClick, so the date check runs before any save.
        RemoveHandler ButtonClick, AddressOf EditorPage_ButtonClick
    End Sub
    Dim Apps As New XPQuery(Of Appointment)(dbHelper.Session)
    Private Function AppDates() As IEnumerable(Of Date)
        ' Returns the distinct start dates later than fifteen days before today. If today is the
        ' 20th, only dates from the 6th onward are returned.
        Dim d = From c In Apps Where c.Start.Date > Date.Today.Date.AddDays(-15) Select c.Start.Date Distinct
        Return d
    End Function


    Public Shadows Property Datasource As Object
        Get
            Return MyBase.Datasource
        End Get
        Set(value As Object)
            ' A null value produces a new Appointment in the shared session, with its Customer set
            ' to the current SourceRecord.
            If Object.Equals(value, Nothing) Then
                Dim app As New Appointment(dbHelper.Session)
                app.Customer = SourceRecord
                MyBase.Datasource = app
            Else
                MyBase.Datasource = value
            End If

        End Set
    End Property



    Public Overrides Sub AssignDataSource(Datasource As Object, Optional Params() As oRecordEditor.FieldValue = Nothing)
        MyBase.AssignDataSource(Datasource, Params)

    End Sub
    Private ReadOnly Property Editor As oRecordEditor
        Get
            Return EditorControl
        End Get
    End Property
    Private ReadOnly Property Customer As Customer
        Get
            ' Fails if the editor's data source is not an Appointment.
            Return CType(EditorControl.Datasource, Appointment).Customer
        End Get
    End Property
    Private Sub Appointments_ButtonClick(sender As Object, e As ButtonEventArgs) Handles MyBase.ButtonClick
        Dim btn = (CType(e.Button, WindowsUIButton))
        Dim btnT = CType(btn.Tag, Buttons)

        Select Case btnT
            Case Core.General.Buttons.Save
                ' A DoDate still at Date.MinValue means no date was picked, so the save is
                ' abandoned after the warning.
                If Object.Equals(Datasource.DoDate, Date.MinValue) Then
                    Dim Msg = $"Η ημερομηνία του ραντεβού δεν είναι σωστή !{vbLf}Κάντε διπλό κλίκ στις ημερομηνίες ή στα ωράρια για να συνεχίσετε ."
                    UiHelper.ShowMessageBox("Ελεγχοι ραντεβού", Msg, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    MyBase.EditorPage_ButtonClick(sender, e)
                End If

            Case Else
                MyBase.EditorPage_ButtonClick(sender, e)
        End Select

    End Sub

End Class
