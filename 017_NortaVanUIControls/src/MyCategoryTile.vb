''' <summary>
''' A tile for one category on a receipt that shows the category's description, how many incomings
''' on the receipt belong to it and the summed value of their carpets. A click is routed by which
''' tile element was hit: the element with ZIndex 1 adds a new carpet with a free number to the
''' receipt, and ZIndex 2 removes the category's incoming with the highest carpet OID. Any other
''' click opens a CategoryPage, or an editor for the category when Ctrl is held. Both add and remove
''' refresh the counts through Update and raise Chanced. Receipt and Field must be set before
''' Initialize, GroupCaption or Update run.
''' </summary>
Public Class MyCategoryTile : Inherits BaseItemsWizardTile

    ''' <summary>
    ''' Raised only after an incoming was actually added to or removed from the receipt, after the
    ''' tile's counts have been refreshed.
    ''' </summary>
    Public Event Chanced As EventHandler
    ''' <summary>
    ''' Receipt whose Incomings are counted, added to and removed from; its Session also creates and
    ''' looks up every carpet, task and incoming that the add path makes.
    ''' </summary>
    Public Property Receipt As Data.PersistentObjects.Model.Receipt
    ''' <summary>
    ''' Pair whose xpObj is the category shown; its members are read by name ("OID", "DESCRIPTION",
    ''' "CategoryType") and cast to Categorie where needed.
    ''' </summary>
    Public Property Field As MyItemPair

    ''' <summary>
    ''' Leaves Receipt and Field as Nothing and skips Initialize, so GroupCaption and Update cannot
    ''' run on a tile built this way until both properties are set.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Reads the category's CategoryType member by name and turns it into text; it fails if Field
    ''' or its xpObj is Nothing.
    ''' </summary>
    Public ReadOnly Property GroupCaption As String
        Get
            Return Field.xpObj.GetMemberValue("CategoryType").ToString
        End Get
    End Property


    Public Sub New(ByVal Row As Data.PersistentObjects.Model.Receipt, ByVal Field As MyItemPair)
        Me.Receipt = Row
        Me.Field = Field
        ' Field must be assigned before this line because GroupCaption reads it; tiles with the
        ' same category type end up in the same group.
        Me.Group = GroupCaption
        Initialize()
    End Sub

    Private Sub Initialize()
        Properties.ItemSize = CType(2, DevExpress.XtraEditors.TileItemSize)
        ShowButtons()
        ShowCaptions()
        ' The caption comes from the category's DESCRIPTION member, read by name rather than
        ' through a typed property.
        tie_Caption.Text = Me.Field.xpObj.GetMemberValue("DESCRIPTION")
        Dim FullName As String = Me.Receipt.ClassInfo.FullName
        ' Counts are filled only when the receipt's runtime class name is exactly Receipt; any
        ' other class leaves the piece and amount labels as they were.
        Select Case FullName
            Case GetType(Data.PersistentObjects.Model.Receipt).FullName
                tie_Pieces.Text = Me.Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(Me.Field.xpObj.GetMemberValue("OID"), Guid)).Count()
                tie_Amount.Text = Me.Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(Me.Field.xpObj.GetMemberValue("OID"), Guid)).Sum(Function(s) s.Carpet.Value + s.Carpet.ValueSK).ToString("n2")
        End Select
    End Sub

    ''' <summary>
    ''' Recomputes both labels from the receipt's current Incomings: pieces counts the incomings
    ''' whose carpet category OID equals this tile's OID, and amount sums Value plus ValueSK for
    ''' those carpets. For example, carpets with 10 + 2.5 and 5 + 0 give pieces 2 and amount 17.50
    ''' with "n2".
    ''' </summary>
    Public Overloads Sub Update()
        tie_Pieces.Text = Me.Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(Me.Field.xpObj.GetMemberValue("OID"), Guid)).Count()
        tie_Amount.Text = Me.Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(Me.Field.xpObj.GetMemberValue("OID"), Guid)).Sum(Function(a) a.Carpet.Value + a.Carpet.ValueSK).ToString("n2")
    End Sub
    Private Sub BaseTile_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs) Handles MyBase.Click
        Dim YesNo As Boolean = True
        e.Handled = True
        ' Takes the hit point from the tile control's pressed info, so the element is found from
        ' where the press landed, not from the event arguments.
        Dim Info As DevExpress.XtraEditors.TileControlHitInfo = DirectCast(e.Tile, DevExpress.XtraEditors.ITileItem).Control.ViewInfo.PressedInfo
        ' Picks the first element whose image bounds contain the hit point; a click outside every
        ' image leaves TheElement as Nothing and falls through to the open or edit branch.
        Dim TheElement As DevExpress.XtraEditors.TileItemElementViewInfo = Info.ItemInfo.Elements.Where(Function(el) el.ImageBounds.Contains(Info.HitPoint)).FirstOrDefault()

        If Not Object.Equals(TheElement, Nothing) AndAlso TheElement.Element.ZIndex = 1 Then
            Dim tmp As Data.PersistentObjects.Model.Receipt = Receipt
            Dim tmpSession As DevExpress.Xpo.Session = tmp.Session
            Dim ItemsWizard As Data.PersistentObjects.Model.Categorie = Me.Field.xpObj
            ' Assumes the first open form is an XtraForm; it is used later to queue the add work
            ' and to show the wait cursor.
            Dim OwnerForm As DevExpress.XtraEditors.XtraForm = DirectCast(Application.OpenForms(0), DevExpress.XtraEditors.XtraForm)
            ' A printed receipt stops the add path before any object is looked up or created.
            If tmp.PRINTED Then Exit Sub
            Dim refid As Guid = ItemsWizard.OID
            ' The category is fetched again in the receipt's own session so that the new carpet
            ' and its tasks refer to an object from that same session.
            Dim lotObj As Data.PersistentObjects.Model.Categorie = tmpSession.GetObjectByKey(GetType(Data.PersistentObjects.Model.Categorie), refid)
            Dim lotCollaborator As Data.PersistentObjects.Model.Collaborator = If(Object.Equals(lotObj, Nothing), Nothing, lotObj.Collaborator)
            If Object.Equals(lotObj, Nothing) Then
                UiHelper.ShowMessageBox("Αναζήτηση κατηγορίας", "Δεν βρέθηκε η κατηγορία")
            Else
                Dim itemCollaborator As Data.PersistentObjects.Model.Collaborator = lotObj.Collaborator
                ' OIDs of the carpets already on this receipt, passed to FreeNums together with
                ' the category's collaborator.
                Dim RecLotIDs As List(Of Long) = tmp.Incomings.Select(Function(oo) oo.Carpet.OID).ToList
                ' The fallback ID is the current year followed by eight zeros, YYYY00000000,
                ' converted from the string to a Long.
                Dim newID As Long = String.Format("{0}00000000", Date.Today.Year)

                Dim freIDs As List(Of Long) = Data.PersistentObjects.dbHelper.Tools.FreeNums(lotCollaborator, RecLotIDs)
                ' When FreeNums returns any numbers, the smallest one becomes the new carpet ID.
                If freIDs.Count > 0 Then newID = Data.PersistentObjects.dbHelper.Tools.FreeNums(lotCollaborator, RecLotIDs).Min
                ' With a twelve-digit ID, characters 7 to 11 are its last five digits; the
                ' fallback YYYY00000000 always ends in 00000, so an empty FreeNums result stops
                ' here with a warning.
                If newID.ToString.Substring(7, 5) = "00000" Then
                    UiHelper.ShowMessageBox("Αναζήτηση κωδικών", "Δεν υπάρχουν διαθέσιμοι κωδικοί", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' The add work is queued on the owner form's UI thread with BeginInvoke, so it
                ' runs after this click handler has returned.
                OwnerForm.BeginInvoke(Sub()
                                          OwnerForm.Cursor = Cursors.WaitCursor
                                          Try
                                              Dim BestUnit As Core.General.Units = Nothing
                                              ' When the category's main unit is Units.UnitType,
                                              ' the unit is picked by category type (Lambador
                                              ' gives Piece, DryCleaning and Tannery give Κομ, any
                                              ' other type keeps the default); otherwise the
                                              ' category's own main unit is used.
                                              Select Case lotObj.MainServiceUnit = Core.General.Units.UnitType
                                                  Case True
                                                      Select Case lotObj.CategoryType
                                                          Case Core.General.CategoryTypes.Lambador : BestUnit = Core.General.Units.Piece
                                                          Case Core.General.CategoryTypes.DryCleaning, Core.General.CategoryTypes.Tannery : BestUnit = Core.General.Units.Κομ
                                                      End Select
                                                  Case False : BestUnit = lotObj.MainServiceUnit
                                              End Select
                                              Dim QualityIndex As Integer = -1

                                              ' An existing carpet with the new ID is reused; only
                                              ' when none exists is a new one created with that
                                              ' OID and this category.
                                              Dim mf As Data.PersistentObjects.Model.Carpet = tmpSession.GetObjectByKey(GetType(Data.PersistentObjects.Model.Carpet), newID)
                                              If Object.Equals(mf, Nothing) Then
                                                  mf = New Data.PersistentObjects.Model.Carpet(tmpSession)
                                                  mf.OID = newID
                                                  mf.Categorie = lotObj
                                                  Dim machinePrices As Data.PersistentObjects.Model.Pricelist = Me.Receipt.Pricelist
                                                  ' DefaultServices holds comma-separated service
                                                  ' GUIDs; Nothing or the empty GUID string falls back
                                                  ' to the single default "Service" below.
                                                  If Not Object.Equals(lotObj.DefaultServices, Nothing) AndAlso lotObj.DefaultServices <> Guid.Empty.ToString Then
                                                      For Each s As String In lotObj.DefaultServices.Split(",")
                                                          Dim srv As Guid
                                                          ' Entries that do not parse as a GUID or equal
                                                          ' Guid.Empty are skipped, so each remaining entry
                                                          ' adds one task priced against the receipt's price
                                                          ' list.
                                                          If Guid.TryParse(s, srv) AndAlso srv <> Guid.Empty Then
                                                              Dim dailyService As Data.PersistentObjects.Model.Service = (From sr As Data.PersistentObjects.Model.Service In New DevExpress.Xpo.XPQuery(Of Data.PersistentObjects.Model.Service)(tmpSession) Where sr.OID = srv).FirstOrDefault
                                                              ' The task starts with zero in both numeric
                                                              ' arguments; CalculateTask then fills it from the
                                                              ' price list before it is added to the carpet's
                                                              ' details.
                                                              Dim CIT = New Data.PersistentObjects.Model.Task(tmpSession, mf, dailyService, BestUnit, 0, 0)
                                                              Call (New CarpetInfos(mf, machinePrices)).CalculateTask(CIT, False, Nothing, False)
                                                              mf.CarpetDetails.Add(CIT)
                                                          End If
                                                      Next

                                                  Else
                                                      ' The default service is read from the stored
                                                      ' defaults under the key "Service" and resolved to
                                                      ' its OID.
                                                      Dim ΕidosSimple As Guid = CType(Data.Controler.dbHelper.Defaults.GetDefaultValue(tmpSession, "Service").GetMemberValue("OID"), Guid)
                                                      Dim dailyService As Data.PersistentObjects.Model.Service = (From sr As Data.PersistentObjects.Model.Service In New DevExpress.Xpo.XPQuery(Of Data.PersistentObjects.Model.Service)(tmpSession) Where sr.OID = ΕidosSimple).FirstOrDefault
                                                      Dim CIT = New Data.PersistentObjects.Model.Task(tmpSession, mf, dailyService, BestUnit, 0, 0)
                                                      Call (New CarpetInfos(mf, machinePrices)).CalculateTask(CIT, False, Nothing, False)
                                                      mf.CarpetDetails.Add(CIT)
                                                  End If
                                              Else
                                                  Dim machinePrices As Data.PersistentObjects.Model.Pricelist = Me.Receipt.Pricelist
                                                  ' For a reused carpet, the category is reassigned
                                                  ' from the carpet's own session, and then all of its
                                                  ' tasks are recalculated against the receipt's price
                                                  ' list.
                                                  mf.Categorie = mf.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Categorie), refid)
                                                  Call (New CarpetInfos(mf, machinePrices)).CalculateTasks(False, ServiceInfos.UpdateOption.All)
                                              End If

                                              ' An incoming for this carpet that has no receipt
                                              ' yet is reused; otherwise a new one is created
                                              ' already bound to this receipt.
                                              Dim theIncoming As Data.PersistentObjects.Model.Incoming = (From x As Data.PersistentObjects.Model.Incoming In DevExpress.Xpo.XPQueryExtensions.Query(Of Data.PersistentObjects.Model.Incoming)(tmpSession) Where x.Carpet.OID = mf.OID AndAlso x.Receipt Is Nothing).FirstOrDefault
                                              If Object.Equals(theIncoming, Nothing) Then
                                                  theIncoming = New Data.PersistentObjects.Model.Incoming(tmpSession) With {.Receipt = tmp, .Carpet = mf}
                                              Else
                                                  Debug.WriteLine("")
                                              End If

                                              ' Adding to Incomings is what Update later counts,
                                              ' and Chanced is raised only when no exception was
                                              ' thrown up to here.
                                              tmp.Incomings.Add(theIncoming)
                                              RaiseEvent Chanced(Me, New EventArgs)
                                          Catch ex As Exception
                                              ' Any failure while building the carpet, tasks or
                                              ' incoming is shown to the user instead of escaping
                                              ' the queued delegate.
                                              UiHelper.ShowMessageBox("Προσθήκη είδους", ex.Message)
                                          Finally
                                              ' The refresh runs whether the add succeeded or
                                              ' failed; the active container and the tile are both
                                              ' held in update mode so the new counts are drawn
                                              ' once.
                                              Dim tmpContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer = CType(UiHelper.Manager.View, DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView).ActiveContentContainer
                                              tmpContainer.BeginUpdate()
                                              Me.BeginUpdate()
                                              Me.Update()
                                              Me.EndUpdate()
                                              tmpContainer.EndUpdate()
                                              tmpContainer = Nothing
                                          End Try
                                          ' The cursor is reset after the Try block, so both the
                                          ' success path and a caught exception restore it.
                                          OwnerForm.Cursor = Cursors.Default
                                      End Sub)

            End If

        ElseIf Not Object.Equals(TheElement, Nothing) AndAlso TheElement.Element.ZIndex = 2 Then
            Dim refid As Guid = Me.Field.xpObj.GetMemberValue("OID")
            ' Same category filter as in Update; among those incomings, the one with the highest
            ' carpet OID is removed.
            Dim categoryIncomings As IEnumerable(Of Data.PersistentObjects.Model.Incoming) = Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(Me.Field.xpObj.GetMemberValue("OID"), Guid))
            Dim RowView As Data.PersistentObjects.Model.Incoming = categoryIncomings.OrderByDescending(Function(c) c.Carpet.OID).FirstOrDefault
            ' With no incoming of this category on the receipt, nothing is removed, nothing is
            ' refreshed and Chanced is not raised.
            If Not Object.Equals(RowView, Nothing) Then
                Receipt.Incomings.Remove(RowView)
                Dim cont As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer = CType(UiHelper.Manager.View, DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView).ActiveContentContainer
                cont.BeginUpdate()
                Me.BeginUpdate()
                Me.Update()
                Me.EndUpdate()
                cont.EndUpdate()
                cont = Nothing
                Dim activeContainer As CategoriesPage = CType(UiHelper.View.ActiveContentContainer, CategoriesPage)
                activeContainer = Nothing
                RaiseEvent Chanced(Me, New EventArgs)
            End If

        Else
            ' Without Ctrl the click opens the category's page; with Ctrl (YesNo is True) it opens
            ' an editor for the category.
            Select Case My.Computer.Keyboard.CtrlKeyDown

                Case False
                    Dim tile As MyCategoryTile = DirectCast(e.Tile, MyCategoryTile)
                    ' Because ActivationTarget is cleared here, the check further down always
                    ' creates a new CategoryPage and adds it to the view's containers on each
                    ' plain click.
                    tile.ActivationTarget = Nothing
                    If Object.Equals(tile.Field, Nothing) Then Exit Sub

                    Select Case Field.xpObj.ClassInfo.FullName
                        Case GetType(Data.PersistentObjects.Model.Categorie).FullName
                            Dim tmpDetails As IEnumerable(Of Data.PersistentObjects.Model.Incoming) = tile.Receipt.Incomings.Where(Function(x) x.Carpet.Categorie.OID = CType(tile.Field.xpObj.GetMemberValue("OID"), Guid))

                            ' AllowedSizes and AllowedQualities are comma-separated lists on the
                            ' category, split here only to test whether the page has anything to
                            ' show.
                            Dim tmpAllowedSizes As String() = CType(tile.Field.xpObj, Data.PersistentObjects.Model.Categorie).AllowedSizes.Split(",")
                            Dim tmpAllowedQualities As String() = CType(tile.Field.xpObj, Data.PersistentObjects.Model.Categorie).AllowedQualities.Split(",")
                            If tmpDetails.Count = 0 AndAlso tmpAllowedSizes.Count = 0 AndAlso tmpAllowedQualities.Count = 0 Then Exit Sub
                            Dim cp As CategoryPage = Nothing


                            If Object.Equals(tile.ActivationTarget, Nothing) Then
                                cp = New CategoryPage(Receipt, CType(Field.xpObj, Data.PersistentObjects.Model.Categorie))
                                UiHelper.View.ContentContainers.Add(cp)
                                tile.ActivationTarget = cp
                                ' The new page's parent is set to the container active at click
                                ' time, the same container that the editor callback below returns
                                ' to through Parent.
                                tile.ActivationTarget.Parent = CType(UiHelper.Manager.View, DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView).ActiveContentContainer
                            End If

                            UiHelper.View.ActivateContainer(cp)
                        Case GetType(Data.PersistentObjects.Model.Service).FullName
                    End Select

                Case YesNo
                    ' The category is loaded into a new unit of work, so changes made in the
                    ' editor are kept apart from the receipt's session.
                    Dim tmpSession As DevExpress.Xpo.Session = Data.Controler.dbHelper.NewUnitOfWork
                    Dim tmpObj As Object = tmpSession.GetObjectByKey(Me.Field.xpObj.ClassInfo, Me.Field.xpObj.GetMemberValue("OID"))
                    UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, tmpObj,
                                                Sub(ByRef Row As Object)
                                                    Me.Initialize()
                                                    Dim currentContainer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer = UiHelper.View.ActiveContentContainer
                                                    Dim parentPage As CategoriesPage = currentContainer.Parent
                                                    parentPage = Nothing
                                                    currentContainer = Nothing
                                                    UiHelper.View.ActivateContainer(UiHelper.View.ActiveContentContainer.Parent)
                                                End Sub,
                                                Sub(ByRef Row As Object)
                                                    Dim noAction = Sub()
                                                                   End Sub
                                                    noAction()
                                                End Sub,
                                                False, True, False, False)
            End Select
        End If

    End Sub

    Private Sub ItemsWizardTile_Chanced(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Chanced
        Dim activeContainer As CategoriesPage = UiHelper.View.ActiveContentContainer


        activeContainer = Nothing

    End Sub

End Class
