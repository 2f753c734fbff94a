Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' Persists a small record with a generated Guid key, a 50-character description and a default
''' flag. As an XPLiteObject it has no lock column, and Delete removes the row at once.
''' </summary>
Public Class FCAT
    Inherits XPLiteObject

    Dim fFCAT_ID As Guid
    <Key(True), ColumnDbDefaultValue("(newid())")> _
    Public Property FCAT_ID As Guid
        Get
            Return fFCAT_ID
        End Get
        Set
            SetPropertyValue("FCAT_ID", fFCAT_ID, Value)
        End Set
    End Property

    Dim fFCAT_GRDESC As String
    <Size(50)> _
    Public Property FCAT_GRDESC As String
        Get
            Return fFCAT_GRDESC
        End Get
        Set
            SetPropertyValue("FCAT_GRDESC", fFCAT_GRDESC, Value)
        End Set
    End Property

    ''' <summary>
    ''' FCAT_DEFAULT is not kept unique across rows by this class, so several rows may claim it.
    ''' </summary>
    Dim fFCAT_DEFAULT As Boolean
    Public Property FCAT_DEFAULT As Boolean
        Get
            Return fFCAT_DEFAULT
        End Get
        Set
            SetPropertyValue("FCAT_DEFAULT", fFCAT_DEFAULT, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction
    End Sub

End Class
