' Builds a multi-select dropdown editor for one persistent XPO member, choosing its item source
' from the member's oColumnRole attribute. The item source is an enum table, a table of persistent
' subclasses, or an XPCollection of an owner class. The editor stores its selection as one
' comma-separated string of keys. CheckedComboBoxEdit_CustomDisplayText turns that string back
' into readable names, with a separate path for each data source type. The constructor must run
' first because it stores the member that Field and the private helper properties read later.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Data.Controler
Imports NortaVan.Core.General
Imports System.Resources
Imports NortaVan.Data.BaseObjects
Public Class oCheckedComboBoxEdit
    Inherits CheckedComboBoxEdit
    ''' <summary>
    ''' Metadata of the bound member, set once in the constructor and read by Field, the helper
    ''' properties and the display-text handler.
    ''' </summary>
    Dim _Field As XPMemberInfo

    Sub New(ByVal field As XPMemberInfo)
        _Field = field
        ' The member must carry oColumnRole, because thisColumnRole is dereferenced below without
        ' a null check.
        Dim thisColumnRole = CType(field.FindAttributeInfo("oColumnRole"), oColumnRole)
        MinimumSize = New Size(0, 38)
        MaximumSize = New Size(0, 38)
        Me.Name = UIHelper.FieldName(field)
        Me.EnterMoveNextControl = True
        Me.TabStop = Not Properties.ReadOnly
        ' In buffered mode, EditValueChanged is raised only after edits pause for 500 ms, not on
        ' every check toggle.
        Me.Properties.EditValueChangedDelay = 500
        Me.Properties.EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered
        Me.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.Tag = field.Name
        Me.Properties.PopupFormMinSize = New Size(0, 300)
        ' Hides the dropdown button for read-only roles, so the list cannot be opened.
        Me.Properties.Buttons(0).Visible = Not thisColumnRole.ReadOnly
        ' The branches are tried in order: enum type, persistent class type, SourceValues, then
        ' Owner. Only the first match configures the list.
        If Not object.Equals(thisColumnRole.Type, Nothing) AndAlso thisColumnRole.Type.IsEnum Then
            Dim resPrefix As String = thisColumnRole.Type.FullName.Replace("NortaVan.Core.General.", "")
            Dim ResManName As String = String.Format("NortaVan.Core.Resources.{0}", thisColumnRole.Type.Name)
            Dim resMan As ResourceManager
            resMan = Nothing
            ' Any exception here leaves resMan as Nothing, and EnumTable is still called with it.
            Try
                resMan = New ResourceManager(ResManName, UIHelper.Resources)
            Catch ex As Exception

            End Try
            Dim pDataSource As DataTable
            ' EnumTable supplies the rows behind the "DES" display column and the "OID" key column
            ' bound just below.
            pDataSource = NortaVan.Data.PersistentObjects.dbHelper.EnumTable(thisColumnRole.Type, resMan, True, thisColumnRole.ZeroBased, thisColumnRole.ResourcePrefix)
            Me.Properties.DataSource = pDataSource
            Me.Properties.DisplayMember = "DES"
            Me.Properties.ValueMember = "OID"
        ElseIf Not object.Equals(thisColumnRole.Type, Nothing) AndAlso Not object.Equals(thisColumnRole.Type.GetCustomAttributes(GetType(PersistentAttribute), False).FirstOrDefault, Nothing) Then ' XPLiteObject
            ' The handler is wired by the Handles clause, so it must be detached here. Without
            ' this, the XPCollection and DataTable paths of the handler would rewrite the text for
            ' these class names.
            RemoveHandler Me.CustomDisplayText, AddressOf Me.CheckedComboBoxEdit_CustomDisplayText
            ' Keeps only registered XPLiteObject types whose direct base type is the role's type.
            ' Deeper descendants are not matched.
            Dim ObjTypes As List(Of KeyValuePair(Of String, Type)) = dbHelper.XPLiteObjects.Where(Function(o) o.Value.BaseType Is thisColumnRole.Type).ToList
            Dim dataSource As DataTable = NortaVan.Data.PersistentObjects.dbHelper.TableNames(ObjTypes)
            Me.Properties.DataSource = dataSource
            Me.Properties.DisplayMember = "DES"
            Me.Properties.ValueMember = "OID"
        ElseIf Not object.Equals(thisColumnRole.SourceValues, Nothing) AndAlso Not thisColumnRole.SourceValues = 0 Then
            Me.Properties.DisplayMember = "Phone"
            Me.Properties.ValueMember = "Phone"
        ElseIf Not object.Equals(thisColumnRole.Owner, Nothing) Then
            ' Falls back to this class's DisplayMember property ("DESCRIPTION") and to "OID" when
            ' the role names no member.
            Me.Properties.DisplayMember = IIf(Not object.Equals(thisColumnRole.DisplayMember, Nothing), thisColumnRole.DisplayMember, Me.DisplayMember)
            Me.Properties.ValueMember = IIf(Not object.Equals(thisColumnRole.ValueMember, Nothing), thisColumnRole.ValueMember, "OID")
            ' Loads every object of the owner class, since the criteria argument is Nothing.
            Me.Properties.DataSource = NortaVan.Data.Controler.dbHelper.xpCollection(NortaVan.Data.Controler.dbHelper.ClassInfos(thisColumnRole.Owner), Nothing)
        End If
        Dim thisEntryMethod = DirectCast(field.FindAttributeInfo(GetType(oFieldEntryMethod)), oFieldEntryMethod)
        ' VisibleOnly is read from the field's own oFieldEntryMethod attribute, and it locks the
        ' editor.
        If Not object.Equals(thisEntryMethod, Nothing) AndAlso thisEntryMethod.Value = EntryMethod.VisibleOnly Then
            Me.ReadOnly = True
        End If
    End Sub
    Public ReadOnly Property Field As XPMemberInfo
        Get
            Return _Field
        End Get
    End Property
    Private ReadOnly Property TableName As String
        Get
            ' Only the namespace prefix is removed, so
            ' "NortaVan.Data.PersistentObjects.Model.X" gives "X".
            Return Field.Owner.FullName.Replace("NortaVan.Data.PersistentObjects.Model.", "")
        End Get
    End Property
    Private ReadOnly Property DisplayMember As String
        Get
            Dim Rtn As String = "DESCRIPTION"
            Return Rtn
        End Get
    End Property
    ''' <summary>
    ''' Looks only at members declared on the owner class itself, stopping at the first one named
    ''' "FullName".
    ''' </summary>
    Private ReadOnly Property ContainsFullName As Boolean
        Get
            Dim Rtn As Boolean = False
            For Each item In Field.Owner.OwnMembers
                If item.Name = "FullName" Then
                    Rtn = True
                    Exit For
                End If
            Next
            Return Rtn
        End Get
    End Property
    ''' <summary>
    ''' Returns an empty string when the field has no oColumnRole.
    ''' </summary>
    Private ReadOnly Property ResourcePrefix As String
        Get
            Dim Rtn As String = ""
            If Not object.Equals(Field.FindAttributeInfo("oColumnRole"), Nothing) Then
                Dim columnRole As oColumnRole = CType(Field.FindAttributeInfo("oColumnRole"), oColumnRole)
                Rtn = columnRole.ResourcePrefix
                columnRole = Nothing
            End If
            Return Rtn
        End Get
    End Property
    ''' <summary>
    ''' Defaults to True when oColumnRole is absent. The handler's DataTable path uses this to
    ''' decide the key format.
    ''' </summary>
    Private ReadOnly Property ZeroBased As Boolean
        Get
            Dim Rtn As Boolean = True
            If Not object.Equals(Field.FindAttributeInfo("oColumnRole"), Nothing) Then
                Dim columnRole As oColumnRole = CType(Field.FindAttributeInfo("oColumnRole"), oColumnRole)
                Rtn = columnRole.ZeroBased
                columnRole = Nothing
            End If
            Return Rtn
        End Get
    End Property

    ''' <summary>
    ''' Splits the comma-separated edit value and maps each piece to a description through whichever
    ''' data source is bound. Pieces that match nothing add no name on the XPCollection paths.
    ''' </summary>
    Protected Friend Sub CheckedComboBoxEdit_CustomDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles MyBase.CustomDisplayText
        ' An empty or whitespace-only value shows blank text rather than the placeholder below.
        If object.Equals(e.Value, Nothing) OrElse e.Value.ToString.Trim.Length = 0 Then
            e.DisplayText = String.Empty
        Else
            If TypeOf sender Is CheckedComboBoxEdit Then

                Dim cedAsCBEdit As CheckedComboBoxEdit = DirectCast(sender, CheckedComboBoxEdit)
                Dim tag As String = Me.Tag
                Dim name As String = Nothing
                If TypeOf (cedAsCBEdit.Properties.DataSource) Is XPCollection Then
                    Dim cdesDS As XPCollection = DirectCast(cedAsCBEdit.Properties.DataSource, XPCollection)
                    Dim basicData As oColumnRole = DirectCast(Me.Field.FindAttributeInfo("oColumnRole"), oColumnRole)
                    If Not object.Equals(basicData.ValueMember, Nothing) Then
                        ' With ValueMember "OID", each piece is matched against that member and
                        ' shown by its DESCRIPTION. Any other ValueMember uses the role's
                        ' DisplayMember instead.
                        If object.Equals(basicData.ValueMember, Nothing) OrElse basicData.ValueMember = "OID" Then
                            Dim selData() As String = CStr(e.Value).Split(",")
                            For iDes As Integer = 0 To selData.Length - 1
                                ' An empty trim-character array trims white space, so "A, B"
                                ' yields the keys "A" and "B".
                                Dim targObject As Object = cdesDS.Cast(Of Object).Select(Function(t) CType(t, XPCustomObject)).FirstOrDefault(Function(t) selData(iDes).ToString.TrimStart(New Char() {}).TrimEnd(New Char() {}) = CType(t.GetMemberValue(basicData.ValueMember), Object).ToString)
                                If Not object.Equals(targObject, Nothing) Then
                                    If name Is Nothing Then
                                        name = CStr(targObject.GetMemberValue("DESCRIPTION"))
                                    Else
                                        name = String.Format("{0}, {1}", name, targObject.GetMemberValue("DESCRIPTION"))
                                    End If
                                End If
                            Next
                        ElseIf Not object.Equals(basicData.ValueMember, Nothing) Then
                            Dim selData() As String = CStr(e.Value).Split(",")
                            For iDes As Integer = 0 To selData.Length - 1
                                Dim targObject As Object = cdesDS.Cast(Of Object).Select(Function(t) CType(t, XPCustomObject)).FirstOrDefault(Function(t) selData(iDes).ToString.TrimStart(New Char() {}).TrimEnd(New Char() {}) = CType(t.GetMemberValue(basicData.ValueMember), Object).ToString)
                                If Not object.Equals(targObject, Nothing) Then
                                    If name Is Nothing Then
                                        name = CStr(targObject.GetMemberValue(basicData.DisplayMember))
                                    Else
                                        name = String.Format("{0}, {1}", name, targObject.GetMemberValue(basicData.DisplayMember))
                                    End If
                                End If
                            Next
                        Else
                            name = CStr(e.Value)
                        End If
                    Else
                        ' With no ValueMember, each piece is parsed as a Guid and found by key
                        ' through XPCollection.Lookup.
                        Dim selData() As String = CStr(e.Value).Split(",")
                        For iDes = 0 To selData.Length - 1
                            Dim targObject = cdesDS.Lookup(New Guid(selData(iDes).TrimStart(New Char() {}).TrimEnd(New Char() {})))
                            If Not object.Equals(targObject, Nothing) Then
                                If name Is Nothing Then
                                    name = CStr(targObject.GetMemberValue("DESCRIPTION"))
                                Else
                                    name = String.Format("{0}, {1}", name, targObject.GetMemberValue("DESCRIPTION"))
                                End If
                            End If
                        Next

                    End If

                ElseIf TypeOf (cedAsCBEdit.Properties.DataSource) Is DataTable Then
                    Dim table As DataTable = DirectCast(cedAsCBEdit.Properties.DataSource, DataTable)
                    Dim selData() As String = CStr(e.Value).Split(",")
                    For iDes = 0 To selData.Length - 1
                        Dim aDesIndex As String = selData(iDes)
                        Dim aDes As String = ""
                        Try
                            Dim arow As DataRow = Nothing
                            ' Row keys are numeric when ZeroBased is False. When it is True they
                            ' are two-digit strings, so the piece "3" looks up "03".
                            Select Case ZeroBased
                                Case False
                                    arow = table.Rows.Find(CType(aDesIndex, Short))
                                Case True
                                    arow = table.Rows.Find(CType(aDesIndex, Short).ToString("00"))
                            End Select

                            If Not object.Equals(arow, Nothing) Then
                                aDes = arow("DES")
                            End If
                            ' On the first item name is Nothing, so the format gives ", Red". The
                            ' next line strips that leading comma.
                            name = String.Format("{0}, {1}", name, aDes)
                            If name.StartsWith(",") Then name = name.Substring(1, name.Length - 1)
                        Catch ex As Exception

                        End Try
                    Next
                ElseIf TypeOf (cedAsCBEdit.Properties.DataSource) Is IDictionary Then
                    Dim _iDictionary As Dictionary(Of Int16, String) = DirectCast(cedAsCBEdit.Properties.DataSource, Dictionary(Of Int16, String))
                    Dim selData() As String = CStr(e.Value).Split(",")
                    For Each ideia In selData
                        Dim aDes As String = ""
                        ' When the key is absent, TryGetValue resets aDes to Nothing, so that
                        ' piece adds an empty name.
                        _iDictionary.TryGetValue(ideia.Trim, aDes)
                        name = String.Format("{0}, {1}", name, aDes)
                    Next
                ElseIf TypeOf (cedAsCBEdit.Properties.DataSource) Is List(Of String) Then ' Δοκιμή
                    Dim _iList As List(Of String) = DirectCast(cedAsCBEdit.Properties.DataSource, List(Of String))
                    Dim selData() As String = CStr(e.Value).Split(",")
                    For Each ideia In selData
                        Dim aDes As String = ideia.Trim
                        name = String.Format("{0}, {1}", name, aDes)
                    Next
                ElseIf object.Equals(cedAsCBEdit.Properties.DataSource, Nothing) Then
                    ' With no data source, the text is built from the checked item values rather
                    ' than from e.Value.
                    For Each item In CType(MyBase.Properties.Items.GetCheckedValues, List(Of Object))
                        name = String.Format("{0}, {1}", name, CType(item, Object))
                    Next
                End If
                ' When nothing matched, a fixed placeholder is shown instead of an empty box.
                If Not object.Equals(name, Nothing) Then
                    e.DisplayText = name
                Else
                    e.DisplayText = "(Καμμία)"
                End If
            End If

        End If

    End Sub


End Class
