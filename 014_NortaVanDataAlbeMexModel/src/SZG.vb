' Maps one database row to a persistent object through DevExpress XPO. Each property reads its
' backing field and writes through SetPropertyValue, so the session that owns the object sees each
' change and saves it with the object. The row links to another record only through the plain Guid
' in CNT_ID. It holds three parallel groups of four values (XBUY, RPRICE, RPMIN, XPRICE): the MP
' and MV groups are Decimal and the S group is Int16.
Option Strict On
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System
''' <summary>
''' XPLiteObject has no deferred deletion and no optimistic locking. Deleting an instance removes
''' its row at once, and when two sessions save the same row, the later save wins without any
''' conflict check.
''' </summary>
Public Class SZG
    Inherits XPLiteObject

    ''' <summary>
    ''' A plain Guid rather than an XPO reference, so XPO neither loads a related object nor checks
    ''' that one exists. A new instance holds Guid.Empty until it is assigned.
    ''' </summary>
    Dim fCNT_ID As System.Guid
    Public Property CNT_ID() As System.Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal value As System.Guid)
            ' SetPropertyValue compares the old and new value, stores the new one in the field and
            ' raises change notification. The name string must match the property name, or
            ' bindings and change tracking see the wrong member.
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property
    Dim fSZG_ID As System.Guid
    ''' <summary>
    ''' With KeyAttribute(True), XPO generates a new Guid when a new object is first saved, so
    ''' callers don't assign it. The newid() default applies only to the column definition in a
    ''' schema that XPO creates.
    ''' </summary>
    <KeyAttribute(True), ColumnDbDefaultValueAttribute("(newid())")>
    Public Property SZG_ID() As System.Guid
        Get
            Return fSZG_ID
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("SZG_ID", fSZG_ID, value)
        End Set
    End Property
    Dim fSZG_GRDESC As String
    ''' <summary>
    ''' Size(50) sets the column length when XPO creates the schema, so the database limits the text
    ''' to 50 characters.
    ''' </summary>
    <Size(50)>
    Public Property SZG_GRDESC() As String
        Get
            Return fSZG_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SZG_GRDESC", fSZG_GRDESC, value)
        End Set
    End Property
    Dim fSZG_XBUY_MP As Decimal
    Public Property SZG_XBUY_MP() As Decimal
        Get
            Return fSZG_XBUY_MP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SZG_XBUY_MP", fSZG_XBUY_MP, value)
        End Set
    End Property
    Dim fSZG_RPRICE_MP As Decimal
    Public Property SZG_RPRICE_MP() As Decimal
        Get
            Return fSZG_RPRICE_MP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SZG_RPRICE_MP", fSZG_RPRICE_MP, value)
        End Set
    End Property
    Dim fSZG_RPMIN_MP As Decimal
    Public Property SZG_RPMIN_MP() As Decimal
        Get
            Return fSZG_RPMIN_MP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SZG_RPMIN_MP", fSZG_RPMIN_MP, value)
        End Set
    End Property
    Dim fSZG_XPRICE_MP As Decimal
    Public Property SZG_XPRICE_MP() As Decimal
        Get
            Return fSZG_XPRICE_MP
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SZG_XPRICE_MP", fSZG_XPRICE_MP, value)
        End Set
    End Property
    Dim fSZG_XBUY_MV As Decimal
    Public Property SZG_XBUY_MV() As Decimal
        Get
            Return fSZG_XBUY_MV
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SZG_XBUY_MV", fSZG_XBUY_MV, value)
        End Set
    End Property
    Dim fSZG_RPRICE_MV As Decimal
    Public Property SZG_RPRICE_MV() As Decimal
        Get
            Return fSZG_RPRICE_MV
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SZG_RPRICE_MV", fSZG_RPRICE_MV, value)
        End Set
    End Property
    Dim fSZG_RPMIN_MV As Decimal
    Public Property SZG_RPMIN_MV() As Decimal
        Get
            Return fSZG_RPMIN_MV
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SZG_RPMIN_MV", fSZG_RPMIN_MV, value)
        End Set
    End Property
    Dim fSZG_XPRICE_MV As Decimal
    Public Property SZG_XPRICE_MV() As Decimal
        Get
            Return fSZG_XPRICE_MV
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SZG_XPRICE_MV", fSZG_XPRICE_MV, value)
        End Set
    End Property
    ''' <summary>
    ''' Int16 holds only -32768 to 32767. Under Option Strict, a caller passing an Integer must
    ''' convert it explicitly, and CShort(40000) throws an OverflowException before the setter runs.
    ''' </summary>
    Dim fSZG_XBUY_S As Int16
    Public Property SZG_XBUY_S() As Int16
        Get
            Return fSZG_XBUY_S
        End Get
        Set(ByVal value As Int16)
            SetPropertyValue("SZG_XBUY_S", fSZG_XBUY_S, value)
        End Set
    End Property
    Dim fSZG_RPRICE_S As Int16
    Public Property SZG_RPRICE_S() As Int16
        Get
            Return fSZG_RPRICE_S
        End Get
        Set(ByVal value As Int16)
            SetPropertyValue("SZG_RPRICE_S", fSZG_RPRICE_S, value)
        End Set
    End Property
    Dim fSZG_RPMIN_S As Int16
    Public Property SZG_RPMIN_S() As Int16
        Get
            Return fSZG_RPMIN_S
        End Get
        Set(ByVal value As Int16)
            SetPropertyValue("SZG_RPMIN_S", fSZG_RPMIN_S, value)
        End Set
    End Property
    Dim fSZG_XPRICE_S As Int16
    Public Property SZG_XPRICE_S() As Int16
        Get
            Return fSZG_XPRICE_S
        End Get
        Set(ByVal value As Int16)
            SetPropertyValue("SZG_XPRICE_S", fSZG_XPRICE_S, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPO calls AfterConstruction only for objects created in code, not for rows loaded from the
    ''' database. This is the place for defaults that new records need.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
