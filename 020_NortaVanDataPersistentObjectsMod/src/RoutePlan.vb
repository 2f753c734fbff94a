' Describes a plan with start and finish dates, drawing settings and a set of RoutePlanDetail
' rows, in the RoutePlans table. Polygons holds Polygon references as text keyed by OID, while
' each detail pairs a day of the week and an hour group with one Polygon. Deleting a plan deletes
' its details, because the collection is aggregated.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("RoutePlans")>
<oTableCategorie(TableCategorie.Construct)>
Public Class RoutePlan
    Inherits Auxiliary

#Region "Declarations"

    Private fPermanent As Boolean
    Private fStart As Date
    Private fFinish As Date
    Private fPolygons As String
    Private fTransparency As Short
    Private fStrokeWidth As Short
    Private fShowCaptions As Boolean

#End Region 'Declarations

#Region "Properties"

    Public Property Permanent As Boolean
        Get
            Return fPermanent
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("Permanent", fPermanent, Value)
        End Set
    End Property

    Public Property Start As Date
        Get
            Return fStart
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("Start", fStart, Value)
        End Set
    End Property

    Public Property Finish As Date
        Get
            Return fFinish
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("Finish", fFinish, Value)
        End Set
    End Property

    ''' <summary>
    ''' The role names the Polygon type with its OID and DESCRIPTION members, and unlimited size
    ''' lets the list of references grow without being cut.
    ''' </summary>
    <SizeAttribute(SizeAttribute.Unlimited)>
    <oColumnRole(FieldRole.MemoAux, "NortaVan.Data.PersistentObjects.Model.Polygon", "OID", "DESCRIPTION", False)>
    Public Property Polygons As String
        Get
            Return fPolygons
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Polygons", fPolygons, Value)
        End Set
    End Property

    ''' <summary>
    ''' The spin role gives the editor a range of 0 to 255 in steps of 10, and the column defaults
    ''' to 70. The setter itself accepts any Int16, and a plan made in code starts at 0.
    ''' </summary>
    <ColumnDefaultValue(70)>
    <oColumnRole(FieldRole.SpinEdit, 0, 255, 10S)>
    Public Property Transparency As Int16
        Get
            Return fTransparency
        End Get
        Set(ByVal Value As Int16)
            SetPropertyValue("Transparency", fTransparency, Value)
        End Set
    End Property

    ''' <summary>
    ''' Uses the same pattern with a range of 0 to 10 in steps of 1 and a column default of 1. A
    ''' plan built in code has StrokeWidth 0 and ShowCaptions False until they are set, because
    ''' column defaults do not reach new objects.
    ''' </summary>
    <ColumnDefaultValue(1)>
    <oColumnRole(FieldRole.SpinEdit, 0, 10, 1S)>
    Public Property StrokeWidth As Int16
        Get
            Return fStrokeWidth
        End Get
        Set(ByVal Value As Int16)
            SetPropertyValue("StrokeWidth", fStrokeWidth, Value)
        End Set
    End Property

    <ColumnDefaultValue(True)>
    Public Property ShowCaptions As Boolean
        Get
            Return fShowCaptions
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("ShowCaptions", fShowCaptions, Value)
        End Set
    End Property

    ''' <summary>
    ''' Loaded on first access. Each detail's RoutePlan reference is the other end of this
    ''' association, so setting that reference adds the detail here.
    ''' </summary>
    <Association("RoutePlanDetailReferencesRoutePlan"), Aggregated>
    Public ReadOnly Property RoutePlanDetails As XPCollection(Of RoutePlanDetail)
        Get
            Return GetCollection(Of RoutePlanDetail)("RoutePlanDetails")
        End Get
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

End Class
