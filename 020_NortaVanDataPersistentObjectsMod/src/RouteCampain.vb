' Extends SmsCampain with a Route, a DoDate and a MessageTemplate, persisted under RouteCampains;
' a second constructor sets Route and DoDate when one is created.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model

<Persistent("RouteCampains")> Public Class RouteCampain
    Inherits SmsCampain

    Private fRoute As Route
    Private fDoDate As Date
    Private fTemplate As MessageTemplate

    <NoForeignKey> Public Property Route As Route
        Get
            Return fRoute
        End Get
        Set(value As Route)
            SetPropertyValue(Of Route)("Route", fRoute, value)
        End Set
    End Property
    Public Property DoDate As Date
        Get
            Return fDoDate
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DoDate", fDoDate, value)
        End Set
    End Property
    ''' <summary>
    ''' NoForeignKey leaves the Template key unchecked by the database, so the stored key need not
    ''' match an existing MessageTemplate.
    ''' </summary>
    <NoForeignKey, ColumnDbDefaultValue("00000000-0000-0000-0000-000000000000")> Public Property Template As MessageTemplate
        Get
            Return fTemplate
        End Get
        Set(value As MessageTemplate)
            SetPropertyValue(Of MessageTemplate)("Template", fTemplate, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Assigns through the properties rather than the fields, so XPO records Route and DoDate as
    ''' changes on the new object.
    ''' </summary>
    Public Sub New(session As Session, ByVal Route As Route, ByVal DoDate As Date)
        MyBase.New(session)
        Me.Route = Route
        Me.DoDate = DoDate
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
