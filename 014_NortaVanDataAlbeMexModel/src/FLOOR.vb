Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' Persists a record with a generated Guid key, two 50-character texts and a default flag. As an
''' XPCustomObject with OptimisticLocking(False), it keeps no lock column, so concurrent saves
''' overwrite each other. Delete marks the row as deleted instead of removing it.
''' </summary>
<OptimisticLocking(False)>
Public Class FLOOR
    Inherits XPCustomObject

    Dim fFLOOR_ID As Guid
    ''' <summary>
    ''' XPO fills FLOOR_ID for new objects. The newid() default only serves inserts made outside
    ''' XPO, once the schema has been created from this class.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")> _
    Public Property FLOOR_ID As Guid
        Get
            Return fFLOOR_ID
        End Get
        Set
            SetPropertyValue("FLOOR_ID", fFLOOR_ID, Value)
        End Set
    End Property

    Dim fFLOOR_GRDESC As String
    <Size(50)> _
    Public Property FLOOR_GRDESC As String
        Get
            Return fFLOOR_GRDESC
        End Get
        Set
            SetPropertyValue("FLOOR_GRDESC", fFLOOR_GRDESC, Value)
        End Set
    End Property

    Dim fFLOOR_DEFAULT As Boolean
    Public Property FLOOR_DEFAULT As Boolean
        Get
            Return fFLOOR_DEFAULT
        End Get
        Set
            SetPropertyValue("FLOOR_DEFAULT", fFLOOR_DEFAULT, Value)
        End Set
    End Property

    Dim fFLOOR_DESC As String
    <Size(50)> _
    Public Property FLOOR_DESC As String
        Get
            Return fFLOOR_DESC
        End Get
        Set
            SetPropertyValue("FLOOR_DESC", fFLOOR_DESC, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction
    End Sub

End Class
