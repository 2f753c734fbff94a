' Pushes values read from the PLC into stored carpets when the Ok button is pressed. The handler
' reads the update mode from the checked button of the panel. It takes the rows of the banded grid
' on the "RalvoRix" production page and loads each row's Carpet into one shared unit of work. It
' copies category, dimensions, packing, remarks and fringe and edge-binding services onto the
' carpet, then reprices the tasks. Each row is committed on its own. DimRounded applies the
' company's rounding rule to the dimensions, and the Load handler binds the rounding combo to the
' settings, which are saved on each change.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model

Public Class uc_UpdateFromPlc

  ''' <summary>
  ''' Tags on the panel buttons are read as these values; all is 0, so it is also what results when
  ''' no button is checked.
  ''' </summary>
  Private Enum UpdateMethod
    all
    Basics
    dimensions
  End Enum

  Private Sub dx_sb_Ok_Click(sender As Object, e As EventArgs) Handles dx_sb_Ok.Click
    ' FirstOrDefault returns Nothing when no group-0 button is checked, and CType(Nothing,
    ' UpdateMethod) yields all, so that case updates everything.
    Dim Method As UpdateMethod = CType((From b In Me.WindowsUIButtonPanel1.Buttons
                                        Let wb = CType(b, DevExpress.XtraBars.Docking2010.WindowsUIButton)
                                        Where wb.GroupIndex = 0 And wb.Checked
                                        Select wb.Tag).FirstOrDefault, UpdateMethod)

    Try
      ' Pending UI messages are pumped before the buttons and the panel are disabled, so no second
      ' click can start a run mid-loop.
      Application.DoEvents()
      Me.dx_sb_Ok.Enabled = False
      Me.dx_sb_Cancel.Enabled = False
      Me.WindowsUIButtonPanel1.Enabled = False
      Me.dx_pbc_Progress.EditValue = 0
      Me.dx_pbc_Progress.Refresh()

      ' This throws if the "RalvoRix" container or its production control is absent. The outer
      ' Catch then shows the message box.
      Dim pg As Page = CType(UiHelper.View.ContentContainers("RalvoRix"), Page)
      Dim uc As uc_Production = CType(pg.Document.Control, uc_Production)
      Dim grid As DevExpress.XtraGrid.GridControl = uc.GridControl
      Dim view As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView = CType(uc.GridControl.MainView, DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView)

      Dim MechCarpets As List(Of CheckCarpet) = CType(uc.GridControl.DataSource, List(Of CheckCarpet))
      uc = Nothing
      pg = Nothing


      ' A single unit of work spans every row; each row commits or drops its own changes, so one
      ' failing row does not undo earlier ones.
      Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork

        ' Rows are taken from the view by handle, from 0 to RowCount - 1.
        For c As Integer = 0 To view.RowCount - 1
          Dim MeSean As CheckCarpet = CType(view.GetRow(c), CheckCarpet)

          If Not MeSean.State < ObjectState.Deleted Then

            Try
              ' The carpet is loaded into this unit of work using the row's own OID as the Carpet
              ' key, so edits are tracked here and not on the grid object.
              Dim carper As Carpet = CType(uow.GetObjectByKey(MeSean.Carpet.ClassInfo, MeSean.OID), Carpet)

              With carper
                ' Only all and Basics replace the category; dimensions mode still updates length,
                ' width, packing, remarks and both border services.
                If Method = UpdateMethod.all Or Method = UpdateMethod.Basics Then .Categorie = CType(uow.GetObjectByKey(MeSean.PlcdbCategory.ClassInfo, MeSean.PlcdbCategory.OID), Categorie)
                ' LengthCalc is scaled by 100 here and DimRounded scales it back by 0.01, so the
                ' stored value is in the PLC's own unit, rounded.
                .Length = DimRounded(MeSean.PlcCarpet.LengthCalc * 100)
                .Width = DimRounded(MeSean.PlcCarpet.WidthCalc * 100)
                .Packed = MeSean.PlcCarpet.Created
                .UpdatedFrom = UpdatedFrom.Plc
                .PlcRemarks = MeSean.HumanRems
              End With


              'Ελεγχος/Ενημερωση υπερραφ χαλιου
              If MeSean.PlcCarpet.EidosReli <> 0 Then

                Try
                  ' The code is built as text and parsed as Double to match PlcCode; for example,
                  ' EidosReli 3 gives "203", which is 203.
                  Dim erel = $"20{MeSean.PlcCarpet.EidosReli}" 'Το ειδος Ρελί έχει prefix 2 για να διαφοροποιηθεί απο την εργασία
                  Dim Reli As Service = (From x As Service In New XPQuery(Of Service)(uow) Where x.PlcCode = CType(erel, Double) Select x).FirstOrDefault
                  If Not Reli Is Nothing Then

                    ' An existing task for the same service is reused, so a repeated run updates
                    ' its quantity and does not add a duplicate.
                    Dim existingTasks = From t In MeSean.Carpet.CarpetDetails Where t.Service.OID = Reli.OID
                    Dim reliTask As Task = (From t As Task In existingTasks Select t).FirstOrDefault
                    If Not reliTask Is Nothing Then
                      'update existing task price to reflect the new Dimentions
                      reliTask.Quantity = MeSean.PlcCarpet.MetraReliCalc
                    Else
                      'create a new Task for the new Service
                      reliTask = New Task(uow) With {.Carpet = carper, .Service = Reli, .Quantity = MeSean.PlcCarpet.MetraReliCalc}
                      carper.CarpetDetails.Add(reliTask)
                    End If

                    Dim rI As New ServiceInfos(reliTask, CType(uow.GetObjectByKey(MeSean.PriceList.ClassInfo, MeSean.PriceList.OID), Pricelist))
                    ' Errors in this block are swallowed, so a missing service or price list never
                    ' stops the rest of the row.
                    rI.Calculate(True, ServiceInfos.UpdateOption.All, Nothing, False)

                  End If
                Catch ex As Exception
                  'ignore
                End Try


              End If

              If MeSean.PlcCarpet.EidosKrosi <> 0 Then

                Try
                  ' The prefix is 1 here, so EidosKrosi 3 gives "103", which keeps fringe codes
                  ' apart from the 20-prefixed binding codes.
                  Dim erel = $"10{MeSean.PlcCarpet.EidosKrosi}" 'Το ειδος Κροσί έχει prefix 1 για να διαφοροποιηθεί απο την εργασία
                  Dim krose As Service = (From x As Service In New XPQuery(Of Service)(uow) Where x.PlcCode = CType(erel, Double) Select x).FirstOrDefault
                  If Not krose Is Nothing Then

                    Dim existingTasks = From t In MeSean.Carpet.CarpetDetails Where t.Service.OID = krose.OID
                    Dim KroseTask As Task = (From t As Task In existingTasks Select t).FirstOrDefault
                    If Not KroseTask Is Nothing Then
                      'update existing task price to reflect the new Dimentions
                      KroseTask.Quantity = MeSean.PlcCarpet.MetraKrosiCalc
                    Else
                      'create a new Task for the new Service
                      KroseTask = New Task(uow) With {.Carpet = carper, .Service = krose, .Quantity = MeSean.PlcCarpet.MetraKrosiCalc}
                      carper.CarpetDetails.Add(KroseTask)
                    End If

                    Dim cI As New ServiceInfos(KroseTask, CType(uow.GetObjectByKey(MeSean.PriceList.ClassInfo, MeSean.PriceList.OID), Pricelist))
                    cI.Calculate(False, ServiceInfos.UpdateOption.All, Nothing, False)

                  End If
                Catch ex As Exception
                  'ignore
                End Try
              End If

              'Σιγουρα χρειαζεται να ενημερωθεί η εργασία
              Dim carpertask = From x In carper.CarpetDetails Where x.Service.ServiceType = ServiceTypes.CarpetTask AndAlso x.Service.OID <> New System.Guid("99999999-9999-9999-9999-999999999999")
              Dim carpetTasks As List(Of Task) = (From x As Task In carpertask Select x).ToList

              If Method = UpdateMethod.all Then
                If MeSean.PlcCarpet.Ergasia <> 0 Then
                  Dim CurrentTaskGuids As List(Of Guid) = (From x As Task In carpetTasks Select x.OID).ToList
                  ' In all mode with a PLC work code, every current carpet task is deleted and a
                  ' single task for plcService is created.
                  If Not MeSean.plcService Is Nothing AndAlso Not CurrentTaskGuids.Contains(MeSean.plcService.OID) Then
                    For i As Integer = carpetTasks.Count - 1 To 0 Step -1
                      Dim xx As Task = carpetTasks(i)
                      Dim idx As Integer = carper.CarpetDetails.IndexOf(xx)
                      ' Each task is found in CarpetDetails by index and deleted through
                      ' XPBaseObject.
                      CType(carper.CarpetDetails(idx), DevExpress.Xpo.XPBaseObject).Delete()
                    Next
                    Dim newTask = New Task(uow)
                    With newTask
                      .Carpet = carper
                      .Service = CType(uow.GetObjectByKey(MeSean.plcService.ClassInfo, MeSean.plcService.OID), Service)
                    End With
                    carper.CarpetDetails.Add(newTask)
                    ' The new task is added to carpetTasks so that the pricing loop below prices
                    ' it too.
                    carpetTasks.Add(newTask)
                  End If
                Else
                  If Not MeSean.plcService Is Nothing Then
                    ' With no work code, only the first task is swapped out, and only when the PLC
                    ' safekeeping flag differs from the carpet's SafeKeeping.
                    If carpetTasks.Count > 0 AndAlso MeSean.PlcCarpet.Filaksi <> carpetTasks(0).Carpet.SafeKeeping Then 'check carpet safekeeping with Task safekeeping
                      CType(carpetTasks(0), DevExpress.Xpo.XPBaseObject).Delete()
                      Dim newTask = New Task(uow)
                      With newTask
                        .Carpet = carper
                        .Service = CType(uow.GetObjectByKey(MeSean.plcService.ClassInfo, MeSean.plcService.OID), Service)
                      End With
                      carper.CarpetDetails.Add(newTask)
                      carpetTasks.Add(newTask)
                    End If
                  End If
                End If
              End If


              For Each t As Task In carpetTasks
                ' Tasks deleted above are still in carpetTasks and are skipped here, so only live
                ' tasks are repriced.
                If Not t.IsDeleted Then
                  Dim tI As New ServiceInfos(t, CType(uow.GetObjectByKey(MeSean.PriceList.ClassInfo, MeSean.PriceList.OID), Pricelist))
                  tI.Calculate(False, ServiceInfos.UpdateOption.All, Nothing, False)
                End If
              Next

              ' Έστω με UoW
              If uow.GetObjectsToSave.Count > 0 Then
                ' A commit happens only when something changed, and the row object is refreshed
                ' only after it succeeds.
                uow.CommitChanges()
                MeSean.Refresh()
              End If

            Catch ex As Exception
              ' Dropping the changes clears this row's edits from the shared unit of work;
              ' Continue For also skips the progress update for this row.
              uow.DropChanges()
              Continue For
            End Try

          End If

          ' Progress counts rows done; for 3 rows, c = 0 gives 33.33, which becomes 33, c = 1
          ' gives 67, and c = 2 gives 100.
          Dim pct As Integer = CType(((CType(c + 1, Double)) / CType(view.RowCount, Double)) * 100, Integer)
          ' The bar is redrawn and messages pumped only when the whole percentage changes, which
          ' keeps the per-row cost low.
          If Not (CInt(Me.dx_pbc_Progress.EditValue) = pct) Then
            Me.dx_pbc_Progress.EditValue = pct
            Me.dx_pbc_Progress.Refresh()
            Application.DoEvents()
          End If
        Next
      End Using

    Catch ex As Exception
      ' Failures outside the per-row handler, such as a missing production page, end the run and
      ' show the exception message.
      UiHelper.ShowMessageBox("Ενημέρωση αποθήκης από αρχείο RalvoRix", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      ' Re-enabling runs on success and on failure; the progress bar keeps its last value.
      Me.dx_sb_Ok.Enabled = True
      Me.dx_sb_Cancel.Enabled = True
      Me.WindowsUIButtonPanel1.Enabled = True
    End Try

  End Sub


  Private Sub UpdateCarpetsFromPlc()


  End Sub

  Private Sub uc_UpdateFromPlc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' The combo's EditValue is two-way bound to the PLC_RoundDimensions setting; the change
    ' handler below saves it.
    Me.dx_cbe_Round.DataBindings.Add(New Binding("EditValue", UiHelper.Settings, "PLC_RoundDimensions"))
  End Sub

  ''' <summary>
  ''' The company setting picks the rounding step. For Value 234.7, Temp is 2.347; rule 0 gives
  ''' 2.35; rule 5 gives Round(0.4694, 2) = 0.47 times 5 = 2.35; rule 10 gives Round(0.2347, 2) =
  ''' 0.23 times 10 = 2.30. Math.Round uses banker's rounding at midpoints.
  ''' </summary>
  Private Function DimRounded(Value As Decimal) As Decimal
    Select Case NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.Branch.Company.PLC_RoundDimensions
      ' Formatting with "0.00" and then parsing both use the current culture, so the round trip
      ' keeps two decimals.
      Case 0 : Return CDec((CType(Value, Double) * 0.01).ToString("0.00"))
      Case 5 : Dim Temp As Double = (CType(Value, Double) * 0.01)
        Return CDec((Math.Round(Temp / 5.0, 2) * 5.0).ToString("0.00"))
      Case 10 : Dim Temp As Double = (CType(Value, Double) * 0.01)
        Return CDec((Math.Round(Temp / 10.0, 2) * 10.0).ToString("0.00"))
      ' Any value other than 5 or 10 acts like 0 and rounds to two decimals.
      Case Else : Return CDec((CType(Value, Double) * 0.01).ToString("0.00"))
    End Select
  End Function

  Private Sub ComboBoxEdit1_SelectedValueChanged(sender As Object, e As EventArgs) Handles dx_cbe_Round.SelectedValueChanged
    ' Every selection change saves all application settings straight away.
    My.Settings.Save()
  End Sub
End Class
