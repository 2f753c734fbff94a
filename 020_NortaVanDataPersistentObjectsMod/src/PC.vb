' Persists the settings of one PC device in a "PCs" table of its own, which XPO's OwnTable mapping
' joins by key to the table of the Device base class. Every setting follows one pattern: a private
' field, a getter that returns it, and a setter that passes the field by reference to
' SetPropertyValue with the property's name. SetPropertyValue assigns the value and raises the
' change the Session needs before it saves the object. Column attributes supply defaults and role
' metadata, and no setter checks a range. The class also references one POS and owns an aggregated
' collection of PcRoll objects.
Imports DevExpress.Xpo
Imports DevExpress.XtraMap
Imports NortaVan.Core.General
''' <summary>
''' The Persistent name fixes the table as "PCs" whatever the class is called, so renaming the class
''' keeps the existing table. The property names, by contrast, become column names.
''' </summary>
<Persistent("PCs"), MapInheritance(MapInheritanceType.OwnTable)> Public Class PC
    Inherits Device

#Region "User Interface"
    ''' <summary>
    ''' Write this field only through the setter. Assigning it directly skips SetPropertyValue, so
    ''' no change is raised and a UnitOfWork would not register the object as modified.
    ''' </summary>
    Private fUI_FontName As String
    ''' <summary>
    ''' The font default is a string constant carried by the attribute. The role tags the value for
    ''' code that reads role metadata, and the property itself accepts any string, including
    ''' Nothing.
    ''' </summary>
    <ColumnDefaultValue("Segoe UI Semilight"), oColumnRole(FieldRole.FontName)>
    Public Property UI_FontName() As String
        Get
            Return fUI_FontName
        End Get
        Set(value As String)
            ' SetPropertyValue compares the old and new values, writes value into fUI_FontName
            ' through its ByRef parameter and raises the change under "UI_FontName". The literal
            ' must match the property name exactly, so renaming the property means editing this
            ' string as well.
            SetPropertyValue(Of String)("UI_FontName", fUI_FontName, value)
        End Set
    End Property

    Private fUI_FontSize As Short
    ''' <summary>
    ''' The Numeric role carries the numbers 7, 28 and 1 next to the default 10. The setter enforces
    ''' none of them, so any Short, negative ones included, is stored as given.
    ''' </summary>
    <ColumnDefaultValue(10), oColumnRole(FieldRole.Numeric, 7, 28, 1)>
    Public Property UI_FontSize() As Short
        Get
            Return fUI_FontSize
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("UI_FontSize", fUI_FontSize, value)
        End Set
    End Property

    Private fUI_FlyoutOpacity As Short
    ''' <summary>
    ''' The default 95 lies between the role's 40 and 100. As with every Short setting here, the
    ''' value is stored unclamped.
    ''' </summary>
    <ColumnDefaultValue(95), oColumnRole(FieldRole.Numeric, 40, 100, 5)>
    Public Property UI_FlyoutOpacity() As Short
        Get
            Return fUI_FlyoutOpacity
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("UI_FlyoutOpacity", fUI_FlyoutOpacity, value)
        End Set
    End Property

    Private fUI_SearchDelay As Short
    ''' <summary>
    ''' The default 0 equals the role's lower number, and nothing rejects a negative value at this
    ''' level.
    ''' </summary>
    <ColumnDefaultValue(0), oColumnRole(FieldRole.Numeric, 0, 5, 1)>
    Public Property UI_SearchDelay() As Short
        Get
            Return fUI_SearchDelay
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("UI_SearchDelay", fUI_SearchDelay, value)
        End Set
    End Property

    Private fUI_SearchMinLength As Short
    ''' <summary>
    ''' The default 2 sits between the role's 1 and 5, and the setter does not check it.
    ''' </summary>
    <ColumnDefaultValue(2), oColumnRole(FieldRole.Numeric, 1, 5, 1)>
    Public Property UI_SearchMinLength As Short
        Get
            Return fUI_SearchMinLength
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("UI_SearchMinLength", fUI_SearchMinLength, value)
        End Set
    End Property

    Private fUI_InPlaceEditing As Boolean
    ''' <summary>
    ''' This Boolean setting has a default but no role. Its default False is also the field's
    ''' initial value in VB, so a new object starts False either way.
    ''' </summary>
    <ColumnDefaultValue(False)>
    Public Property UI_InPlaceEditing As Boolean
        Get
            Return fUI_InPlaceEditing
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UI_InPlaceEditing", fUI_InPlaceEditing, value)
        End Set
    End Property

    Private fUI_ChangeDelay As Short
    ''' <summary>
    ''' Unlike its Short neighbours, this setting has a default but no Numeric role, so no range
    ''' metadata accompanies it.
    ''' </summary>
    <ColumnDefaultValue(1)>
    Public Property UI_ChangeDelay As Short
        Get
            Return fUI_ChangeDelay
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("UI_ChangeDelay", fUI_ChangeDelay, value)
        End Set
    End Property

    Private fUI_TileSize As Short
    ''' <summary>
    ''' Worked example with the role's numbers: 160 = 110 + 10 × 5, so the default 160 falls on a
    ''' multiple of 5 counted up from 110 and below 220.
    ''' </summary>
    <ColumnDefaultValue(160), oColumnRole(FieldRole.Numeric, 110, 220, 5)>
    Public Property UI_TileSize() As Short
        Get
            Return fUI_TileSize
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("UI_TileSize", fUI_TileSize, value)
        End Set
    End Property

    Private fUI_DayTileSchema As DayTileSchema
    ''' <summary>
    ''' XPO stores an enum as its underlying integer, so the default 0 means whichever DayTileSchema
    ''' member has value 0. Renumbering that enum changes what existing rows mean.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property UI_DayTileSchema As DayTileSchema
        Get
            Return fUI_DayTileSchema
        End Get
        Set(value As DayTileSchema)
            SetPropertyValue(Of DayTileSchema)("UI_DayTileSchema", fUI_DayTileSchema, value)
        End Set
    End Property

#End Region

#Region "Geographical Information System"
    ''' <summary>
    ''' The GIS settings in this region are independent fields: no getter or setter here reads
    ''' another property, so each can be changed without touching the rest.
    ''' </summary>
    Private fGIS_ShowTrucks As Boolean
    <ColumnDefaultValue(False)>
    Public Property GIS_ShowTrucks As Boolean
        Get
            Return fGIS_ShowTrucks
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GIS_ShowTrucks", fGIS_ShowTrucks, value)
        End Set
    End Property

    Private fGIS_ShowCrossTab As Boolean
    <ColumnDefaultValue(True)>
    Public Property GIS_ShowCrossTab As Boolean
        Get
            Return fGIS_ShowCrossTab
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GIS_ShowCrossTab", fGIS_ShowCrossTab, value)
        End Set
    End Property

    Private fGIS_Transparency As Short
    ''' <summary>
    ''' The role spans 0 to 255 and the default is 0. Any Short outside that span is still stored as
    ''' given.
    ''' </summary>
    <ColumnDefaultValue(0), oColumnRole(FieldRole.Numeric, 0, 255, 10)>
    Public Property GIS_Transparency As Short
        Get
            Return fGIS_Transparency
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("GIS_Transparency", fGIS_Transparency, value)
        End Set
    End Property

    Private fGIS_ZoomLevel As Short
    ''' <summary>
    ''' The default 16 lies within the role's 1 to 25. GIS_MinZoomLevel further down carries the
    ''' same numbers, but nothing in this class orders the two values.
    ''' </summary>
    <ColumnDefaultValue(16), oColumnRole(FieldRole.Numeric, 1, 25, 1)>
    Public Property GIS_ZoomLevel As Short
        Get
            Return fGIS_ZoomLevel
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("GIS_ZoomLevel", fGIS_ZoomLevel, value)
        End Set
    End Property

    ''' <summary>
    ''' Keep this name exactly as written. The name is the column name and the SetPropertyValue
    ''' literal, so changing its spelling creates a new column and leaves the stored value behind.
    ''' </summary>
    Private fGIS_UseClusteters As Boolean
    <ColumnDefaultValue(False)>
    Public Property GIS_UseClusteters As Boolean
        Get
            Return fGIS_UseClusteters
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GIS_UseClusteters", fGIS_UseClusteters, value)
        End Set
    End Property

    Private fGIS_ZoomToSelection As Boolean
    <ColumnDefaultValue(True)>
    Public Property GIS_ZoomToSelection As Boolean
        Get
            Return fGIS_ZoomToSelection
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GIS_ZoomToSelection", fGIS_ZoomToSelection, value)
        End Set
    End Property

    ''' <summary>
    ''' This is an enum stored as an integer, with default 0. Its meaning follows the numbering of
    ''' RenderMode.
    ''' </summary>
    Private fGIS_RenderMode As RenderMode
    <ColumnDefaultValue(0)>
    Public Property GIS_RenderMode As RenderMode
        Get
            Return fGIS_RenderMode
        End Get
        Set(value As RenderMode)
            SetPropertyValue(Of RenderMode)("GIS_RenderMode", fGIS_RenderMode, value)
        End Set
    End Property

    Private fGIS_ShowPlans As Boolean
    <ColumnDefaultValue(False)>
    Public Property GIS_ShowPlans As Boolean
        Get
            Return fGIS_ShowPlans
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GIS_ShowPlans", fGIS_ShowPlans, value)
        End Set
    End Property

    Private fGIS_ShowNavPanel As Boolean
    <ColumnDefaultValue(False)>
    Public Property GIS_ShowNavPanel As Boolean
        Get
            Return fGIS_ShowNavPanel
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GIS_ShowNavPanel", fGIS_ShowNavPanel, value)
        End Set
    End Property

    Private fGIS_ShowRoutes As Boolean
    <ColumnDefaultValue(False)>
    Public Property GIS_ShowRoutes As Boolean
        Get
            Return fGIS_ShowRoutes
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GIS_ShowRoutes", fGIS_ShowRoutes, value)
        End Set
    End Property

    Private fGIS_ShowRegions As Boolean
    <ColumnDefaultValue(False)>
    Public Property GIS_ShowRegions As Boolean
        Get
            Return fGIS_ShowRegions
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GIS_ShowRegions", fGIS_ShowRegions, value)
        End Set
    End Property

    Private fGIS_StepInPixels As Short
    <ColumnDefaultValue(80), oColumnRole(FieldRole.Numeric, 100, 400, 20)>
    Public Property GIS_StepInPixels As Short
        Get
            Return fGIS_StepInPixels
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("GIS_StepInPixels", fGIS_StepInPixels, value)
        End Set
    End Property

    Private fGIS_TilesPath As String
    ''' <summary>
    ''' SizeAttribute.Unlimited maps the column to the provider's large-text type instead of XPO's
    ''' default string length of 100, so long folder paths are kept whole. There is no default, so a
    ''' new object holds Nothing.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.FolderPath)>
    Public Property GIS_TilesPath As String
        Get
            Return fGIS_TilesPath
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("GIS_TilesPath", fGIS_TilesPath, value)
        End Set
    End Property

    Private fGIS_ShowSearch As Boolean
    <ColumnDefaultValue(False)>
    Public Property GIS_ShowSearch As Boolean
        Get
            Return fGIS_ShowSearch
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GIS_ShowSearch", fGIS_ShowSearch, value)
        End Set
    End Property

    Private fGIS_Provider As MapProvider
    ''' <summary>
    ''' This enum is stored as its integer value. The default 0 selects whichever MapProvider member
    ''' is numbered 0.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property GIS_Provider As MapProvider
        Get
            Return fGIS_Provider
        End Get
        Set(value As MapProvider)
            SetPropertyValue(Of MapProvider)("GIS_Provider", fGIS_Provider, value)
        End Set
    End Property

    Private fGIS_Kind As OpenStreetMapKind
    ''' <summary>
    ''' OpenStreetMapKind is the reason DevExpress.XtraMap is imported. The value is stored as an
    ''' integer, with default 0.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property GIS_Kind As OpenStreetMapKind
        Get
            Return fGIS_Kind
        End Get
        Set(value As OpenStreetMapKind)
            SetPropertyValue(Of OpenStreetMapKind)("GIS_Kind", fGIS_Kind, value)
        End Set
    End Property

    Private fGIS_PaddingFactor As Decimal
    ''' <summary>
    ''' 0.15R is a Double literal. Attribute arguments cannot be Decimal constants in VB, so the
    ''' default for this Decimal column has to travel as a Double.
    ''' </summary>
    <ColumnDefaultValue(0.15R)>
    Public Property GIS_PaddingFactor As Decimal
        Get
            Return fGIS_PaddingFactor
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("GIS_PaddingFactor", fGIS_PaddingFactor, value)
        End Set
    End Property

    Private fGIS_MapFile As String
    ''' <summary>
    ''' Unlimited size lets a long file path fit, and no default is given, so a new object holds
    ''' Nothing.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.FilePath)>
    Public Property GIS_MapFile As String
        Get
            Return fGIS_MapFile
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("GIS_MapFile", fGIS_MapFile, value)
        End Set
    End Property

    Private fGIS_UserAgent As String
    ''' <summary>
    ''' This string has a default but no Size attribute, so its column uses XPO's default string
    ''' length and longer values must fit it.
    ''' </summary>
    <ColumnDefaultValue("NortaVan")>
    Public Property GIS_UserAgent As String
        Get
            Return fGIS_UserAgent
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("GIS_UserAgent", fGIS_UserAgent, value)
        End Set
    End Property

    Private fGIS_PopupOnHover As Boolean
    <ColumnDefaultValue(True)>
    Public Property GIS_PopupOnHover As Boolean
        Get
            Return fGIS_PopupOnHover
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GIS_PopupOnHover", fGIS_PopupOnHover, value)
        End Set
    End Property

    Private fGIS_Ram As Short
    ''' <summary>
    ''' The default 128 lies between the role's 56 and 512. The value is stored as a Short, so the
    ''' setter takes anything up to 32767.
    ''' </summary>
    <ColumnDefaultValue(128), oColumnRole(FieldRole.Numeric, 56, 512, 1)>
    Public Property GIS_Ram As Short
        Get
            Return fGIS_Ram
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("GIS_Ram", fGIS_Ram, value)
        End Set
    End Property

#End Region

#Region "User Input"

    Private fDB_StatsFrom As Short
    <ColumnDefaultValue(2015)>
    Public Property DB_StatsFrom As Short
        Get
            Return fDB_StatsFrom
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("DB_StatsFrom", fDB_StatsFrom, value)
        End Set
    End Property


    ''' <summary>
    ''' The role allows 0 to 365 here, while APPS_After's role allows 1 to 30. The two values are
    ''' independent and are not checked against each other.
    ''' </summary>
    Private fAPPS_Before As Short
    ''' <summary>
    ''' How many days before Today will be visible on the Flyout menu on the Printer Close buttoms
    ''' </summary>
    <ColumnDefaultValue(0), oColumnRole(FieldRole.Numeric, 0, 365, 1)> _
    Public Property APPS_Before As Short
        Get
            Return fAPPS_Before
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("APPS_Before", fAPPS_Before, value)
        End Set
    End Property

    Private fAPPS_After As Short
    ''' <summary>
    ''' How many days after Today will be visible on the Flyout menu on the Printer Close buttoms
    ''' </summary>
    <ColumnDefaultValue(15), oColumnRole(FieldRole.Numeric, 1, 30, 1)> _
    Public Property APPS_After As Short
        Get
            Return fAPPS_After
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("APPS_After", fAPPS_After, value)
        End Set
    End Property

    ''' <summary>
    ''' The default 5 equals the role's upper number, and the lower number is 0.
    ''' </summary>
    Private fAPPS_ViewPinsFor As Short
    ''' <summary>
    ''' How many Colors will be displayed on the Flyout menu on the Printer Close buttoms
    ''' </summary>
    <ColumnDefaultValue(5), oColumnRole(FieldRole.Numeric, 0, 5, 1)> _
    Public Property APPS_ViewPinsFor As Short
        Get
            Return fAPPS_ViewPinsFor
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("APPS_ViewPinsFor", fAPPS_ViewPinsFor, value)
        End Set
    End Property

    ''' <summary>
    ''' This value is stored separately from APPS_AutoRefresh below, and nothing in this class links
    ''' the two.
    ''' </summary>
    Private fAPPS_RefreshTime As Short
    ''' <summary>
    ''' After how many seconds the system refresh the content od the application
    ''' </summary>
    <ColumnDefaultValue(0), oColumnRole(FieldRole.Numeric, 0, 300, 5)> _
    Public Property APPS_RefreshTime As Short
        Get
            Return fAPPS_RefreshTime
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("APPS_RefreshTime", fAPPS_RefreshTime, value)
        End Set
    End Property

    Private fAPPS_AutoRefresh As Boolean
    ''' <summary>
    ''' Should de application call itself periodically for refreshing the data?
    ''' </summary>
    <ColumnDefaultValue(False)> _
    Public Property APPS_AutoRefresh As Boolean
        Get
            Return fAPPS_AutoRefresh
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("APPS_AutoRefresh", fAPPS_AutoRefresh, value)
        End Set
    End Property

    ''' <summary>
    ''' This Boolean has no column attributes, so a new object starts False. It is stored separately
    ''' from the POS reference, and setting one does not change the other.
    ''' </summary>
    Private fUseAsPOS As Boolean
    ''' <summary>
    ''' Is this computer a POS?
    ''' </summary>
    Public Property UseAsPOS As Boolean
        Get
            Return fUseAsPOS
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UseAsPOS", fUseAsPOS, value)
        End Set
    End Property

    Private fGIS_OpenServer As String
    ''' <summary>
    ''' This GIS-prefixed setting sits in the "User Input" region. #Region only groups source lines
    ''' and has no effect on the table layout.
    ''' </summary>
    <ColumnDefaultValue("openstreetmap.org")>
    Public Property GIS_OpenServer As String
        Get
            Return fGIS_OpenServer
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("GIS_OpenServer", fGIS_OpenServer, value)
        End Set
    End Property

    ''' <summary>
    ''' The default 10 lies between the role's 5 and 15.
    ''' </summary>
    Private fRecentItemsCount As Short
    ''' <summary>
    ''' Número de objetos a mostrar en la lista de objetos recientes (Orders, Invoices, Routes, Trucks, Vehicles...)
    ''' </summary>
    <ColumnDefaultValue(10), oColumnRole(FieldRole.Numeric, 5, 15, 1)> _
    Public Property RecentItemsCount As Short
        Get
            Return fRecentItemsCount
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("RecentItemsCount", fRecentItemsCount, value)
        End Set
    End Property

    ''' <summary>
    ''' The default 5 equals the role's lower number, and the upper number is 10.
    ''' </summary>
    Private fPiecesCount As Short
    ''' <summary>
    ''' ¿Con cuantas piezas creo el carpet automático?
    ''' </summary>
    <ColumnDefaultValue(5), oColumnRole(FieldRole.Numeric, 5, 10, 1)> _
    Public Property PiecesCount As Short
        Get
            Return fPiecesCount
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("PiecesCount", fPiecesCount, value)
        End Set
    End Property

    ''' <summary>
    ''' The default 0 equals the role's lower number, and the upper number is 30.
    ''' </summary>
    Private fDaysCount As Short
    ''' <summary>
    ''' ¿Cuantos días dejo pasar?
    ''' </summary>
    <ColumnDefaultValue(0), oColumnRole(FieldRole.Numeric, 0, 30, 1)> _
    Public Property DaysCount As Short
        Get
            Return fDaysCount
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("DaysCount", fDaysCount, value)
        End Set
    End Property

    Private fSendOnExit As Boolean
    ''' <summary>
    ''' This Boolean has no attributes at all, so it starts False and carries no role metadata.
    ''' </summary>
    Public Property SendOnExit As Boolean
        Get
            Return fSendOnExit
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SendOnExit", fSendOnExit, value)
        End Set
    End Property

    ''' <summary>
    ''' The allowed views are kept as one string column with a comma-separated default. This class
    ''' neither splits nor validates the entries, and the role passes the CallCenterView type
    ''' alongside.
    ''' </summary>
    Private fUI_AllowedViews As String
    ''' <summary>
    ''' Se usan them tags para determinar las vistas que pueden salir en el panel de navegación
    ''' </summary>
    <ColumnDefaultValue("00, 01"), oColumnRole(FieldRole.Text, GetType(CallCenterView))>
    Public Property UI_AllowedViews() As String
        Get
            Return fUI_AllowedViews
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("UI_AllowedViews", fUI_AllowedViews, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the only setting declared Integer, so its literal default has the same type as the
    ''' property.
    ''' </summary>
    Private fGIS_Truck_Interval As Integer
    ''' <summary>
    ''' En qué intervalo de tiempo se actualizan los camiones en pantalla
    ''' </summary>
    <ColumnDefaultValue(CInt(15)), oColumnRole(FieldRole.Numeric, 1, 60, 1)> _
    Public Property GIS_Truck_Interval As Integer
        Get
            Return fGIS_Truck_Interval
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("GIS_Truck_Interval", fGIS_Truck_Interval, value)
        End Set
    End Property

    Private fGIS_ScrollArea As String
    ''' <summary>
    ''' This string has no attributes, so its column has XPO's default length and a new object holds
    ''' Nothing.
    ''' </summary>
    Public Property GIS_ScrollArea As String
        Get
            Return fGIS_ScrollArea
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("GIS_ScrollArea", fGIS_ScrollArea, value)
        End Set
    End Property

    Private fGIS_MinZoomLevel As Short
    ''' <summary>
    ''' This setting has a role but no default attribute, so a new object starts with the field
    ''' value 0.
    ''' </summary>
    <oColumnRole(FieldRole.Numeric, 1, 25, 1)>
    Public Property GIS_MinZoomLevel As Short
        Get
            Return fGIS_MinZoomLevel
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("GIS_MinZoomLevel", fGIS_MinZoomLevel, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' XPO stores the referenced POS's key in this table. NoForeignKey tells XPO not to create a
    ''' database constraint, so the database does not check that the key matches an existing POS
    ''' row.
    ''' </summary>
    Private fPOS As POS
    <NoForeignKey()> _
    Public Property POS As POS
        Get
            Return fPOS
        End Get
        Set(value As POS)
            SetPropertyValue(Of POS)("POS", fPOS, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the PcRoll items part of this PC, so deleting the PC deletes them too.
    ''' GetCollection creates the collection lazily under the name "PcRolls", which must match the
    ''' property name. The association name must match the attribute on PcRoll's reference back to
    ''' PC.
    ''' </summary>
    <oColumnRole(FieldRole.Guid)>
    <Association("PcRollReferencesPC"), Aggregated()>
    Public ReadOnly Property PcRolls() As XPCollection(Of PcRoll)
        Get
            Return GetCollection(Of PcRoll)("PcRolls")
        End Get
    End Property

    ''' <summary>
    ''' XPO creates and loads instances through this Session constructor, so every PC belongs to a
    ''' session.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPO calls AfterConstruction only for objects newly created in code, not for ones loaded from
    ''' the database, so initial values for new PCs belong here. This override adds nothing to the
    ''' base logic.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
