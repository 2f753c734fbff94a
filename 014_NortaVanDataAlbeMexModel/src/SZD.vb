' Maps one row of the XPO table SZD with a generated Guid key, an SZ_ID holding an SZ key, two
' more Guids, a Short and an enabled flag. It links rows only by stored Guid values; no
' association is declared, so XPO never loads the SZ object for it.
Imports DevExpress.Xpo

Public Class SZD
    Inherits XPLiteObject

    Public Sub New(session As Session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Runs only for new instances, never for rows loaded from the database.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

    Private fSZD_ID As Guid
    Private fSZ_ID As Guid
    Private fSZS_ID As Guid
    Private fSZD_VP As Short
    Private fSZG_ID As Guid
    Private fSZD_ENABLED As Boolean

    <Key(True), ColumnDbDefaultValue("(newid())")>
    Public Property SZD_ID As Guid
        Get
            Return fSZD_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SZD_ID", fSZD_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' Holds Guid.Empty until assigned, and a generated SZ key is never that value, so an SZD saved
    ''' without setting it matches no SZ row.
    ''' </summary>
    Public Property SZ_ID As Guid
        Get
            Return fSZ_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SZ_ID", fSZ_ID, value)
        End Set
    End Property
    Public Property SZS_ID As Guid
        Get
            Return fSZS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SZS_ID", fSZS_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' Short column limited to -32768 through 32767.
    ''' </summary>
    Public Property SZD_VP As Short
        Get
            Return fSZD_VP
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("SZD_VP", fSZD_VP, value)
        End Set
    End Property
    Public Property SZG_ID As Guid
        Get
            Return fSZG_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SZG_ID", fSZG_ID, value)
        End Set
    End Property
    Public Property SZD_ENABLED As Boolean
        Get
            Return fSZD_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SZD_ENABLED", fSZD_ENABLED, value)
        End Set
    End Property
End Class
