' Supplies and stores the values of the unbound columns of a banded grid whose rows are Incoming
' records, each of which may hold a Carpet with a list of Task details. On reads, the owner band's
' name, or a ServiceTypes tag on the band, decides how a cell is derived: mostly from the carpet
' itself or from its first task whose service is of the Movements type. On writes, ticking or
' unticking a service adds or deletes tasks, while price, dimension and remark edits go back into
' the carpet or its movement task. After a task or a dimension changes, a CarpetInfos instance
' recalculates the task prices, and the grid row is refreshed so the read path shows the new
' figures.
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports NortaVan.UI.Controls.Helpers.DetailEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports System.Linq
Imports DevExpress.XtraBars
Imports NortaVan.UI.BaseObjects.SearchParameter
Imports NortaVan.UI.BaseObjects.SearchParameter.SearchParameter
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSpellChecker

Namespace Helpers.RecordEditors
    Partial Public Class Receipt
        Inherits RecordEditorHelper

        ''' <summary>
        ''' Handles both directions of the grid's unbound-data event. Cells are routed first by the
        ''' owning band's name and then by the column's Name, so renaming a band or column in the
        ''' grid layout silently disconnects it from this code.
        ''' </summary>
        Private Sub BandedView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs)
            If e.IsGetData Then
                ' Every row is treated as an Incoming. A row of another type would make this cast
                ' throw.
                Dim aStorage = CType(e.Row, Incoming)
                ' For the Carpet band, each value is read straight from the carpet. A row without
                ' a carpet shows 0 for the numeric columns and False for the flags.
                If CType(e.Column, BandedGridColumn).OwnerBand.Name = "Carpet" Then
                    Select Case e.Column.Name
                        Case "Length"
                            If Not object.Equals(aStorage.Carpet, Nothing) Then
                                e.Value = aStorage.Carpet.Length
                            Else
                                e.Value = 0.0D
                            End If
                        Case "Width"
                            If Not object.Equals(aStorage.Carpet, Nothing) Then
                                e.Value = aStorage.Carpet.Width
                            Else
                                e.Value = 0.0D
                            End If

                        Case "Urgent"
                            If Not object.Equals(aStorage.Carpet, Nothing) Then
                                e.Value = aStorage.Carpet.Urgent
                            Else
                                e.Value = False
                            End If

                        Case "AgreedValue"
                            If Not object.Equals(aStorage.Carpet, Nothing) Then
                                e.Value = aStorage.Carpet.AgreedValue
                            Else
                                e.Value = 0.0D
                            End If
                        Case "SafeKeeping"
                            If Not object.Equals(aStorage.Carpet, Nothing) Then
                                e.Value = aStorage.Carpet.SafeKeeping
                            Else
                                e.Value = False
                            End If
                    End Select
                ElseIf Not object.Equals(CType(e.Column, BandedGridColumn).OwnerBand.Tag, Nothing) AndAlso TypeOf (CType(e.Column, BandedGridColumn).OwnerBand.Tag) Is ServiceTypes Then
                    ' The column's repository editor has its events locked while GetTask runs, so
                    ' editor events do not fire while the cell value is being produced. The events
                    ' are unlocked again right after.
                    CType(e.Column, BandedGridColumn).RealColumnEdit.LockEvents()
                    If TypeOf e.Column.Tag Is Guid Then
                        e.Value = GetTask(CType(e.Row, Incoming), CType(e.Column.Tag, Guid))
                    ElseIf TypeOf e.Column.Tag Is XPCustomObject Then
                        e.Value = GetTask(CType(e.Row, Incoming), CType(e.Column.Tag, Data.PersistentObjects.Model.Service).OID)
                    End If
                    CType(e.Column, BandedGridColumn).RealColumnEdit.UnLockEvents()
                ElseIf CType(e.Column, BandedGridColumn).OwnerBand.Name = "Cleaning" Then
                    Select Case e.Column.Name
                        Case "CleaningQuantity"
                            If Not object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then
                                ' The quantity depends on the task's unit. ItemCount always shows
                                ' 0. Day shows the quantity, or 1 when it is 0. Hours shows the
                                ' quantity, or 0. For example, a Day task with quantity 0 displays
                                ' 1, and an Hours task with quantity 3 displays 3.
                                Dim aTask = (From o In CType(e.Row, Incoming).Carpet.CarpetDetails Where Not (Object.Equals(o.Service, Nothing)) AndAlso o.Service.ServiceType = ServiceTypes.Movements Select o).FirstOrDefault
                                If Not object.Equals(aTask, Nothing) Then
                                    Select Case aTask.Unit
                                        Case Units.ItemCount
                                            e.Value = 0.0D
                                        Case Units.Day
                                            If aTask.Quantity <> 0.0D Then
                                                e.Value = aTask.Quantity
                                            Else
                                                e.Value = 1D
                                            End If
                                        Case Units.Hours
                                            If aTask.Quantity <> 0.0D Then
                                                e.Value = aTask.Quantity
                                            Else
                                                e.Value = 0.0D
                                            End If
                                        Case Else
                                            e.Value = 0
                                    End Select
                                Else
                                    e.Value = 0
                                End If
                            Else
                                If object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then e.Value = 0.0D
                            End If

                        Case "CleaningUnit"
                            If Not object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then
                                ' When the carpet has no movement task, FirstOrDefault yields the
                                ' default Units value. When there is no carpet at all, the column
                                ' shows Day instead.
                                e.Value = (From o In CType(e.Row, Incoming).Carpet.CarpetDetails Where Not (Object.Equals(o.Service, Nothing)) AndAlso o.Service.ServiceType = ServiceTypes.Movements Select o.Unit).FirstOrDefault
                            Else
                                If object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then e.Value = Units.Day
                            End If

                        Case "CleaningPrice"
                            If Not object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then
                                ' An agreed price overrides the list price whenever it is
                                ' non-zero. AgreedPrice 0 with Price 25 shows 25, while
                                ' AgreedPrice 20 shows 20.
                                Dim aTask = (From o In CType(e.Row, Incoming).Carpet.CarpetDetails Where Not (Object.Equals(o.Service, Nothing)) AndAlso o.Service.ServiceType = ServiceTypes.Movements).FirstOrDefault
                                If Not object.Equals(aTask, Nothing) Then
                                    Select Case aTask.AgreedPrice <> 0.0D
                                        Case True
                                            e.Value = aTask.AgreedPrice
                                        Case False
                                            e.Value = aTask.Price
                                    End Select
                                End If
                            Else
                                If object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then e.Value = 0.0D
                            End If

                        Case "CleaningPriceWithVat"
                            If Not object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then
                                ' The same price choice as CleaningPrice, multiplied by 1.24 in
                                ' Double arithmetic and rounded to two decimals before converting
                                ' back to Decimal. For example, Price 25 with no agreed price
                                ' gives 31.00.
                                Dim aTask = (From o In CType(e.Row, Incoming).Carpet.CarpetDetails Where Not (Object.Equals(o.Service, Nothing)) AndAlso o.Service.ServiceType = ServiceTypes.Movements).FirstOrDefault
                                If Not object.Equals(aTask, Nothing) Then
                                    Select Case aTask.AgreedPrice <> 0.0D
                                        Case True
                                            e.Value = CType(Math.Round(CType(aTask.AgreedPrice, Double) * 1.24, 2), Decimal)
                                        Case False
                                            e.Value = CType(Math.Round(CType(aTask.Price, Double) * 1.24, 2), Decimal)
                                    End Select
                                End If
                            Else
                                If object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then e.Value = 0.0D
                            End If

                        Case "CleaningValue"
                            If Not object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then
                                e.Value = (From o In CType(e.Row, Incoming).Carpet.CarpetDetails Where Not (Object.Equals(o.Service, Nothing)) AndAlso o.Service.ServiceType = ServiceTypes.Movements Select o.Value).FirstOrDefault
                            Else
                                If object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then e.Value = 0.0D
                            End If
                    End Select
                ElseIf CType(e.Column, BandedGridColumn).OwnerBand.Name = "Keeping" Then
                    Select Case e.Column.Name
                        Case "KeepingValue"
                            If Not object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then
                                ' This takes the ValueSK of the first detail in the collection,
                                ' whatever its service is.
                                e.Value = (From o In CType(e.Row, Incoming).Carpet.CarpetDetails Select o.ValueSK).FirstOrDefault
                            Else
                                If object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then e.Value = 0.0D
                            End If
                        Case "KeepingPrice"
                            If Not object.Equals(CType(e.Row, Incoming).Carpet, Nothing) AndAlso CType(e.Row, Incoming).Carpet.CarpetDetails.Count <= 0 Then
                                e.Value = (From o In CType(e.Row, Incoming).Carpet.CarpetDetails Where CType(o.Service, Data.PersistentObjects.Model.Service).ServiceType = ServiceTypes.Movements Select o.PriceSK).FirstOrDefault
                            Else
                                e.Value = 0.0D
                            End If


                    End Select
                ElseIf CType(e.Column, BandedGridColumn).OwnerBand.Name = "Repairs" Then
                    Select Case e.Column.Name
                        Case "OtherValue"
                            If Not object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then
                                ' Repairs add up the NetValue of every task whose service exists
                                ' and is not a Movements service. Two such tasks at 15 and 20 show
                                ' 35, and a carpet with none shows 0 from the empty Sum.
                                e.Value = (From o In CType(e.Row, Incoming).Carpet.CarpetDetails Where Not (Object.Equals(o.Service, Nothing)) AndAlso Not o.Service.ServiceType = ServiceTypes.Movements Select o.NetValue).Sum
                            Else
                                If object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then e.Value = 0.0D
                            End If
                    End Select

                ElseIf CType(e.Column, BandedGridColumn).OwnerBand.Name = "Sums" Then
                    Select Case e.Column.Name
                        Case "SumValue"
                            If Not object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then
                                ' The carpet's computed Value is shown only when no agreed value
                                ' has been set. AgreedValue 0 with Value 50 shows 50, AgreedValue
                                ' 40 shows 40, and when both are 0 the result is 0 either way.
                                Select Case CType(e.Row, Incoming).Carpet.AgreedValue = 0.0D AndAlso CType(e.Row, Incoming).Carpet.AgreedValue <> CType(e.Row, Incoming).Carpet.Value
                                    Case True
                                        e.Value = CType(e.Row, Incoming).Carpet.Value
                                    Case False
                                        e.Value = CType(e.Row, Incoming).Carpet.AgreedValue
                                End Select
                            Else
                                If object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then e.Value = 0.0D
                            End If

                    End Select

                ElseIf CType(e.Column, BandedGridColumn).OwnerBand.Name = "Remarks" Then
                    Select Case e.Column.Name
                        Case "Remark1"
                            If Not object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then
                                e.Value = CType(e.Row, Incoming).Carpet.Remark1
                            Else
                                ' Remarks stay empty (Nothing) rather than 0 when the row has no
                                ' carpet.
                                If object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then e.Value = Nothing
                            End If
                        Case "Remark2"
                            If Not object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then
                                e.Value = CType(e.Row, Incoming).Carpet.Remark2
                            Else
                                If object.Equals(CType(e.Row, Incoming).Carpet, Nothing) Then e.Value = Nothing
                            End If
                    End Select
                End If
            ElseIf e.IsSetData Then
                ' Writes dispatch on the owner band's name. The Basic, Body, Border and Extra
                ' bands hold per-service check boxes, and every other band is handled by column
                ' name.
                Dim aParentBand As String = CType(e.Column, BandedGridColumn).OwnerBand.Name
                Select Case aParentBand
                    Case "Basic"
                        Dim aStorage = CType(e.Row, Incoming)
                        Dim aTask = (From o In aStorage.Carpet.CarpetDetails Where o.Service Is CType(e.Column, BandedGridColumn).Tag).FirstOrDefault
                        Dim aService As Data.PersistentObjects.Model.Service = e.Column.Tag
                        ' Unticking a Basic service removes every Movements task of the carpet, no
                        ' matter which service the column stands for.
                        If CBool(e.Value) = False Then
                            'βγάζει το tick απο το service
                            Try
                                ' The form's cursor is set to wait here and restored in Finally,
                                ' so it returns to normal even when a deletion throws. Any error
                                ' is reported in a message box rather than propagated to the grid.
                                CType(Me.Editor, BaseObjects.oRecordEditor).FindForm().Cursor = Cursors.WaitCursor
                                ' ToList takes a snapshot, so deleting tasks does not change the
                                ' sequence being looped over.
                                Dim c = (From t In aStorage.Carpet.CarpetDetails Where Not Object.Equals(t.Service, Nothing) AndAlso t.Service.ServiceType = ServiceTypes.Movements Select t).ToList
                                For i As Integer = c.Count - 1 To 0 Step -1
                                    c.Item(i).Delete()
                                Next
                            Catch ex As Exception
                                UiHelper.ShowMessageBox("Επιλογή εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Finally
                                CType(Me.Editor, BaseObjects.oRecordEditor).FindForm().Cursor = Cursors.Default
                            End Try

                        Else
                            If CBool(e.Value) Then
                                'πατάει το tick στο service
                                Try
                                    CType(Me.Editor, BaseObjects.oRecordEditor).FindForm().Cursor = Cursors.WaitCursor
                                    ' Only Movements services are acted on here. Ticking a Basic
                                    ' column whose service has another type changes nothing.
                                    If aService.ServiceType = ServiceTypes.Movements Then

                                        ' Any existing movement tasks are deleted before the new
                                        ' one is added. This keeps a single movement task per
                                        ' carpet, which is what the Cleaning read path relies on
                                        ' when it takes FirstOrDefault.
                                        Dim c = (From t In aStorage.Carpet.CarpetDetails Where Not Object.Equals(t.Service, Nothing) AndAlso t.Service.ServiceType = ServiceTypes.Movements Select t).ToList
                                        Select Case c.Count
                                            Case 0
                                                ' The service is re-fetched by its key through the
                                                ' row's session, which must be an oUnitOfWork. This
                                                ' way the new task refers to an object of the same
                                                ' session as the carpet, not the instance held in
                                                ' the column's Tag.
                                                Dim aNew As Task = New Task(aStorage.Session, aStorage.Carpet, CType(CType(aStorage.Session, oUnitOfWork).GetObjectByKey(aService.ClassInfo, aService.OID), Data.PersistentObjects.Model.Service))
                                                aStorage.Carpet.CarpetDetails.Add(aNew)
                                                Dim acc = New CarpetInfos(aStorage.Carpet)
                                                ' The new task is priced through CarpetInfos with
                                                ' Datasource.Pricelist. The calculator is used for
                                                ' this one call only.
                                                acc.CalculateTask(aNew, False, Datasource.Pricelist, False)
                                                acc = Nothing
                                            Case Else
                                                For i As Integer = c.Count - 1 To 0 Step -1
                                                    c.Item(i).Delete()
                                                Next
                                                Dim aNew As Task = New Task(aStorage.Session, aStorage.Carpet, CType(CType(aStorage.Session, oUnitOfWork).GetObjectByKey(aService.ClassInfo, aService.OID), Data.PersistentObjects.Model.Service))
                                                aStorage.Carpet.CarpetDetails.Add(aNew)
                                                Dim acc = New CarpetInfos(aStorage.Carpet)
                                                acc.CalculateTask(aNew, False, Datasource.Pricelist, False)
                                                acc = Nothing
                                        End Select

                                        ' The focused row is refreshed so the Cleaning columns
                                        ' reread the new task. This assumes the edited row is the
                                        ' focused one.
                                        Me.BandedView.RefreshRow(BandedView.FocusedRowHandle)
                                    End If
                                Catch ex As Exception
                                    UiHelper.ShowMessageBox("Επιλογή εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Finally
                                    CType(Me.Editor, BaseObjects.oRecordEditor).FindForm().Cursor = Cursors.Default
                                End Try

                            End If
                        End If

                    Case "Body", "Border", "Extra"
                        Dim aStorage = CType(e.Row, Incoming)
                        ' In these bands, each column toggles one task for its own service, found
                        ' by comparing the task's Service reference with the column's Tag.
                        Dim aTask = (From o In aStorage.Carpet.CarpetDetails Where o.Service Is CType(e.Column, BandedGridColumn).Tag).FirstOrDefault
                        Dim aService As Data.PersistentObjects.Model.Service = e.Column.Tag
                        If CBool(e.Value) = False Then
                            ' Unticking deletes only that service's task, if there is one. Other
                            ' services and the movement task are left alone.
                            If Not object.Equals(aTask, Nothing) Then aTask.Delete()
                        Else
                            If CBool(e.Value) Then
                                ' A new task is created only when none exists for the service yet,
                                ' so ticking an already ticked column adds no duplicate.
                                If object.Equals(aTask, Nothing) Then
                                    Dim aNewService As Data.PersistentObjects.Model.Service = CType(aStorage.Session.GetObjectByKey(aService.ClassInfo, aService.OID), Data.PersistentObjects.Model.Service)
                                    Dim aUnit As Units = Units.ItemCount
                                    ' The unit is the first entry of the service's comma-separated
                                    ' AllowedUnits, parsed as a Units name. AllowedUnits
                                    ' "Hours,Day" gives Hours, and an empty list keeps ItemCount.
                                    ' A name that is not a Units member makes Enum.Parse throw.
                                    If aNewService.AllowedUnits.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries).Count > 0 Then aUnit = CType([Enum].Parse(GetType(Units), aNewService.AllowedUnits.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)(0)), Units)
                                    Dim aNew As Task = New Task(aStorage.Session) With {.Carpet = aStorage.Carpet, .Service = aNewService, .Unit = aUnit}
                                    ' BaseAdd is used here, whereas the Basic band uses Add. The
                                    ' task is then priced with no price list passed to
                                    ' CalculateTask.
                                    CType(e.Row, Incoming).Carpet.CarpetDetails.BaseAdd(aNew)
                                    Dim acc = New CarpetInfos(aNew.Carpet)
                                    acc.CalculateTask(aNew, False, Nothing, False)
                                    acc = Nothing
                                End If
                            End If
                        End If

                    Case Else
                        Select Case e.Column.Name
                            Case "Remark1"
                                CType(e.Row, Incoming).Carpet.Remark1 = CType(e.Value, String)
                            Case "Remark2"
                                CType(e.Row, Incoming).Carpet.Remark2 = CType(e.Value, String)
                            Case "CleaningPrice"
                                ' The agreed price is stored on the carpet's first Movements task.
                                ' The task is then recalculated with a calculator built on the
                                ' price list. Nothing happens when the carpet has no movement
                                ' task.
                                Dim aTask = (From o In CType(e.Row, Incoming).Carpet.CarpetDetails Where o.Service.ServiceType = ServiceTypes.Movements AndAlso o.Service.ServiceType = ServiceTypes.Movements).FirstOrDefault
                                If Not object.Equals(aTask, Nothing) Then
                                    aTask.AgreedPrice = CDec(e.Value)
                                    Dim acc = New CarpetInfos(aTask.Carpet, Datasource.Pricelist)
                                    acc.CalculateTask(aTask, False, Nothing, False)
                                    acc = Nothing
                                End If
                            Case "CleaningPriceWithVat"
                                Dim aTask = (From o In CType(e.Row, Incoming).Carpet.CarpetDetails Where o.Service.ServiceType = ServiceTypes.Movements AndAlso o.Service.ServiceType = ServiceTypes.Movements).FirstOrDefault
                                If Not object.Equals(aTask, Nothing) Then

                                    ' This reverses the read-side conversion: the entered amount
                                    ' is divided by 1.24 and rounded to two decimals before being
                                    ' stored as the agreed price. For example, 31.00 becomes
                                    ' 25.00.
                                    aTask.AgreedPrice = Math.Round((e.Value / 1.24), 2)
                                    Dim acc = New CarpetInfos(aTask.Carpet, Datasource.Pricelist)
                                    acc.CalculateTask(aTask, False, Nothing, False)
                                    acc = Nothing
                                End If
                            Case "SumValue"
                                ' Setting AgreedValue makes the Sums column show it in place of
                                ' the computed carpet Value, because the read path falls back to
                                ' Value only when AgreedValue is 0.
                                CType(e.Row, Incoming).Carpet.AgreedValue = e.Value
                            Case "Urgent"
                                CType(e.Row, Incoming).Carpet.Urgent = e.Value
                            Case "Length", "Width"
                                ' The column name doubles as the carpet property name, so these
                                ' columns must be named exactly after the carpet's properties.
                                CType(e.Row, Incoming).Carpet.SetMemberValue(e.Column.Name, e.Value)
                                Dim acc = New CarpetInfos(CType(e.Row, Incoming).Carpet, Datasource.Pricelist)
                                ' After a dimension changes, every task of the carpet is
                                ' recalculated with UpdateOption.All. The row is then refreshed
                                ' through its list source index so the dependent price columns
                                ' show the new results.
                                acc.CalculateTasks(False, ServiceInfos.UpdateOption.All)
                                acc = Nothing
                                Me.BandedView.RefreshRow(e.ListSourceRowIndex)

                            Case "AgreedValue"
                                ' The agreed value is written by property name, like the
                                ' dimensions, but no task recalculation follows.
                                CType(e.Row, Incoming).Carpet.SetMemberValue(e.Column.Name, e.Value)
                            Case "SafeKeeping"
                        End Select
                End Select


            End If
        End Sub
    End Class
End Namespace
