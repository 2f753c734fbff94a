' Filter editor bound to one XPO member and configured from attributes on that member and on its
' owning class. The member's oColumnRole attribute decides the read-only state and, for the
' ST_CMP_FLTR role, the visual filter layout. The owner's oEntryMethod attribute can then force
' read-only regardless of the role.
Imports NortaVan.Core.General
Imports Xpo = DevExpress.Xpo
Public Class oFilterEditorControl

#Region "Members"
    Inherits DevExpress.DataAccess.UI.FilterEditorControl

    Protected _field As Xpo.Metadata.XPMemberInfo
#End Region

#Region "Public Properties"
    Public ReadOnly Property Field As Xpo.Metadata.XPMemberInfo
        Get
            Return _field
        End Get
    End Property
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Αλλαγή από ομαλό dropdownedit σε Popope με FilterEditorContol
    ''' </summary>
    ''' <param name="Infos"></param>
    ''' <param name="Field"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal Infos As Xpo.Metadata.XPClassInfo, ByVal Field As Xpo.Metadata.XPMemberInfo)
        MyBase.New

        _field = Field
        ' Name is built from the class and the member, and Tag holds the member name, so the
        ' control can be matched back to its field.
        Name = FieldName(Infos, Field)
        Tag = Field.Name

        MinimumSize = New Size(0, 38)

        Dim role As oColumnRole = Field.FindAttributeInfo(GetType(oColumnRole))
        If Not object.Equals(role, Nothing) Then
            ' A writable member takes the attribute's ReadOnly value, while a read-only member
            ' stays read-only. Without the attribute, ReadOnly is not set here at all.
            If Not Field.IsReadOnly Then
                MyBase.ReadOnly = role.ReadOnly
            Else
                MyBase.ReadOnly = Field.IsReadOnly
            End If

            Select Case role.Value
                Case FieldRole.ST_CMP_FLTR
                    MyBase.TabStop = False
                    MyBase.ViewMode = DevExpress.XtraEditors.FilterEditorViewMode.Visual
                    MyBase.ShowOperandTypeIcon = True
                    MyBase.ShowGroupCommandsIcon = True
                    MyBase.SortFilterColumns = True
                    MyBase.AllowAggregateEditing = DevExpress.XtraEditors.FilterControlAllowAggregateEditing.AggregateWithCondition

            End Select
        End If

        'Ήταν σε παλαία έκδοση για να είναι readonly αν ήταν το εντητεμένο readonly 
        Dim Method As oEntryMethod = Field.Owner.FindAttributeInfo(GetType(oEntryMethod))
        ' Runs after the role block, so FixedInList on the owning class makes the control
        ' read-only even when the role allowed editing.
        If Not object.Equals(Method, Nothing) AndAlso Method.Value = EntryMethod.FixedInList Then
            MyBase.ReadOnly = True
        ElseIf Not object.Equals(Method, Nothing) AndAlso Method.Value = EntryMethod.ExternalFull Then
        End If
        MyBase.UseMenuForOperandsAndOperators = True

    End Sub
#End Region


End Class
