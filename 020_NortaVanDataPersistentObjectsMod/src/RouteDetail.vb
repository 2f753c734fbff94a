' Records one entry of a Route for a given day, with its times, start and end points, traffic
' factor, distance, duration and remarks, in the RouteDetails table. Route is an XPO reference,
' but StartsFrom and EndsTo are bare Guids, so XPO neither loads nor checks the objects they name
' and callers must look them up themselves. Only the session constructor exists.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model

<PersistentAttribute("RouteDetails")>
Public Class RouteDetail
    Inherits GuidBase

#Region "Declarations"

    Private fDay As Date
    Private fRoute As Route
    Private fStartTime As Date
    Private fEndingTime As Date
    Private fStartsFrom As Guid
    Private fEndsTo As Guid
    Private fTrafficLoadingFactor As Decimal
    Private fDistance As Decimal
    Private fDuration As Date
    Private fRemarks As String

#End Region

#Region "Properties"

    Public Property Day As Date
        Get
            Return fDay
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("Day", fDay, Value)
        End Set
    End Property

    ''' <summary>
    ''' The Route reference has no Association attribute, so no collection on Route is kept in step
    ''' with it.
    ''' </summary>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    Public Property Route As Route
        Get
            Return fRoute
        End Get
        Set(ByVal Value As Route)
            SetPropertyValue("Route", fRoute, Value)
        End Set
    End Property

    Public Property StartTime As Date
        Get
            Return fStartTime
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("StartTime", fStartTime, Value)
        End Set
    End Property

    Public Property EndingTime As Date
        Get
            Return fEndingTime
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("EndingTime", fEndingTime, Value)
        End Set
    End Property

    ''' <summary>
    ''' A Guid here is a raw value, not a reference, so deleting the object it names leaves this
    ''' value unchanged.
    ''' </summary>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    Public Property StartsFrom As Guid
        Get
            Return fStartsFrom
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("StartsFrom", fStartsFrom, Value)
        End Set
    End Property

    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    Public Property EndsTo As Guid
        Get
            Return fEndsTo
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("EndsTo", fEndsTo, Value)
        End Set
    End Property

    Public Property TrafficLoadingFactor As Decimal
        Get
            Return fTrafficLoadingFactor
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TrafficLoadingFactor", fTrafficLoadingFactor, Value)
        End Set
    End Property

    ''' <summary>
    ''' Distance has a column default of 0, while TrafficLoadingFactor above has none.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property Distance As Decimal
        Get
            Return fDistance
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Distance", fDistance, Value)
        End Set
    End Property

    ''' <summary>
    ''' Duration is a Date, so it is stored as a date-time value, not as a span.
    ''' </summary>
    Public Property Duration As Date
        Get
            Return fDuration
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("Duration", fDuration, Value)
        End Set
    End Property

    <SizeAttribute(SizeAttribute.Unlimited)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Remarks", fRemarks, Value)
        End Set
    End Property

#End Region

#Region "Constructor"

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

#End Region 'Constructor

End Class
