' Builds the default XPO filter criteria that lists and lookups apply to a persistent class, and
' holds the shared session defaults: current user, profile, branch, device and per-table default
' rows. DefaultCriteria reads markers on the class metadata through the private field finders (an
' oColumnRole Enabled column, a YearFilter member, a property typed Model.Customer). It combines
' an enabled test, a year test and, for warehouse users, a branch test into one AND group.
' Defaults forwards profile, branch and device to PersistentObjects.dbHelper.Defaults and keeps
' the user in step with it and with BaseObjects.General. SetAsDefault records a table's chosen row
' in the Defaults table, keyed by table name with the row's OID as value, and GetDefaultValue
' reads that record back.
Imports System.Reflection
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions
Imports NortaVan.Core.General
Imports Model = NortaVan.Data.PersistentObjects.Model

Partial Public Class dbHelper
    Partial Public Class Filtering

        ''' <summary>
        ''' Starts from an AND group and adds up to three parts in turn: an enabled test chosen by
        ''' Source, a year test when the class has a YearFilter member, and a branch test for
        ''' warehouse users. Value is the year to match. The Customers table returns Customers() in
        ''' place of the group. A class with none of these markers yields an empty AND group.
        ''' </summary>
        Public Shared Function DefaultCriteria(ByVal info As XPClassInfo, Optional ByVal Source As FieldSource = FieldSource.unknown, Optional ByVal Value As Object = Nothing) As DevExpress.Data.Filtering.CriteriaOperator

            Dim GroupGeneral As New DevExpress.Data.Filtering.GroupOperator With {.OperatorType = DevExpress.Data.Filtering.GroupOperatorType.And}
            ' Only combo adds an enabled test. ActiveRowCriteria returns Nothing for True, so
            ' unknown and index add nothing here. Year matches no case and adds nothing either.
            Select Case Source
                Case FieldSource.unknown, FieldSource.index
                    Dim c As DevExpress.Data.Filtering.BinaryOperator = ActiveRowCriteria(info, True)
                    If Not Object.Equals(c, Nothing) Then GroupGeneral.Operands.Add(c)
                Case FieldSource.combo
                    Dim c As DevExpress.Data.Filtering.BinaryOperator = ActiveRowCriteria(info, False)
                    If Not Object.Equals(c, Nothing) Then GroupGeneral.Operands.Add(c)

            End Select

            Dim DataField As XPMemberInfo = YearFilterField(info)
            If Not Object.Equals(DataField, Nothing) Then
                Dim GroupYear As New DevExpress.Data.Filtering.GroupOperator With {.OperatorType = DevExpress.Data.Filtering.GroupOperatorType.And}
                Dim v As Object = Value
                ' When no year is passed, the current year is used, so a DateTime field is matched
                ' against GetYear(field) = Today.Year.
                If Object.Equals(Value, Nothing) Then v = Today.Year
                Dim cYear As DevExpress.Data.Filtering.BinaryOperator = Nothing
                ' A DateTime column is compared through GetYear, so every date inside the year
                ' matches. An Int16 column is compared directly, as a stored year number.
                Select Case DataField.MappingFieldDBType
                    Case DevExpress.Xpo.DB.DBColumnType.DateTime
                        cYear = New DevExpress.Data.Filtering.BinaryOperator(New DevExpress.Data.Filtering.FunctionOperator(DevExpress.Data.Filtering.FunctionOperatorType.GetYear,
                                                                                                                             New DevExpress.Data.Filtering.OperandProperty(DataField.Name)),
                                                                             New DevExpress.Data.Filtering.OperandValue(v),
                                                                             DevExpress.Data.Filtering.BinaryOperatorType.Equal)

                    Case DevExpress.Xpo.DB.DBColumnType.Int16
                        cYear = New DevExpress.Data.Filtering.BinaryOperator(DataField.Name, New DevExpress.Data.Filtering.OperandValue(v))

                End Select
                GroupYear.Operands.Add(cYear)
                GroupGeneral.Operands.Add(GroupYear)

            End If
            ' Only Warehouse adds anything here. The other listed roles, and any role not listed,
            ' leave the group unchanged.
            Select Case Defaults.CurrentUser.Role
                Case UserRole.Master
                Case UserRole.Operator, UserRole.Executor, UserRole.DeliveryExtern
                Case UserRole.Supervisor

                Case UserRole.Warehouse
                    ' The branch test needs a property typed Model.Customer and follows it through
                    ' City to compare the city OID.
                    Dim Column As XPMemberInfo = CustomerField(info)
                    If Not Object.Equals(Column, Nothing) Then
                        ' The OR group is built only when the user has at least one branch. It
                        ' gets one equality per entry in UserCollaborators, comparing the
                        ' customer's city OID with that collaborator's OID.
                        If Defaults.CurrentUser.UserBranches.Count > 0 Then
                            Dim FieldName As String = String.Format("{0}.City.OID", Column.Name)
                            Dim GroupBranch As New DevExpress.Data.Filtering.GroupOperator With {.OperatorType = DevExpress.Data.Filtering.GroupOperatorType.Or}
                            For Each UserCollaborator As Model.UserCollaborator In Defaults.CurrentUser.UserCollaborators
                                GroupBranch.Operands.Add(New DevExpress.Data.Filtering.BinaryOperator(FieldName, New DevExpress.Data.Filtering.OperandValue(UserCollaborator.Collaborator.OID)))
                            Next
                            GroupGeneral.Operands.Add(GroupBranch)
                        End If
                    End If

            End Select

            ' Appointments, Receipts and Deliveries fall through and return the built group like
            ' any other table.
            Select Case info.TableName
                Case "Customers" : Return Customers()
                Case "Appointments"
                Case "Receipts"
                Case "Deliveries"

            End Select
            Return GroupGeneral
        End Function

        ''' <summary>
        ''' Value True gives Nothing, which means no filter, and Value False gives EnabledColumn =
        ''' False. A class without an Enabled-role column gets Nothing either way, and
        ''' DefaultCriteria then skips it.
        ''' </summary>
        Private Shared Function ActiveRowCriteria(info As XPClassInfo, Value As Boolean) As DevExpress.Data.Filtering.BinaryOperator
            Dim ActiveRow As Boolean = True
            Dim cEnabled As DevExpress.Data.Filtering.BinaryOperator = Nothing
            Dim Column As XPMemberInfo = EnabledField(info)

            If Not Object.Equals(Column, Nothing) Then
                Select Case Value
                    Case False
                        cEnabled = New DevExpress.Data.Filtering.BinaryOperator(Column.Name, New DevExpress.Data.Filtering.OperandValue(Value))
                    Case ActiveRow : cEnabled = Nothing
                End Select
            End If
            Return cEnabled
        End Function
        ''' <summary>
        ''' Picks the first persistent property whose oColumnRole value is FieldRole.Enabled. The
        ''' DirectCast cannot meet a missing attribute, because ColunmRoleFields keeps only members
        ''' that carry one.
        ''' </summary>
        Private Shared Function EnabledField(ByVal Info As XPClassInfo) As XPMemberInfo
            Dim FiltersName As XPMemberInfo = Nothing
            Dim FielDs As List(Of XPMemberInfo) = ColunmRoleFields(Info)
            FiltersName = FielDs.Where(Function(o) DirectCast(o.FindAttributeInfo(GetType(oColumnRole)), oColumnRole).Value = FieldRole.Enabled).FirstOrDefault
            Return FiltersName
        End Function
        ''' <summary>
        ''' Matches on the exact member type, so a property typed as a subclass of Model.Customer is
        ''' not found. When several properties match, the first one wins.
        ''' </summary>
        Private Shared Function CustomerField(ByVal Info As XPClassInfo) As XPMemberInfo
            Dim FiltersName As XPMemberInfo = Nothing
            FiltersName = Info.ObjectProperties.Cast(Of Object).Select(Of XPMemberInfo)(Function(o As Object) CType(o, XPMemberInfo)).Where(Function(o) Object.Equals(o.MemberType, GetType(Model.Customer))).FirstOrDefault
            Return FiltersName
        End Function
        ''' <summary>
        ''' Keeps the persistent properties that carry an oColumnRole attribute, in metadata order.
        ''' </summary>
        Private Shared Function ColunmRoleFields(ByVal info As XPClassInfo) As List(Of XPMemberInfo)
            Dim l As List(Of XPMemberInfo) = info.PersistentProperties.Cast(Of Object).Select(Of XPMemberInfo)(Function([field] As Object) DirectCast([field], XPMemberInfo)).Where(Function(field) Not Object.Equals(field.FindAttributeInfo(GetType(oColumnRole)), Nothing)).Select(Function([field]) [field]).ToList
            Return l
        End Function

        Private Shared Function AllFields(ByVal info As XPClassInfo) As List(Of XPMemberInfo)

        End Function
        ''' <summary>
        ''' Searches persistent properties first, then falls back to OwnMembers, which also reaches
        ''' members declared on the class that are not persistent. Returns Nothing when neither has
        ''' a YearFilter attribute.
        ''' </summary>
        Public Shared Function YearFilterField(ByVal info As XPClassInfo) As XPMemberInfo
            Dim FiltersName As XPMemberInfo = Nothing

            FiltersName = info.PersistentProperties.Cast(Of Object).Select(Of XPMemberInfo)(Function([field] As Object) DirectCast([field], XPMemberInfo)).Where(Function(field) Not Object.Equals(field.FindAttributeInfo("YearFilter"), Nothing)).Select(Function([field]) [field]).FirstOrDefault
            If Object.Equals(FiltersName, Nothing) Then FiltersName = info.OwnMembers.Where(Function(field) Not Object.Equals(field.FindAttributeInfo("YearFilter"), Nothing)).Select(Function([field]) [field]).FirstOrDefault
            Return FiltersName
        End Function
        Private Shared Function Customers() As DevExpress.Data.Filtering.CriteriaOperator
            Dim co As DevExpress.Data.Filtering.CriteriaOperator = Nothing

            Return co
        End Function

        ''' <summary>
        ''' Year has no case in DefaultCriteria's Source switch, so only the year and role parts
        ''' apply to it.
        ''' </summary>
        Public Enum FieldSource As Short
            unknown = 0
            index = 1
            combo = 2
            Year = 3
        End Enum
    End Class

    Partial Public Class Defaults
#Region "Defaut Values"

        ''' <summary>
        ''' Starts as the Windows login name and is replaced by the user's display name once
        ''' CurrentUser is resolved or set.
        ''' </summary>
        Private Shared _UserName As String = Environment.UserName
        ''' <summary>
        ''' The profile that PersistentObjects.dbHelper.Connect chose: one profile for both helpers.
        ''' </summary>
        Public Shared Property CurrentProfile As dbProfile
            Get
                Return PersistentObjects.dbHelper.Defaults.CurrentProfile
            End Get
            Set(value As dbProfile)
                PersistentObjects.dbHelper.Defaults.CurrentProfile = value
            End Set
        End Property
        ''' <summary>
        ''' Branch and device, like the profile, are stored only in
        ''' PersistentObjects.dbHelper.Defaults and are read through from there on each access.
        ''' </summary>
        Public Shared Property CurrentBranch As Model.Branch
            Get
                Return PersistentObjects.dbHelper.Defaults.CurrentBranch
            End Get
            Set(value As Model.Branch)
                PersistentObjects.dbHelper.Defaults.CurrentBranch = value
            End Set
        End Property
        Public Shared Property CurrentDevice As Model.PC
            Get
                Return PersistentObjects.dbHelper.Defaults.CurrentDevice
            End Get
            Set(value As Model.PC)
                PersistentObjects.dbHelper.Defaults.CurrentDevice = value
            End Set
        End Property
        Private Shared _CurrentUser As Model.User
        ''' <summary>
        ''' Lazy: the first read with no cached user loads the User keyed Guid.Empty from a new unit
        ''' of work and derives UserName from it. Later reads return the cached object.
        ''' </summary>
        Public Shared Property CurrentUser As Model.User
            Get
                If Object.Equals(_CurrentUser, Nothing) Then
                    _CurrentUser = NewUnitOfWork.GetObjectByKey(GetType(Model.User), Guid.Empty)
                    If Not (Object.Equals(_CurrentUser, Nothing)) Then
                        ' If either name part is empty, Name is used. Otherwise the form is
                        ' LastName, space, FirstName, trailing space: LastName "A" and FirstName
                        ' "B" give "A B ".
                        If String.IsNullOrEmpty(_CurrentUser.LastName) Or String.IsNullOrEmpty(_CurrentUser.FirstName) Then
                            _UserName = _CurrentUser.Name

                        Else
                            _UserName = String.Format("{0} {1} ", _CurrentUser.LastName, _CurrentUser.FirstName)
                        End If

                    End If

                End If
                Return _CurrentUser
            End Get
            Set(value As Model.User)
                _CurrentUser = value
                ' The other helper and the audit rows (General.CurrentUser) see the same user.
                PersistentObjects.dbHelper.Defaults.CurrentUser = value
                BaseObjects.General.CurrentUser = If(value Is Nothing, Guid.Empty, value.OID)
                ' Setting Nothing leaves UserName as it was. Because _CurrentUser is then Nothing,
                ' the next read of CurrentUser runs the lazy load again.
                If Not (Object.Equals(_CurrentUser, Nothing)) Then
                    If String.IsNullOrEmpty(_CurrentUser.LastName) Or String.IsNullOrEmpty(_CurrentUser.FirstName) Then
                        _UserName = _CurrentUser.Name

                    Else
                        _UserName = String.Format("{0} {1} ", _CurrentUser.LastName, _CurrentUser.FirstName)
                    End If

                End If
            End Set
        End Property
        Public Shared ReadOnly Property UserName As String
            Get
                Return _UserName
            End Get
        End Property
#End Region
        Private Shared RNG As New Random
        Private Shared Numerals As String = "0123456789"
        Private Shared Upper As String = "ABCDEFGHIJKLMNPQRSTUVWXYZYZ"
        Private Shared Lower As String = "abcdefghijkmnopqrstuvwxyzyz"

        ''' <summary>
        ''' Looks for a row keyed Guid.Empty for Guid keys or 0 for Long keys. The True argument
        ''' makes XPO read from the database rather than the session cache. Any other key type falls
        ''' through and returns False.
        ''' </summary>
        Private Shared Function DefaultExists(Info As XPClassInfo) As Boolean
            Select Case Info.KeyProperty.MemberType
                Case GetType(System.Guid)
                    Return Not Object.Equals(NewUnitOfWork.GetObjectByKey(Info, Guid.Empty, True), Nothing)
                Case GetType(Long)
                    Return Not Object.Equals(NewUnitOfWork.GetObjectByKey(Info, 0, True), Nothing)

            End Select
        End Function
        ''' <summary>
        ''' Creates the class's row only when DefaultExists finds none. Each reflected persistent
        ''' property is set from PersistentObjects.dbHelper.GetColumnDefault, and then the object is
        ''' saved. A column whose value cannot be set is skipped so the rest still get theirs, while
        ''' a failure to create or save reaches the caller.
        ''' </summary>
        Public Shared Sub ApplyTableDefault(Info As XPClassInfo)
            Dim o As Object
            If Not DefaultExists(Info) Then
                Try
                    ' CreateInstance searches only the executing assembly and calls the
                    ' constructor that takes a session, so the persistent class must be defined
                    ' here with such a constructor.
                    o = System.Reflection.Assembly.GetExecutingAssembly.CreateInstance(Info.FullName, False, BindingFlags.CreateInstance, Nothing, {NewUnitOfWork}, Nothing, Nothing)
                    Dim p As ReflectionPropertyInfo
                    For Each p In Info.PersistentProperties
                        Try
                            If TypeOf p Is ReflectionPropertyInfo Then
                                o.SetMemberValue(p.Name, PersistentObjects.dbHelper.GetColumnDefault(p))
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                    o.Save()
                Catch ex As Exception
                    Throw ex
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Stores Row's OID as the default for its table in the Defaults table, keyed by table
        ''' name. The record is created on first use and updated afterwards, inside its own unit of
        ''' work that is disposed at the end. Every exception is rethrown, so the function either
        ''' returns True or throws.
        ''' </summary>
        Public Shared Function SetAsDefault(ByVal Row As Object) As Boolean
            Dim boReturn As Boolean = False
            Try
                Using uow As Data.BaseObjects.oUnitOfWork = NewUnitOfWork
                    Dim tn As String = Row.ClassInfo.TableName
                    Dim def As Data.BaseObjects.Model.Defaults = uow.GetObjectByKey(GetType(Data.BaseObjects.Model.Defaults), tn)
                    If Object.Equals(def, Nothing) Then
                        def = New Data.BaseObjects.Model.Defaults(uow) With {.Table = tn, .Value = Row.GetMemberValue("OID")}
                        uow.CommitChanges()
                    Else
                        ' The existing record is fetched again by its Table key in its own session
                        ' before Value is changed and that session is committed.
                        With def.Session.GetObjectByKey(def.ClassInfo, def.Table)
                            .SetMemberValue("Value", Row.GetMemberValue("OID"))
                            CType(.Session, Data.BaseObjects.oUnitOfWork).CommitChanges()
                        End With

                    End If
                End Using
                boReturn = True
            Catch ex As SchemaCorrectionNeededException
                Throw ex
            Catch ex As Exception
                Throw ex
            End Try
            Return boReturn
        End Function

        ''' <summary>
        ''' Reads back what SetAsDefault stored. The Defaults key is the PersistentAttribute's MapTo
        ''' name when the class has one, otherwise its TableName, and the stored Value is the key of
        ''' the row to load. Without a Defaults record it loads the row keyed Guid.Empty. Both loads
        ''' read from the database and give Nothing when no row matches.
        ''' </summary>
        Public Shared Function GetDefaultValue(ByVal Session As NestedUnitOfWork, ByVal Table As String) As XPCustomObject
            Dim xPCustomObject As XPCustomObject = Nothing
            Try
                Dim Info As XPClassInfo = ClassInfos(Table)
                Dim PersistentAttritute As PersistentAttribute = Info.FindAttributeInfo("PersistentAttribute")
                Dim t As String = Nothing

                If Not (Object.Equals(PersistentAttritute, Nothing)) Then
                    t = PersistentAttritute.MapTo
                Else
                    t = Info.TableName
                End If

                Dim o As Object = Session.GetObjectByKey(Of Data.BaseObjects.Model.Defaults)(t)
                If Not Object.Equals(o, Nothing) Then
                    xPCustomObject = Session.GetObjectByKey(Info, o.Value, True)
                Else
                    xPCustomObject = Session.GetObjectByKey(Info, Guid.Empty, True)
                End If

            Catch ex As Exception
                Throw ex
            End Try
            Return xPCustomObject
        End Function
    End Class
End Class
