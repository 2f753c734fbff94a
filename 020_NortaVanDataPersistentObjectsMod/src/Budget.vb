' Holds a budget entry with a numeric type, category, description, a start and expiration date,
' minimum and maximum amounts, a period count and a charge day. Without a Persistent attribute,
' XPO names the table after the class. It holds only plain values and no references, and each
' setter stores its value through SetPropertyValue with no checks between fields.
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.Xpo

Public Class Budget
    Inherits GuidBase

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

#Region "Τύπος"
    ''' <summary>
    ''' A raw Short code; this class gives no meaning to its values and accepts any number in the
    ''' Short range.
    ''' </summary>
    Private fType As Short
    Public Property Type As Short
        Get
            Return fType
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(Type), fType, value)
        End Set
    End Property
#End Region

#Region "Category"
    Private fCategory As String
    Public Property Category As String
        Get
            Return fCategory
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Category), fCategory, value)
        End Set
    End Property
#End Region

#Region "Περιγραφή"
    Private fDescription As String
    Public Property Description As String
        Get
            Return fDescription
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Description), fDescription, value)
        End Set
    End Property
#End Region

#Region "Start date"
    ''' <summary>
    ''' Start and Expiration are set independently, and nothing in this class requires Start to come
    ''' before Expiration.
    ''' </summary>
    Private fStart As Date
    Public Property Start As Date
        Get
            Return fStart
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Start), fStart, value)
        End Set
    End Property
#End Region

#Region "Expiration date"
    Private fExpiration As Date
    Public Property Expiration As Date
        Get
            Return fExpiration
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Expiration), fExpiration, value)
        End Set
    End Property
#End Region

#Region "Minimum"
    ''' <summary>
    ''' Decimal keeps amounts exact. Minimum and Maximum are never compared with each other here, so
    ''' callers see whatever pair was saved.
    ''' </summary>
    Private fMinimum As Decimal
    Public Property Minimum As Decimal
        Get
            Return fMinimum
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Minimum), fMinimum, value)
        End Set
    End Property
#End Region

#Region "Maximum"
    Private fMaximum As Decimal
    Public Property Maximum As Decimal
        Get
            Return fMaximum
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Maximum), fMaximum, value)
        End Set
    End Property
#End Region

#Region "Πλήθος Ημερών"
    Private fPeriod As Short
    Public Property Period As Short
        Get
            Return fPeriod
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(Period), fPeriod, value)
        End Set
    End Property
#End Region

#Region "Ημέρα χρέωσης"
    ''' <summary>
    ''' Despite its name, this is a Short number, not a Date, so it holds a day count or index
    ''' rather than a calendar value.
    ''' </summary>
    Private fChargeDate As Short
    Public Property ChargeDate As Short
        Get
            Return fChargeDate
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(ChargeDate), fChargeDate, value)
        End Set
    End Property
#End Region

End Class
