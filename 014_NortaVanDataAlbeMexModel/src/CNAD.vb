' Maps one row tied to a parent by CNT_ID. It holds text columns sized 50 or 150, two decimal
' coordinates, four phone columns, an enabled flag and one unbounded text column. Every setter
' routes through SetPropertyValue, so the owning Session tracks the edit and writes it on commit.
' XPCustomObject brings deferred deletion, so a deleted row is marked rather than removed.
' OptimisticLocking(False) drops the version column, so two sessions saving the same row raise no
' conflict and the later save wins.
Imports System
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class CNAD
    Inherits XPCustomObject

    Private fCNT_ID As Guid
    ''' <summary>
    ''' The named index is not unique, so many rows may share one CNT_ID; it speeds fetching all of
    ''' them. Nothing here checks that the parent exists.
    ''' </summary>
    <Indexed(Name:="IX_CNAD_CNT_ID")>
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property

    Private fCNAD_ID As Guid
    ''' <summary>
    ''' XPO generates this Guid key itself for new objects. The newid() default only becomes part of
    ''' the column when XPO creates the schema, and it covers rows inserted outside XPO.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property CNAD_ID As Guid
        Get
            Return fCNAD_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNAD_ID", fCNAD_ID, value)
        End Set
    End Property

    Private fCNAD_DESC As String
    <Size(50)>
    Public Property CNAD_DESC As String
        Get
            Return fCNAD_DESC
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_DESC", fCNAD_DESC, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike CNT_ID, this Guid has no index or reference attribute and is stored as a plain
    ''' column.
    ''' </summary>
    Private fDROM_ID As Guid
    Public Property DROM_ID As Guid
        Get
            Return fDROM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("DROM_ID", fDROM_ID, value)
        End Set
    End Property

    Private fCNAD_STREET As String
    ''' <summary>
    ''' Size only sets the length of the column XPO creates; the setter itself neither checks nor
    ''' trims the text.
    ''' </summary>
    <Size(150)>
    Public Property CNAD_STREET As String
        Get
            Return fCNAD_STREET
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_STREET", fCNAD_STREET, value)
        End Set
    End Property

    Private fCNAD_NUMBER As String
    <Size(50)>
    Public Property CNAD_NUMBER As String
        Get
            Return fCNAD_NUMBER
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_NUMBER", fCNAD_NUMBER, value)
        End Set
    End Property

    Private fCNAD_AREACODE As String
    <Size(50)>
    Public Property CNAD_AREACODE As String
        Get
            Return fCNAD_AREACODE
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_AREACODE", fCNAD_AREACODE, value)
        End Set
    End Property

    Private fCNAD_AREA As String
    <Size(50)>
    Public Property CNAD_AREA As String
        Get
            Return fCNAD_AREA
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_AREA", fCNAD_AREA, value)
        End Set
    End Property

    Private fCNAD_CITY As String
    <Size(50)>
    Public Property CNAD_CITY As String
        Get
            Return fCNAD_CITY
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_CITY", fCNAD_CITY, value)
        End Set
    End Property

    Private fCNAD_MUNICIPALITY As String
    <Size(150)>
    Public Property CNAD_MUNICIPALITY As String
        Get
            Return fCNAD_MUNICIPALITY
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_MUNICIPALITY", fCNAD_MUNICIPALITY, value)
        End Set
    End Property

    ''' <summary>
    ''' With no precision attribute, these coordinates use the provider's default decimal column
    ''' mapping.
    ''' </summary>
    Private fCNAD_POINTX As Decimal
    Public Property CNAD_POINTX As Decimal
        Get
            Return fCNAD_POINTX
        End Get
        Set(value As Decimal)
            SetPropertyValue("CNAD_POINTX", fCNAD_POINTX, value)
        End Set
    End Property

    Private fCNAD_POINTY As Decimal
    Public Property CNAD_POINTY As Decimal
        Get
            Return fCNAD_POINTY
        End Get
        Set(value As Decimal)
            SetPropertyValue("CNAD_POINTY", fCNAD_POINTY, value)
        End Set
    End Property

    Private fCNAD_TEL01 As String
    <Size(50)>
    Public Property CNAD_TEL01 As String
        Get
            Return fCNAD_TEL01
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_TEL01", fCNAD_TEL01, value)
        End Set
    End Property

    Private fCNAD_TEL02 As String
    <Size(50)>
    Public Property CNAD_TEL02 As String
        Get
            Return fCNAD_TEL02
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_TEL02", fCNAD_TEL02, value)
        End Set
    End Property

    Private fCNAD_TEL03 As String
    <Size(50)>
    Public Property CNAD_TEL03 As String
        Get
            Return fCNAD_TEL03
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_TEL03", fCNAD_TEL03, value)
        End Set
    End Property

    Private fCNAD_TEL04 As String
    <Size(50)>
    Public Property CNAD_TEL04 As String
        Get
            Return fCNAD_TEL04
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_TEL04", fCNAD_TEL04, value)
        End Set
    End Property

    ''' <summary>
    ''' AfterConstruction assigns nothing, so a newly created object starts with this flag False
    ''' until it is set.
    ''' </summary>
    Private fCNAD_ENABLED As Boolean
    Public Property CNAD_ENABLED As Boolean
        Get
            Return fCNAD_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNAD_ENABLED", fCNAD_ENABLED, value)
        End Set
    End Property

    Private fCNAD_GL As String
    <Size(SizeAttribute.Unlimited)>
    Public Property CNAD_GL As String
        Get
            Return fCNAD_GL
        End Get
        Set(value As String)
            SetPropertyValue("CNAD_GL", fCNAD_GL, value)
        End Set
    End Property


    ''' <summary>
    ''' The passed session owns the object, and loading and saving go through it.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' AfterConstruction runs only for objects created in code, not for rows loaded from the
    ''' database.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
