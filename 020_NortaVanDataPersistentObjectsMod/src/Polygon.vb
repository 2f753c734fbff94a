' Holds a named shape in the Polygons table, with the outline kept as unlimited text in Shape. The
' same Polygon is used in two ways: RoutePlanDetail refers to it directly, while RoutePlan lists
' polygons by OID inside its Polygons text.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Polygons")>
<oTableCategorie(TableCategorie.Construct)>
Public Class Polygon
    Inherits Auxiliary

#Region "Declarations"

    Private fShape As String
    Private fRemarks As String

#End Region 'Declarations

#Region "Properties"

    ''' <summary>
    ''' Unlimited size keeps long shape text from being cut at XPO's default string length.
    ''' </summary>
    <SizeAttribute(SizeAttribute.Unlimited)>
    <oColumnRole(FieldRole.LocationPolygon)>
    Public Property Shape As String
        Get
            Return fShape
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Shape", fShape, Value)
        End Set
    End Property

    <SizeAttribute(SizeAttribute.Unlimited)>
    <oColumnRole(FieldRole.NonEditableMemo)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Remarks", fRemarks, Value)
        End Set
    End Property

#End Region 'Properties

#Region "Constructor"

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

#End Region 'Constructor

End Class 'Polygon
