' Builds DevExpress XPO filter criteria for a persistent class from attributes on its members and
' from the current user's role. DefaultCriteria puts its conditions into one AND group: an
' active-row condition chosen by the field source, a year condition on the member tagged
' YearFilter, and, for collaborators, an OR over city OIDs reached through a Customer reference.
' The private helpers find those members by reading XPClassInfo metadata: the oColumnRole
' attribute, the YearFilter attribute name and the member's type. The Customers table skips all of
' this and gets the result of Customers() instead.
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Linq.Expressions
Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects

Namespace Global.NortaVan.Data.PersistentObjects

    Partial Public Class dbHelper

        Partial Public Class Filtering
            ''' <summary>
            ''' Tells DefaultCriteria where the filter will be used. unknown and index get the same
            ''' active-row handling, and combo gets a different one.
            ''' </summary>
            Public Enum FieldSource As Short
                unknown = 0
                index = 1
                combo = 2
            End Enum

            ''' <summary>
            ''' Value is the year to match. When it is omitted, the current year is used.
            ''' </summary>
            Public Shared Function DefaultCriteria(ByVal info As XPClassInfo, Optional Source As FieldSource = FieldSource.unknown, Optional Value As Object = Nothing) As CriteriaOperator

                Dim go As New GroupOperator With {.OperatorType = GroupOperatorType.And}

                ' ActiveRowCriteria returns Nothing when passed True, so unknown and index add a
                ' Nothing operand. combo adds "Active-role field = False" when the class has such
                ' a field.
                Select Case Source
                    Case FieldSource.unknown, FieldSource.index
                        go.Operands.Add(ActiveRowCriteria(info, True))
                    Case FieldSource.combo
                        go.Operands.Add(ActiveRowCriteria(info, False))

                End Select

                Dim field As XPMemberInfo = YearFilterField(info)

                ' A year condition is added only when the class has a member carrying a YearFilter
                ' attribute.
                If Not Equals(field, Nothing) Then
                    Dim yo As New GroupOperator With {.OperatorType = GroupOperatorType.And}
                    Dim vv As Object = Value
                    If Equals(Value, Nothing) Then
                        vv = Date.Today.Year
                    End If

                    Dim ty As CriteriaOperator = Nothing

                    ' Still Active, but a Year Check...
                    Select Case field.MappingFieldDBType
                        ' A DateTime column is compared through GetYear, so any timestamp within
                        ' that year matches. An Int16 column holds the year itself and is compared
                        ' directly; for example, Value 5 gives [field] = 5. For any other column
                        ' type, ty stays Nothing.
                        Case DBColumnType.DateTime
                            ty = New BinaryOperator(New FunctionOperator(
                                                    FunctionOperatorType.GetYear, New OperandProperty(field.Name)), New OperandValue(vv), BinaryOperatorType.Equal)
                        Case DBColumnType.Int16
                            ty = New BinaryOperator(field.Name, New OperandValue(vv))
                    End Select

                    yo.Operands.Add(ty)
                    go.Operands.Add(yo)
                End If

                ' The admin, accountant, operator, SuperAdmin and manager roles add nothing here.
                ' Only collaborator narrows the rows.
                Select Case Defaults.CurrentUser.Role
                    Case Core.General.UserRole.admin

                    Case Core.General.UserRole.accountant, Core.General.UserRole.operator, Core.General.UserRole.SuperAdmin

                    Case Core.General.UserRole.manager

                    Case Core.General.UserRole.collaborator
                        Dim cityfield As XPMemberInfo = CustomerField(info)
                        If Not Equals(cityfield, Nothing) Then
                            ' The gate checks the UserBranches count, but the loop walks
                            ' UserCollaborators. Each Collaborator.OID becomes one equality on the
                            ' path "{field}.City.OID". For example, a Customer field and two
                            ' collaborators give Customer.City.OID = a Or Customer.City.OID = b.
                            If Defaults.CurrentUser.UserBranches.Count > 0 Then
                                Dim lo As New GroupOperator With {.OperatorType = GroupOperatorType.Or}
                                Dim PropertName As String = $"{cityfield.Name}.City.OID"
                                For Each usrcol In Defaults.CurrentUser.UserCollaborators
                                    lo.Operands.Add(New BinaryOperator(PropertName, New OperandValue(usrcol.Collaborator.OID)))
                                Next
                                go.Operands.Add(lo)
                            End If
                        End If

                End Select

                ' For the Customers table, the result of Customers() replaces go, which drops
                ' every condition built above. The other listed tables fall through and return go.
                Select Case info.TableName
                    Case "Customers"
                        Return Customers()
                    Case "Appointments"
                    Case "Receipts"
                    Case "Deliveries"
                End Select

                Return go

            End Function

            ''' <summary>
            ''' Returns Nothing when the class has no Active-role field or when Value is True. Only
            ''' False produces [field] = False.
            ''' </summary>
            Private Shared Function ActiveRowCriteria(ByVal info As XPClassInfo, ByVal Value As Boolean) As BinaryOperator

                Dim Enabled As Boolean = True

                Dim bSource As BinaryOperator = Nothing

                Dim field As XPMemberInfo = EnabledField(info)

                If Not Equals(field, Nothing) Then
                    Select Case Value
                        Case False
                            bSource = New BinaryOperator(field.Name, New OperandValue(Value))
                        Case Enabled
                            bSource = Nothing
                    End Select

                End If

                Return bSource
            End Function

            ''' <summary>
            ''' Every member from ColunmRoleFields carries oColumnRole, so the cast can read its
            ''' Value. The first member with the Active role wins, and Nothing is returned when
            ''' there is none.
            ''' </summary>
            Private Shared Function EnabledField(ByVal Info As XPClassInfo) As XPMemberInfo
                Dim result As XPMemberInfo = Nothing
                Dim lista = ColunmRoleFields(Info)

                result = (From o As XPMemberInfo In lista
                          Where (CType(o.FindAttributeInfo(GetType(oColumnRole)), oColumnRole).Value = FieldRole.Active)).FirstOrDefault
                Return result
            End Function

            ''' <summary>
            ''' Picks the first object property whose declared type equals Model.Customer. Because
            ''' the comparison is by Type equality, a subclass of Customer does not match.
            ''' </summary>
            Private Shared Function CustomerField(ByVal Info As XPClassInfo) As XPMemberInfo
                Dim result As XPMemberInfo = Nothing

                result = (From o As XPMemberInfo In
                          (
                            From o In Info.ObjectProperties Select CType(o, XPMemberInfo))
                          Where Equals(o.MemberType, GetType(Model.Customer))) _
                            .FirstOrDefault

                Return result
            End Function

            ''' <summary>
            ''' Returns the persistent properties that carry an oColumnRole attribute, in metadata
            ''' order. The list is empty when none do.
            ''' </summary>
            Private Shared Function ColunmRoleFields(ByVal info As XPClassInfo) As List(Of XPMemberInfo)

                Return (From [field] In
                             (From [field] As XPMemberInfo In info.PersistentProperties
                              Select [field])
                        Where Not _
                             Equals([field].FindAttributeInfo(GetType(oColumnRole)), Nothing)
                        Select [field]).ToList
            End Function

            Private Shared Function AllFields(ByVal info As XPClassInfo) As List(Of XPMemberInfo)

            End Function

            ''' <summary>
            ''' Looks up the YearFilter attribute by name, first among persistent properties and
            ''' then among OwnMembers. The second search lets a member outside the persistent
            ''' properties still be found.
            ''' </summary>
            Public Shared Function YearFilterField(ByVal info As XPClassInfo) As XPMemberInfo
                Dim result As XPMemberInfo = Nothing

                result = (From o In
                          (
                          From [field] As XPMemberInfo In info.PersistentProperties _
                              Select [field])
                          Where _
                                    Not Equals(o.FindAttributeInfo("YearFilter"), Nothing)
                          Select o).FirstOrDefault

                If Equals(result, Nothing) Then
                    result = (From [field] As XPMemberInfo In info.OwnMembers _
                              Where _
                                    Not Equals([field].FindAttributeInfo("YearFilter"), Nothing)
                              Select [field]).FirstOrDefault
                End If

                Return result
            End Function

            ''' <summary>
            ''' Returning Nothing means DefaultCriteria produces no criteria at all for the
            ''' Customers table.
            ''' </summary>
            Private Shared Function Customers() As CriteriaOperator
                Return Nothing
            End Function

        End Class
    End Class

End Namespace
