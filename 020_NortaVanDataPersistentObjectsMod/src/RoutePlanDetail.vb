' Assigns one Polygon to a RoutePlan for a given day of the week and HourGroup, in the
' RoutePlanDetails table. The plan owns these rows through an aggregated association.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model

<Persistent("RoutePlanDetails")>
Public Class RoutePlanDetail
    Inherits GuidBase
    Private fRoutePlan As RoutePlan
    Private fDayOfWeek As System.DayOfWeek
    Private fHourGroup As HourGroup
    Private fPolygon As Polygon

    ''' <summary>
    ''' The unique index spans RoutePlan, DayOfWeek, HourGroup and Polygon. A plan may list the same
    ''' polygon on Monday in two hour groups, but not twice in the same one, and a duplicate fails
    ''' at commit.
    ''' </summary>
    <Indexed("DayOfWeek;HourGroup;Polygon", Name:="idx_RoutePlan_Detail", Unique:=True), Association("RoutePlanDetailReferencesRoutePlan")> _
    Public Property RoutePlan As RoutePlan
        Get
            Return fRoutePlan
        End Get
        Set(ByVal Value As RoutePlan)
            SetPropertyValue("RoutePlan", fRoutePlan, Value)
        End Set
    End Property

    ''' <summary>
    ''' System.DayOfWeek is stored as its integer value, from Sunday as 0 through Saturday as 6.
    ''' </summary>
    Public Property DayOfWeek() As System.DayOfWeek
        Get
            Return fDayOfWeek
        End Get
        Set(ByVal Value As System.DayOfWeek)
            SetPropertyValue("DayOfWeek", fDayOfWeek, Value)
        End Set
    End Property

    Public Property HourGroup As HourGroup
        Get
            Return fHourGroup
        End Get
        Set(ByVal Value As HourGroup)
            SetPropertyValue("HourGroup", fHourGroup, Value)
        End Set
    End Property

    Public Property Polygon As Polygon
        Get
            Return fPolygon
        End Get
        Set(ByVal Value As Polygon)
            SetPropertyValue("Polygon", fPolygon, Value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub

End Class
