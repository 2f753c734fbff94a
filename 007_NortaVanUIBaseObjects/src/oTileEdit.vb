' A tile control that shows records related to an XPO member as tiles and mirrors tile checks into
' the bound object. The constructor creates the single group at index 0 and hooks the binding
' collection. Initialize, called afterwards, loads one tile per record of the type named by the
' member's oColumnRole attribute and picks the check mode from that role. When a binding is added,
' tiles are checked from Datasource's current value. Checking, dragging and keyboard handlers then
' write back to Datasource or to each record's SORT, so Datasource must be set before those events
' fire.
Imports DevExpress.XtraEditors
Public Class oTileEdit
    Inherits TileControl

    Sub New(ByVal field As DevExpress.Xpo.Metadata.XPMemberInfo)
        ' Keeping the control's own DataBindings in a WithEvents field lets db_CollectionChanged
        ' run whenever a binding is added.
        db = MyBase.DataBindings
        Me.Field = field
        ' Name comes from the UI helper, while SourceField keeps the raw member name.
        MyBase.Name = UIHelper.FieldName(field)
        Me.SourceField = field.Name

        Dim group As New DevExpress.XtraEditors.TileGroup
        AllowDrag = True
        AllowSelectedItem = True
        ' This check mode is provisional; Initialize replaces it according to the column role.
        ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Single
        TabStop = True
        ' The group added here becomes Groups(0), which Initialize, the binding sync and the drag
        ' handler all read.
        Groups.Add(group)

        With AppearanceItem

            With .Selected
                .BackColor = Color.Orange
                .BorderColor = Color.Orange
            End With

        End With

    End Sub

    ''' <summary>
    ''' size is applied to every tile, and TileSize sets the control's base ItemSize, which defaults
    ''' to 50.
    ''' </summary>
    Sub Initialize(Optional ByVal size As DevExpress.XtraEditors.TileItemSize = DevExpress.XtraEditors.TileItemSize.Wide, Optional ByVal TileSize As Integer = 50)

        Try
            ' EndUpdate sits in Finally, so layout resumes even when loading throws part way
            ' through.
            BeginUpdate()

            IndentBetweenGroups = 24
            ItemSize = TileSize
            Padding = New System.Windows.Forms.Padding(4)

            Dim group As TileGroup = Groups(0)

            If Object.Equals(group, Nothing) Then
                group = New TileGroup
                Groups.Add(group)
            End If

            ' The attribute supplies the persistent type to list, an optional criteria string and
            ' the role that decides checking.
            Dim attr As NortaVan.Core.General.oColumnRole = Field.FindAttributeInfo("oColumnRole")
            Dim cl As DevExpress.Xpo.XPCollection = NortaVan.Data.Controler.dbHelper.xpCollection(NortaVan.Data.Controler.dbHelper.ClassInfos(attr.Type), Nothing)

            ' Sorting by SORT is added only together with a filter, so an unfiltered list keeps
            ' the collection's own order.
            If Not Object.Equals(attr.Filter, Nothing) Then
                cl.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(attr.Filter)
                cl.Sorting.Add(New DevExpress.Xpo.SortProperty("SORT", DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If

            For Each g In cl
                With group.Items
                    Dim t As New TileItem

                    t.ItemSize = size
                    ' The caption comes from DESCRIPTION, and Tag keeps the whole record so the
                    ' other handlers can read its OID and write its SORT.
                    t.Text = g.GetMemberValue("DESCRIPTION")
                    t.Tag = g

                    .Add(t)
                End With
            Next

            AddHandler ItemCheckedChanged, AddressOf oTileEdit_ItemCheckedChanged

            ' IsAuxiliaryLoad allows one checked tile, the two option roles allow several, and any
            ' other role disables checking.
            Select Case attr.Value
                Case NortaVan.Core.General.FieldRole.IsAuxiliaryLoad
                    ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Single
                Case NortaVan.Core.General.FieldRole.IsAuxiliaryOption2, NortaVan.Core.General.FieldRole.IsAuxiliaryOption1
                    ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Multiple
                Case Else
                    ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.None
            End Select

            cl.Filter = Nothing
            cl.Sorting.Clear()

        Catch ex As Exception
            ' Any failure is shown in a message box with the exception text, and tiles added
            ' before the failure remain.
            UIHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
        Finally
            EndUpdate()
        End Try

    End Sub

    Public Property Datasource As Object
        Get
            Return _Datasource
        End Get
        Set(ByVal value As Object)
            _Datasource = value
        End Set
    End Property

    ''' <summary>
    ''' For string members, the bound value is a comma-separated list of OIDs. For example, with "a,
    ''' b" stored, checking the tile for c produces "a, b, c" and unchecking b produces "a, c".
    ''' </summary>
    Private Sub oTileEdit_ItemCheckedChanged(sender As Object, e As TileItemEventArgs)

        If Field.MemberType.ToString = GetType(String).ToString Then
            ' Spaces are removed before splitting, so "a, b" becomes the list a, b. The bound
            ' member must already hold a value for ToString to succeed.
            Dim OIDs As List(Of String) = CType(Datasource, DevExpress.Xpo.XPCustomObject).GetMemberValue(Field.Name).ToString.Replace(" ", "").Split(",").ToList

            Select Case e.Item.Checked
                Case True
                    ' The Contains tests keep an OID from being added twice and make unchecking an
                    ' absent OID do nothing.
                    If Not OIDs.Contains(CType(e.Item.Tag, DevExpress.Xpo.XPCustomObject).GetMemberValue("OID").ToString) Then OIDs.Add(CType(e.Item.Tag, DevExpress.Xpo.XPCustomObject).GetMemberValue("OID").ToString)
                Case False
                    If OIDs.Contains(CType(e.Item.Tag, DevExpress.Xpo.XPCustomObject).GetMemberValue("OID").ToString) Then OIDs.Remove(CType(e.Item.Tag, DevExpress.Xpo.XPCustomObject).GetMemberValue("OID").ToString)
            End Select

            Dim Value As String = Nothing

            If OIDs.Count = 0 Then
                Value = Guid.Empty.ToString
            Else
                ' Each pass prepends ", ". For a and c this gives ", a, c", and the next line
                ' strips the leading separator.
                For Each OID In OIDs
                    Value = $"{Value}, {OID}"
                Next

                If Value.Substring(0, 2) = ", " Then Value = Value.Substring(2, Value.Length - 2)
                If Value.Substring(Value.Length - 2, 2) = ", " Then Value = Value.Substring(0, Value.Length - 2)

                CType(Datasource, DevExpress.Xpo.XPCustomObject).SetMemberValue(Field.Name, Value)
            End If
        Else
            If Field.MemberType.ToString = "" Then Return
        End If
    End Sub

    Private _Datasource As Object
    Protected WithEvents db As System.Windows.Forms.ControlBindingsCollection
    Private SourceField As String
    Private Field As DevExpress.Xpo.Metadata.XPMemberInfo

    ''' <summary>
    ''' Syncing only on Add means tiles reflect the bound value at the moment a binding is attached,
    ''' not later changes to it.
    ''' </summary>
    Private Sub db_CollectionChanged(sender As Object, e As System.ComponentModel.CollectionChangeEventArgs) Handles db.CollectionChanged

        If e.Action = ComponentModel.CollectionChangeAction.Add Then

            For Each t As TileItem In Groups(0).Items

                ' For string members, a tile is checked when the stored text contains its OID as a
                ' substring.
                If Field.MemberType.ToString = GetType(String).ToString Then
                    Dim ID As String = Nothing
                    Dim OIDs As String = Nothing

                    ' A tile whose record or bound value cannot be read is skipped, and its check
                    ' state is left unchanged.
                    Try
                        ID = CType(t.Tag, DevExpress.Xpo.XPCustomObject).GetMemberValue("OID").ToString
                        OIDs = CType(Datasource, DevExpress.Xpo.XPCustomObject).GetMemberValue(Field.Name)
                    Catch ex As Exception
                        Continue For
                    End Try

                    t.Checked = OIDs.Contains(ID)
                Else
                    ' Reference members are compared only when the referenced class derives
                    ' directly from Auxiliary.
                    If Field.MemberType.ToString.StartsWith("NortaVan.Data.PersistentObjects.Model") Then
                        Dim ID As Guid = Nothing
                        Dim OIDs As Guid = Nothing

                        If Field.ReferenceType Is Nothing Then Continue For

                        Select Case Field.ReferenceType.BaseClass.ToString
                            Case "NortaVan.Data.PersistentObjects.Model.Auxiliary"
                                Try
                                    ID = CType(t.Tag, NortaVan.Data.PersistentObjects.Model.Auxiliary).GetMemberValue("OID")
                                    OIDs = Datasource.GetMemberValue(Field.Name).OID
                                Catch ex As Exception
                                    Continue For
                                End Try

                                ' Exactly the tile whose OID equals the referenced object's OID
                                ' ends up checked.
                                t.Checked = ID.Equals(OIDs)
                        End Select
                    End If
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' After a drag, every tile in the first group gets its current index as SORT. Initialize sorts
    ''' on SORT when a filter is set, so that order is reused on the next load.
    ''' </summary>
    Private Sub oTileEdit_EndItemDragging(sender As Object, e As TileItemDragEventArgs) Handles Me.EndItemDragging
        ' Cancelling a drop outside any group does not skip the renumbering below.
        If e.TargetGroup Is Nothing Then e.Cancel = True

        For Each t As TileItem In Groups(0).Items
            Dim auxliary As NortaVan.Data.PersistentObjects.Model.Auxiliary = t.Tag
            auxliary.SORT = Groups(0).Items.IndexOf(t)
            ' Each record's session must be a UnitOfWork, and every tile commits separately.
            CType(auxliary.Session, DevExpress.Xpo.UnitOfWork).CommitChanges()
        Next

    End Sub

    ''' <summary>
    ''' Tab walks through the tiles and across groups. After the last tile it clears the selection
    ''' and lets Tab leave the control. For example, with one group of three tiles and index 2
    ''' selected, both indexes reach their counts, so focus is released.
    ''' </summary>
    Private Sub Categories_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        If e.KeyData = Keys.Tab Then
            e.IsInputKey = True

            If sender.SelectedItem Is Nothing Then
                ' With nothing selected, Tab starts at the first tile of the first group.
                sender.SelectedItem = sender.Groups(0).Items(0)
            Else

                Dim group As TileGroup = sender.SelectedItem.Group
                Dim itemIndex As Integer = group.Items.IndexOf(sender.SelectedItem)
                itemIndex += 1
                If itemIndex = group.Items.Count Then

                    Dim groupIndex As Integer = sender.Groups.IndexOf(group)
                    groupIndex += 1
                    If groupIndex = sender.Groups.Count Then
                        e.IsInputKey = False
                        sender.SelectedItem = Nothing
                    Else
                        sender.SelectedItem = sender.Groups(groupIndex).Items(0)
                    End If

                Else
                    sender.SelectedItem = sender.SelectedItem.Group.Items(itemIndex)
                End If
            End If
        ElseIf e.KeyCode = Keys.Space Then
            ' Space needs a selected tile. It toggles that tile and assigns the tile's record
            ' itself to the bound member.
            CType(sender, oTileEdit).SelectedItem.Checked = Not CType(sender, oTileEdit).SelectedItem.Checked

            Datasource.SetMemberValue(Field.Name, CType(sender, oTileEdit).SelectedItem.Tag)

        ElseIf e.KeyCode = Keys.Return Then
            e.IsInputKey = True

            ' Return moves focus to the next layout control and releases the key. Outside a
            ' LayoutControl, the key stays consumed.
            If TypeOf Me.Parent Is DevExpress.XtraLayout.LayoutControl Then
                Dim el As Object = CType(Me.Parent, DevExpress.XtraLayout.LayoutControl).FocusHelper.GetNextControl(Me)
                If Not Object.Equals(el, Nothing) Then
                    el.Focus()
                    e.IsInputKey = False
                End If
            End If
        End If
    End Sub
End Class
