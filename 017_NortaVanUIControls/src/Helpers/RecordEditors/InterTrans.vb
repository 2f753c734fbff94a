' Makes the inter-transaction record editor read-only once the record is printed. When bindings
' are applied, each matching edit control and grid in the layout is locked or unlocked from the
' PRINTED flag. A Changed handler on the bound object repeats this whenever PRINTED changes. The
' handler is attached when bindings are applied and detached when they are removed, so it follows
' the record that is currently bound.
#Region "Imports"

Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports InterTransModel = NortaVan.Data.PersistentObjects.Model.InterTrans

#End Region 'Imports

Namespace Helpers.RecordEditors

#Region "InterTrans Helper"

    <Core.General.oHelperInfos(GetType(InterTransModel))>
    Public Class InterTrans
        Inherits RecordEditorHelper

#Region "Fields"

        ''' <summary>
        ''' These field names are exempt from locking; the list is empty, so every matching editor
        ''' follows PRINTED.
        ''' </summary>
        Private LockedAnyway As String() = {}

#End Region

#Region "Properties"

        Private ReadOnly Property Datasource As InterTransModel
            Get
                Return CType(Editor.Datasource, InterTransModel)
            End Get
        End Property

        Protected Friend WithEvents GridView As GridView

        Public ReadOnly Property DetailsGrid As DevExpress.XtraGrid.GridControl
            Get
                With CType(CType(Editor.LayoutControl, DevExpress.XtraLayout.LayoutControl), DevExpress.XtraLayout.LayoutControl)
                    ' The grid is found by its control name; if no control has that name, the
                    ' result is Nothing.
                    Return CType(.GetControlByName("InterTransDetails"), DevExpress.XtraGrid.GridControl)
                End With
            End Get
        End Property

#End Region 'Properties

#Region "Ctor"

        Public Sub New(ByVal Editor As oRecordEditor)
            MyBase.New(Editor)
            ' Both handlers read Datasource, so they depend on the editor raising these events
            ' while its datasource is the record being bound or unbound.
            AddHandler Editor.OnBindingsApplied, AddressOf oRecordEditor_BindingsApplied
            AddHandler Editor.OnBindingsRemoved, AddressOf oRecordEditor_BindingsRemoved
        End Sub

#End Region 'Ctor

#Region "Methods"

        '|----------------------------------------|
        '|            Record Control              |
        '|----------------------------------------|

        Private Sub oRecordEditor_BindingsRemoved()
            ' This has to run while Datasource still returns the old record, because that record
            ' is the object the handler is removed from.
            RemoveHandler Datasource.Changed, AddressOf Record_Changed
        End Sub

        Private Sub oRecordEditor_BindingsApplied()
            ' Locking before subscribing makes the controls match the loaded record before any
            ' change event arrives.
            LockIfPrinted()
            AddHandler Datasource.Changed, AddressOf Record_Changed
        End Sub

        Private Sub Record_Changed(sender As Object, e As DevExpress.Xpo.ObjectChangeEventArgs)
            ' Some change notifications carry no property name, so Nothing is checked before
            ' ToUpper, and the name comparison ignores case.
            If Not Object.Equals(e.PropertyName, Nothing) Then
                If e.PropertyName.ToUpper = "PRINTED" Then
                    LockIfPrinted()
                End If
            End If
        End Sub

        Private Sub LockIfPrinted()
            ' ctrl is typed as Object, so ctrl.field is resolved at run time; a control without
            ' that member throws and is handled by the Catch below.
            For Each ctrl In Editor.LayoutControl.Controls
                Try
                    ' Matching is on the exact run-time type, so subclasses of these editors fall
                    ' to Case Else and are left unchanged.
                    Select Case ctrl.GetType
                        Case GetType(oTextEdit), GetType(oGridLookupEdit), GetType(oDateEdit), GetType(oButtonEdit), GetType(oMemoEdit), GetType(oPictureEdit)
                            If Not Object.Equals(ctrl.field, Nothing) Then
                                If Not Object.Equals(ctrl.field.Name, Nothing) Then
                                    If Not LockedAnyway.Contains(CType(ctrl.field.Name, String)) Then
                                        CType(ctrl, DevExpress.XtraEditors.BaseEdit).ReadOnly = CType(Datasource, Invoice).PRINTED
                                    End If
                                End If
                            End If
                        Case GetType(DevExpress.XtraGrid.GridControl)
                            ' Grids are locked at view level, which still allows browsing but not
                            ' editing; a MainView that is not a GridView fails the cast and is
                            ' reported.
                            CType(CType(ctrl, DevExpress.XtraGrid.GridControl).MainView, GridView).OptionsBehavior.ReadOnly = CType(Datasource, Invoice).PRINTED
                        Case Else
                    End Select
                Catch ex As Exception
                    ' Errors are reported one control at a time, so a single failure does not stop
                    ' the loop from locking the remaining controls.
                    ShowMessageBox("Κλείδωμα πεδίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Next
        End Sub

#End Region 'Methods

    End Class

#End Region 'InterTrans Helper

End Namespace
