' Maps one database row to a DevExpress XPO persistent object, exposing each column as a property
' backed by a private field. Every setter routes through SetPropertyValue so the owning Session
' records the change and can later write it back. Column attributes affect only schema generation:
' key generation, column length, a named index and database default expressions. No property is
' computed from another, and the class performs no validation of its own.
Imports System
Imports DevExpress.Xpo
''' <summary>
''' Derives from XPLiteObject, so the mapped table holds only the declared columns; XPO adds no
''' optimistic-locking or deferred-deletion columns for it.
''' </summary>
Public Class InvAnal
    Inherits XPLiteObject
    Dim fID As Integer
    ''' <summary>
    ''' Key(True) lets XPO generate the key on first save, so code should not assign ID for new
    ''' objects; it reads zero until the object is committed.
    ''' </summary>
    <Key(True)>
    Public Property ID() As Integer
        Get
            Return fID
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue assigns the field and raises change notification, so the Session
            ' sees this object as modified; assigning the field directly would bypass that
            ' tracking and the change would not be saved.
            SetPropertyValue("ID", fID, value)
        End Set
    End Property
    Dim fMasterID As Integer
    ''' <summary>
    ''' The default expression is written into the column definition when XPO creates the schema. It
    ''' applies to rows inserted without this column; objects saved through XPO send their own field
    ''' value instead, here zero for an unset Integer.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property MasterID() As Integer
        Get
            Return fMasterID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("MasterID", fMasterID, value)
        End Set
    End Property
    Dim fInvType As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property InvType() As Integer
        Get
            Return fInvType
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvType", fInvType, value)
        End Set
    End Property
    Dim fInvAA As Decimal
    ''' <summary>
    ''' Adds a non-unique index on this column under the given name, which speeds lookups and sorts
    ''' on InvAA without preventing duplicate values.
    ''' </summary>
    <Indexed(Name:="idx_inv_aa"), ColumnDbDefaultValue("(0)")>
    Public Property InvAA() As Decimal
        Get
            Return fInvAA
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("InvAA", fInvAA, value)
        End Set
    End Property
    Dim fInvSeira As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property InvSeira() As Integer
        Get
            Return fInvSeira
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("InvSeira", fInvSeira, value)
        End Set
    End Property
    ''' <summary>
    ''' Without a column default attribute, a new object that never sets InvDate keeps
    ''' DateTime.MinValue and saves that value.
    ''' </summary>
    Dim fInvDate As DateTime
    Public Property InvDate() As DateTime
        Get
            Return fInvDate
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("InvDate", fInvDate, value)
        End Set
    End Property
    Dim fOrdID As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdID() As Integer
        Get
            Return fOrdID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("OrdID", fOrdID, value)
        End Set
    End Property
    Dim fOrdCode As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property OrdCode() As Decimal
        Get
            Return fOrdCode
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("OrdCode", fOrdCode, value)
        End Set
    End Property
    Dim fOrdInvDesc As String
    ''' <summary>
    ''' Size(60) fixes the column length for schema creation. Unlike the numeric fields, an unset
    ''' String field is Nothing rather than the single-space default, so XPO may save a null for it.
    ''' </summary>
    <Size(60), ColumnDbDefaultValue("(' ')")>
    Public Property OrdInvDesc() As String
        Get
            Return fOrdInvDesc
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OrdInvDesc", fOrdInvDesc, value)
        End Set
    End Property
    Dim fOrdTypDesc As String
    <Size(30), ColumnDbDefaultValue("(' ')")>
    Public Property OrdTypDesc() As String
        Get
            Return fOrdTypDesc
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OrdTypDesc", fOrdTypDesc, value)
        End Set
    End Property
    Dim fOrdPos As String
    <Size(5), ColumnDbDefaultValue("(' ')")>
    Public Property OrdPos() As String
        Get
            Return fOrdPos
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OrdPos", fOrdPos, value)
        End Set
    End Property
    Dim fMMTypeID As Integer
    <ColumnDbDefaultValue("(0)")>
    Public Property MMTypeID() As Integer
        Get
            Return fMMTypeID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("MMTypeID", fMMTypeID, value)
        End Set
    End Property
    Dim fMMPrice As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property MMPrice() As Decimal
        Get
            Return fMMPrice
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MMPrice", fMMPrice, value)
        End Set
    End Property
    Dim fItems As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property Items() As Decimal
        Get
            Return fItems
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Items", fItems, value)
        End Set
    End Property
    Dim fItemsText As String
    <Size(30), ColumnDbDefaultValue("(' ')")>
    Public Property ItemsText() As String
        Get
            Return fItemsText
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ItemsText", fItemsText, value)
        End Set
    End Property
    Dim fFpa As Decimal
    <ColumnDbDefaultValue("(0)")>
    Public Property Fpa() As Decimal
        Get
            Return fFpa
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Fpa", fFpa, value)
        End Set
    End Property
    Dim fTotal As Decimal

    ''' <summary>
    ''' Total is stored as given: nothing in this class derives it from Items, MMPrice or Fpa, so
    ''' changing those leaves Total unchanged unless the caller updates it too.
    ''' </summary>
    <ColumnDbDefaultValue("(0)")>
    Public Property Total() As Decimal
        Get
            Return fTotal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Total", fTotal, value)
        End Set
    End Property
    Dim fDeltio As String
    <Size(25), ColumnDbDefaultValue("(' ')")>
    Public Property Deltio() As String
        Get
            Return fDeltio
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Deltio", fDeltio, value)
        End Set
    End Property
    Dim fPDeltio As String
    <Size(25), ColumnDbDefaultValue("(' ')")>
    Public Property PDeltio() As String
        Get
            Return fPDeltio
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PDeltio", fPDeltio, value)
        End Set
    End Property
    Dim fSxolia As String
    ''' <summary>
    ''' SizeAttribute.Unlimited maps the column to the provider's large-text type instead of a
    ''' fixed-length string, so Sxolia has no length cap.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), ColumnDbDefaultValue("(' ')")>
    Public Property Sxolia() As String
        Get
            Return fSxolia
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Sxolia", fSxolia, value)
        End Set
    End Property
    Dim fIncomeCategID As Integer
    ''' <summary>
    ''' The doubled parentheses still give a default of zero; the expression text differs from the
    ''' "(0)" used on the other columns, not the resulting value.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")>
    Public Property IncomeCategID() As Integer
        Get
            Return fIncomeCategID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("IncomeCategID", fIncomeCategID, value)
        End Set
    End Property
    Dim fFpaExceptionID As Integer
    <ColumnDbDefaultValue("((0))")>
    Public Property FpaExceptionID() As Integer
        Get
            Return fFpaExceptionID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("FpaExceptionID", fFpaExceptionID, value)
        End Set
    End Property
    Dim fB2G_CPVCode As String
    <Size(10), ColumnDbDefaultValue("(' ')")>
    Public Property B2G_CPVCode() As String
        Get
            Return fB2G_CPVCode
        End Get
        Set(ByVal value As String)
            SetPropertyValue("B2G_CPVCode", fB2G_CPVCode, value)
        End Set
    End Property
    ''' <summary>
    ''' A Session is required because every instance belongs to one session, which loads, tracks and
    ''' commits it.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not ones loaded from the
    ''' database, so initial values for new rows belong here; currently it only runs the base logic.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
