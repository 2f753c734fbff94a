' Holds per-table permission answers for a user, with TableRight deciding each Allow flag from the
' user's role. Administration users may add and edit, Ordinary users get whatever their stored
' UserTableRight row says, and every other role is refused. Delete, print and export are refused
' for every role. The outer object creates its unit of work and its TableRights list lazily on
' first read.
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model

''' <summary>
''' Τα δικαιώματα του χρήστη ορίζονται εδώ.
''' Μπορεί να τα θέσει και ο χρήστης του συστήματος αλλα ισχύου γρέγοροι και απλοί άνανθρωπινοι κανόνες
''' </summary>
''' <remarks></remarks>
Public Class UserRights

#Region "Internal"
    Private _uow As oUnitOfWork
    Protected _TableRights As List(Of TableRight)
#End Region

#Region "Protected Internal Properties"
    ''' <summary>
    ''' Created from dbHelper.NewUnitOfWork on first access and reused afterwards, so every caller
    ''' of this instance shares one unit of work.
    ''' </summary>
    Protected Friend ReadOnly Property uow As oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then
                _uow = dbHelper.NewUnitOfWork
            End If
            Return _uow
        End Get
    End Property
#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Starts empty and is never filled here; the getter only guarantees a non-null list.
    ''' </summary>
    Public ReadOnly Property TableRights As List(Of TableRight)
        Get
            If Object.Equals(_TableRights, Nothing) Then
                _TableRights = New List(Of TableRight)
            End If
            Return _TableRights
        End Get
    End Property
#End Region

#Region "TableRight Class"
    Public Class TableRight

#Region "Internal"
        Private _uow As oUnitOfWork
        Protected _User As User
        Protected _Row As UserTableRight
#End Region

#Region "Constructor"
        ''' <summary>
        ''' The given unit of work is where a new UserTableRight row is created when False is set
        ''' and no row exists yet.
        ''' </summary>
        Public Sub New(User As User, uow As oUnitOfWork)
            Me._User = User
            Me._uow = uow
        End Sub

#End Region

#Region "Private Properties"
        Private ReadOnly Property Row As UserTableRight
            Get
                Return _Row
            End Get
        End Property
#End Region


        ''' <summary>
        ''' Example: an Ordinary user whose row has AllowAdd True gets True, the same user with no
        ''' row gets False, and an Administration user gets True whatever the row holds.
        ''' </summary>
        Public Property AllowAdd As Boolean
            Get
                Select Case _User.Role
                    Case NortaVan.Core.General.UserRole.Administration 'Διαχειριστής
                        Return True
                    Case NortaVan.Core.General.UserRole.Ordinary 'Λειτουργός
                        If Object.Equals(_Row, Nothing) Then
                            Return False
                        Else
                            Return _Row.AllowAdd
                        End If
                    Case Else
                        Return False
                End Select
            End Get
            Set(value As Boolean)
                ' Only False is acted on. An existing row has its flag cleared; otherwise a fresh
                ' UserTableRight is created in the unit of work and kept as the row. Setting True
                ' changes nothing.
                Select Case value
                    Case False
                        If Not Object.Equals(Row, Nothing) Then
                            Row.AllowAdd = value
                        Else
                            _Row = New UserTableRight(_uow)
                        End If
                    Case True
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Same role rules as AllowAdd, reading the row's AllowEdit flag for Ordinary users.
        ''' </summary>
        Public Property AllowEdit As Boolean
            Get
                Select Case _User.Role
                    Case NortaVan.Core.General.UserRole.Administration 'Διαχειριστής
                        Return True
                    Case NortaVan.Core.General.UserRole.Ordinary 'Λειτουργός
                        If Object.Equals(_Row, Nothing) Then
                            Return False
                        Else
                            Return _Row.AllowEdit
                        End If
                    Case Else
                        Return False
                End Select
            End Get
            Set(value As Boolean)
                Select Case value
                    Case False
                        If Not Object.Equals(Row, Nothing) Then
                            Row.AllowEdit = value
                        Else
                            _Row = New UserTableRight(_uow)
                        End If
                    Case True
                End Select

            End Set
        End Property

        ''' <summary>
        ''' Delete, print and export ignore both role and row: the getters return False and the
        ''' setters discard the value.
        ''' </summary>
        Public Property AllowDelete As Boolean
            Get
                Return False
            End Get
            Set(value As Boolean)

            End Set
        End Property

        Public Property AllowPrint As Boolean
            Get
                Return False
            End Get
            Set(value As Boolean)

            End Set
        End Property

        Public Property AllowExport As Boolean
            Get
                Return False
            End Get
            Set(value As Boolean)

            End Set
        End Property

    End Class
#End Region

End Class
