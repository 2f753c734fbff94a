' Holds one user's permissions on one table: the table name plus six flags for add, edit, delete,
' print, export and import. Rows belong to the aggregated User.UserTableRights collection and are
' deleted with their user. Every flag is a Boolean with no column default or initialization, so a
' newly created right grants nothing until its flags are set.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<Persistent("UserTableRights")>
Public Class UserTableRight
  Inherits BaseObjects.Model.GuidBase


  <Association("UserTableRightReferencesUser")>
  Public Property User As User
    Get
      Return fUser
    End Get
    Set(value As User)
      SetPropertyValue(Of User)("User", fUser, value)
    End Set
  End Property
  Dim fUser As User

  ''' <summary>
  ''' Size(-1) removes XPO's default string length so any table name fits. oColumnRole marks the
  ''' column with the TableName role and the extra "Document" argument.
  ''' </summary>
  <Size(-1), oColumnRole(FieldRole.TableName, "Document")>
  Public Property TableName As String
    Get
      Return fTableName
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("TableName", fTableName, value)
    End Set
  End Property
  Dim fTableName As String

  ''' <summary>
  ''' Each Allow flag is independent, and nothing here links one flag to another. For example,
  ''' AllowEdit True with AllowAdd False records a right to change existing rows but not to create
  ''' new ones.
  ''' </summary>
  Public Property AllowAdd As Boolean
    Get
      Return fAllowAdd
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("AllowAdd", fAllowAdd, value)
    End Set
  End Property
  Dim fAllowAdd As Boolean

  Public Property AllowEdit As Boolean
    Get
      Return fAllowEdit
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("AllowEdit", fAllowEdit, value)
    End Set
  End Property
  Dim fAllowEdit As Boolean

  Public Property AllowDelete As Boolean
    Get
      Return fAllowDelete
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("AllowDelete", fAllowDelete, value)
    End Set
  End Property
  Dim fAllowDelete As Boolean

  Public Property AllowPrint As Boolean
    Get
      Return fAllowPrint
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("AllowPrint", fAllowPrint, value)
    End Set
  End Property
  Dim fAllowPrint As Boolean

  Public Property AllowExport As Boolean
    Get
      Return fAllowExport
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("AllowExport", fAllowExport, value)
    End Set
  End Property
  Dim fAllowExport As Boolean

  Public Property AllowImport As Boolean
    Get
      Return fAllowImport
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("AllowImport", fAllowImport, value)
    End Set
  End Property
  Dim fAllowImport As Boolean
  ''' <summary>
  ''' Only a session constructor exists, so a right must be created inside an explicit session.
  ''' </summary>
  Public Sub New(session As Session)
    MyBase.New(session)
  End Sub
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub

End Class
