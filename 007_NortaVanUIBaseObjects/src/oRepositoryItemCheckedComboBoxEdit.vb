' Provides a checked combo box repository item whose list is built from an XPO member's
' oColumnRole attribute. An enum type yields the enum values with resource captions, either as a
' table from dbHelper.EnumTable or as a Short-to-text dictionary. An owner class yields an
' XPCollection of that class. The constructor picks the data source, and the CustomDisplayText
' handler later turns the comma-separated edit value back into captions by checking which kind of
' data source the editor holds. Enum-based lists detach that handler, so they show the editor's
' default text.
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Reflection
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Tables
Imports System.Resources
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing
Imports NortaVan.PersistentObjects
Imports NortaVan.Data.Tables.oUser
Imports DevExpress.XtraEditors.Repository
Public Class oRepositoryItemCheckedComboBoxEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Private Field As XPMemberInfo


    Public Sub New(ByVal field As XPMemberInfo)
        MyBase.New()

        Me.field = field

        ' A Nothing member leaves a bare checked combo box with no data source, name or tag.
        If Not (Object.Equals(field, Nothing)) Then

            Dim fieldAttr As XPTypeInfo = field
            ' The attribute is looked up by name, and the branches below read it without a Nothing
            ' check, so a member reaching this point is expected to carry oColumnRole.
            Dim oColumnAttr As oColumnRole = fieldAttr.FindAttributeInfo("oColumnRole")
            Me.Name = UIHelper.FieldName(field)
            Me.BorderStyle = BorderStyles.Default
            Me.Tag = field.Name
            If Not (Object.Equals(oColumnAttr.Type, Nothing)) Then
                Dim rm As ResourceManager = Nothing

                ' With a Resource type on the attribute, the resource base name is
                ' NortaVan.Core.Resources plus that type's simple name, loaded from the type's own
                ' assembly, and the whole list comes from dbHelper.EnumTable.
                If Not Object.Equals(oColumnAttr.Type, Nothing) AndAlso Not Object.Equals(oColumnAttr.Resource, Nothing) Then
                    Dim rmKey As String = String.Format("NortaVan.Core.Resources.{0}", oColumnAttr.Resource.Name)
                    rm = New ResourceManager(rmKey, oColumnAttr.Resource.Assembly)

                    Me.DataSource = NortaVan.Data.PersistentObjects.dbHelper.EnumTable(oColumnAttr.Type, rm, True, False, oColumnAttr.ResourcePrefix)
                Else
                    ' The resource base name follows the enum's name:
                    ' NortaVan.Core.General.Status becomes NortaVan.Core.Resources.Status.
                    Dim resEnumName As String = oColumnAttr.Type.FullName.Replace("NortaVan.Core.General.", "")
                    Dim rmKEY As String = String.Format("NortaVan.Core.Resources.{0}", resEnumName)
                    ' If creating the manager throws, rm stays Nothing and is still passed to
                    ' GetResourceText for every caption.
                    Try
                        rm = New ResourceManager(rmKEY, UIHelper.Resources)
                    Catch ex As Exception

                    End Try
                    ' Each enum value becomes a Short key, so values must fit in a Short and be
                    ' distinct, because two members sharing a number make Add throw. The same
                    ' captions go into Items, so the check list and the dictionary stay in step.
                    Dim dict As New Dictionary(Of Short, String)

                    For Each itm In [Enum].GetValues(oColumnAttr.Type)

                        dict.Add(itm, UIHelper.GetResourceText(rm, itm.ToString, -1))
                        Me.Items.Add(itm, UIHelper.GetResourceText(rm, itm.ToString, -1))

                    Next
                    Me.DataSource = dict
                End If

                ' DES and OID name the caption and key columns, and the DataTable branch of the
                ' display handler reads the same DES column.
                Me.DisplayMember = "DES"
                Me.ValueMember = "OID"
                ' Detaches the handler wired by the Handles clause, so enum-based lists keep the
                ' editor's default display text.
                RemoveHandler Me.CustomDisplayText, AddressOf CheckedComboBoxEdit_CustomDisplayText

            ElseIf Not Object.Equals(oColumnAttr.Owner, Nothing) Then
                ' For an owner class, the display and value members come from the attribute when
                ' given, with the value falling back to OID. The source is an XPCollection over
                ' that class's metadata.
                Me.DisplayMember = IIf(Not Object.Equals(oColumnAttr.DisplayMember, Nothing), oColumnAttr.DisplayMember, Me.DisplayMember)
                Me.ValueMember = IIf(Not Object.Equals(oColumnAttr.ValueMember, Nothing), oColumnAttr.ValueMember, "OID")
                Me.DataSource = NortaVan.Data.Controler.dbHelper.xpCollection(NortaVan.Data.Controler.dbHelper.ClassInfos(oColumnAttr.Owner), Nothing)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Owner class name with the persistent-model namespace stripped, e.g.
    ''' NortaVan.Data.PersistentObjects.Model.Customer gives Customer.
    ''' </summary>
    Private ReadOnly Property TableName As String
        Get
            Return field.Owner.FullName.Replace("NortaVan.Data.PersistentObjects.Model.", "")
        End Get
    End Property
    ''' <summary>
    ''' Only members declared on the owner class itself are scanned for one named FullName, not
    ''' inherited ones.
    ''' </summary>
    Private ReadOnly Property ContainsFullName As Boolean
        Get
            Dim bOK As Boolean = False
            For Each fld As XPMemberInfo In Me.field.Owner.OwnMembers
                If fld.Name = "FullName" Then
                    bOK = True
                    Exit For
                End If
            Next
            Return bOK
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds the shown text from the edit value, a comma-separated list of keys, by resolving
    ''' each key against whatever DataSource the editor holds. An empty or blank value shows
    ''' nothing.
    ''' </summary>
    Protected Friend Sub CheckedComboBoxEdit_CustomDisplayText(sender As System.Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles MyBase.CustomDisplayText
        Dim ed As DevExpress.XtraEditors.CheckedComboBoxEdit
        If Object.Equals(e.Value, Nothing) OrElse e.Value.ToString.Trim.Length = 0 Then
            e.DisplayText = ""
            Exit Sub
        End If

        If TypeOf sender Is DevExpress.XtraEditors.CheckedComboBoxEdit Then
            ed = sender
            Dim FieldName As String = Me.Tag
            Dim res As String = Nothing
            If TypeOf ed.Properties.DataSource Is XPCollection Then
                Dim oCollection As XPCollection = ed.Properties.DataSource
                ' Keys are GUID strings here. Each is trimmed, looked up in the collection, and
                ' its DESCRIPTION is joined with ", ". Unknown keys are skipped, so if none match,
                ' res stays Nothing.
                Dim col As String() = CStr(e.Value).Split(","c)
                For Each oid As String In col

                    Dim objret As Object = oCollection.Lookup(New Guid(oid.Trim))
                    If objret IsNot Nothing Then
                        If res Is Nothing Then
                            res = objret.GetMemberValue("DESCRIPTION")
                        Else
                            res = $"{res}, {objret.GetMemberValue("DESCRIPTION")}"
                        End If
                    End If
                Next
            ElseIf TypeOf ed.Properties.DataSource Is DataTable Then
                Dim dt As DataTable = ed.Properties.DataSource
                Dim col As String() = CStr(e.Value).Split(","c)
                For Each oid As String In col
                    Dim dr_ret As String = ""
                    ' Rows are found by primary key as a Short, and a key with no row still adds
                    ' an empty entry between commas.
                    Dim row As DataRow = dt.Rows.Find(CShort(oid))
                    If Not Object.Equals(row, Nothing) Then
                        dr_ret = row.Item("DES")
                    End If
                    res = $"{res}, {dr_ret}"
                    ' Only the first pass starts with a comma, since res begins as Nothing. Keys
                    ' 1,2 with captions A and B give ", A", trimmed to " A", then " A, B".
                    If res.StartsWith(",") Then
                        res = res.Substring(1, res.Length - 1)
                    End If
                Next
            ElseIf TypeOf ed.Properties.DataSource Is IDictionary Then
                Dim colDict As Dictionary(Of Short, String) = ed.Properties.DataSource
                Dim col As String() = CStr(e.Value).Split(","c)
                For Each oid As String In col
                    Dim Value As String = ""


                    ' A key missing from the dictionary leaves Value as Nothing, which shows as
                    ' empty text in the join.
                    colDict.TryGetValue(CShort(oid.Trim), Value)
                    res = $"{res}, {Value}"
                Next
            ElseIf TypeOf ed.Properties.DataSource Is List(Of String) Then
                ' Plain strings are their own captions, so each trimmed item is shown as is.
                Dim colDict As List(Of String) = ed.Properties.DataSource
                Dim col As String() = CStr(e.Value).Split(","c)
                For Each item As String In col

                    Dim cur As String = item.Trim

                    res = $"{res}, {cur}"
                Next
            Else
                ' With no data source, the checked item values themselves are listed.
                If Object.Equals(ed.Properties.DataSource, Nothing) Then
                    For Each itm In CType(Me.Items.GetCheckedValues, List(Of Object))
                        res = $"{res}, {itm}"
                    Next
                End If

            End If
            ' res is still Nothing only when no branch appended anything, and then a fixed
            ' placeholder text is shown.
            If Not Object.Equals(res, Nothing) Then
                e.DisplayText = res
            Else
                e.DisplayText = "(Καμμία)"
            End If
            Exit Sub
        End If
    End Sub

End Class
