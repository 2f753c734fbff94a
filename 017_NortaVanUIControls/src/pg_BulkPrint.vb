' Defines a page for bulk printing documents for a chosen day. It hosts a uc_BulkPrint control as
' its document and builds a button bar from the Core button enumeration plus a separate "printed"
' check toggle. Assign stores the day and loads the control. The Assign_Driver button reloads that
' same day. Checking or unchecking any check button makes the control re-run its filter.
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Tables
Imports DevExpress.Utils.Layout
Imports DevExpress.XtraEditors.ButtonPanel


Public Class pg_BulkPrint
    Inherits Page
    ''' <summary>
    ''' Holds the last day passed to Assign, so a later button click can reload the same day.
    ''' </summary>
    Private Day As Date
    Private _DeliveryNotes As WindowsUIButton
    Private _Invoices As WindowsUIButton
    Private _ShowHide As WindowsUIButton

    Public Sub New()
        MyBase.New()
        Name = "BulkPrint"
        Subtitle = "Μαζική εκτύπωση παραστατικών"
        Document = UiHelper.View.AddDocument(New uc_BulkPrint(), Nothing)
        InitializeButtons()
    End Sub
    Private Sub InitializeButtons()
        Dim Commands() As Buttons = {}
        Commands = {Core.General.Buttons.Assign_Driver, Core.General.Buttons.ShowHide}
        ' Each command button takes its caption and image from resources keyed by the enum member
        ' name, and its Tag carries the enum value that the click handler reads back.
        For Each cmd As Buttons In Commands
            Dim wb As New WindowsUIButton
            With wb
                .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(cmd.ToString)
                .Image = NortaVan.Core.Resources.Images.ButtonImages.ResourceManager.GetObject(cmd.ToString)
                .Tag = cmd
                .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
                .Enabled = True
            End With
            Buttons.Add(wb)
        Next
        Buttons.Add(ShowHide)
    End Sub
    Public ReadOnly Property DeliveryNotes As WindowsUIButton
        Get
            ' Created lazily, so each read after the first returns the same button instance.
            If Equals(_DeliveryNotes, Nothing) Then
                _DeliveryNotes = New WindowsUIButton
                With _DeliveryNotes
                    .Style = ButtonStyle.CheckButton
                    .Caption = "Δελτία"
                    .Checked = False
                    .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
                    .Enabled = True
                    ' A shared GroupIndex of 1 puts this button in the same check group as
                    ' Invoices.
                    .GroupIndex = 1
                    .IsLeft = True
                    .Checked = True
                End With
            End If
            Return _DeliveryNotes
        End Get
    End Property
    Public ReadOnly Property Invoices As WindowsUIButton
        Get
            If Equals(_Invoices, Nothing) Then
                _Invoices = New WindowsUIButton
                With _Invoices
                    .Style = ButtonStyle.CheckButton
                    .Caption = "Τιμολόγια"
                    .Checked = False
                    .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
                    .Enabled = True
                    .GroupIndex = 1
                    .IsLeft = True
                End With
            End If
            Return _Invoices
        End Get
    End Property
    ''' <summary>
    ''' Lazily created check button. Its checked state is not handled on click, only through the
    ''' checked and unchecked events that refresh the filter.
    ''' </summary>
    Public ReadOnly Property ShowHide As WindowsUIButton
        Get
            If object.Equals(_ShowHide, Nothing) Then
                _ShowHide = new WindowsUIButton
                with _ShowHide
                    .Style=ButtonStyle.CheckButton
                    .Caption="Εκτυπωμένα"
                    .Checked=false
                    .ImageLocation=DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
                    .Enabled=True
                end With
            end If
            return _ShowHide
        end Get
    end Property
    Private ReadOnly Property ctrl As uc_BulkPrint
        Get
            ' Unwraps the hosted control from the document. The cast holds because the constructor
            ' creates the document from a uc_BulkPrint.
            Return DirectCast(DirectCast(Document(), Views.BaseDocument).Control(), uc_BulkPrint)
        End Get
    End Property
    Public Sub Assign(ByVal Day As Date)
        Me.Day = Day
        ' The second argument is passed as True here and on reload, so both paths load the control
        ' the same way.
        ctrl.Assign(Day, True)
    End Sub
    Private Sub pg_BulkPrint_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick
        ' The printed toggle has no command Tag, so it leaves the handler early and its state
        ' change is handled by the checked and unchecked events.
        If Object.Equals(e.Button, ShowHide) Then
            Return
        End If
        Dim Action As Buttons = CType(CType(e.Button, WindowsUIButton).Tag, Buttons)
        ' Only Assign_Driver triggers an action here, and it reloads the control for the stored
        ' day. Other tagged buttons do nothing on click.
        Select Case Action
            Case Core.General.Buttons.Assign_Driver
                ctrl.Assign(Me.Day, True)
        End Select
    End Sub
    Private Sub pg_BulkPrint_ButtonChecked(sender As Object, e As ButtonEventArgs) Handles Me.ButtonChecked
        ' Passing Nothing asks the control to recompute its filter from the current toggle states,
        ' and the unchecked handler below does the same.
        ctrl.uc_BulkPrint_onFilterChanged(Nothing)
    End Sub
    Private Sub pg_BulkPrint_ButtonUnchecked(sender As Object, e As ButtonEventArgs) Handles Me.ButtonUnchecked
        ctrl.uc_BulkPrint_onFilterChanged(Nothing)
    End Sub
End Class
