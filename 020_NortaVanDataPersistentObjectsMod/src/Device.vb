' Defines the persisted Devices record, which extends Auxiliary with per-device settings: branch
' and document series, printer names, interface theme, report export and save paths, linked
' accounts, and coordinate text. Each writable property keeps a private backing field and writes
' through SetPropertyValue, so the session records the change. Location and Geocoded are computed
' from Lat and Lon by persistent-alias expressions. EvaluateAlias runs these on the loaded object,
' and the same expressions can also appear in query criteria.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports System.IO
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.BaseObjects.Language
Imports NortaVan.Core.General
Imports NortaVan.Core.My.Resources
Imports DevExpress.XtraPrinting

<oTableCategorie(TableCategorie.Device)> _
<Persistent("Devices")> _
Public Class Device
    Inherits Auxiliary

    Private fBranch As Branch
    Public Property Branch() As Branch
        Get
            Return fBranch
        End Get
        Set(ByVal value As NortaVan.Data.PersistentObjects.Model.Branch)
            SetPropertyValue("Branch", fBranch, value)
        End Set
    End Property

    Private fSerie As DocumentSerie
    ''' <summary>
    ''' No foreign key constraint is created for Serie, so the database does not reject a Serie
    ''' reference whose row is missing.
    ''' </summary>
    <NoForeignKey()>
    Public Property Serie() As DocumentSerie
        Get
            Return fSerie
        End Get
        Set(ByVal value As NortaVan.Data.PersistentObjects.Model.DocumentSerie)
            SetPropertyValue("Serie", fSerie, value)
        End Set
    End Property

    ''' <summary>
    ''' The three printer settings are free text, and nothing in this class checks them against
    ''' anything else.
    ''' </summary>
    Private fDocumentPrinter As String
    <oColumnRole(FieldRole.CategorizedFields)>
    Public Property DocumentPrinter() As String
        Get
            Return fDocumentPrinter
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DocumentPrinter", fDocumentPrinter, value)
        End Set
    End Property

    Private fReportPrinter As String
    <oColumnRole(FieldRole.CategorizedFields)>
    Public Property ReportPrinter() As String
        Get
            Return fReportPrinter
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ReportPrinter", fReportPrinter, value)
        End Set
    End Property

    Private fLabelPrinter As String
    <oColumnRole(FieldRole.CategorizedFields)>
    Public Property LabelPrinter() As String
        Get
            Return fLabelPrinter
        End Get
        Set(ByVal value As String)
            SetPropertyValue("LabelPrinter", fLabelPrinter, value)
        End Set
    End Property

    Private fMultiBranch As Boolean
    ''' <summary>
    ''' ColumnDefaultValue sets the column default in the generated schema. It does not assign
    ''' fMultiBranch, which starts False like any Boolean field.
    ''' </summary>
    <ColumnDefaultValue(False), oColumnRole(FieldRole.CategorizedField)>
    Public Property MultiBranch() As Boolean
        Get
            Return fMultiBranch
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("MultiBranch", fMultiBranch, value)
        End Set
    End Property

    Private fVoipAccount As VoipAccount
    Public Property VoipAccount() As VoipAccount
        Get
            Return fVoipAccount
        End Get
        Set(ByVal value As VoipAccount)
            SetPropertyValue("VoipAccount", fVoipAccount, value)
        End Set
    End Property

    Private fLat As String
    ''' <summary>
    ''' This default is text with a comma inside it. When Lat and Lon both hold their column
    ''' defaults, the Location alias yields "38,1288314,22,2381725".
    ''' </summary>
    <ColumnDefaultValue("38,1288314"), oColumnRole(FieldRole.Geo)>
    Public Property Lat() As String
        Get
            Return fLat
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Lat", fLat, value)
        End Set
    End Property

    Private fLon As String
    <ColumnDefaultValue("22,2381725"), oColumnRole(FieldRole.Geo)>
    Public Property Lon() As String
        Get
            Return fLon
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Lon", fLon, value)
        End Set
    End Property

    Private fFoundAs As String
    Public Property FoundAs() As String
        Get
            Return fFoundAs
        End Get
        Set(ByVal value As String)
            SetPropertyValue("FoundAs", fFoundAs, value)
        End Set
    End Property

    Private fUI_Theme As String
    ''' <summary>
    ''' The default applies only at the database column. A newly constructed object keeps Nothing
    ''' here until a value is assigned.
    ''' </summary>
    <ColumnDefaultValue("Metropolis Dark")>
    Public Property UI_Theme() As String
        Get
            Return fUI_Theme
        End Get
        Set(ByVal value As String)
            SetPropertyValue("UI_Theme", fUI_Theme, value)
        End Set
    End Property

    Private fRPT_ExportType As DevExpress.XtraPrinting.ExportFormat
    ''' <summary>
    ''' ColumnDefaultValue(0) makes the column default the ExportFormat member whose underlying
    ''' value is 0.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property RPT_ExportType() As DevExpress.XtraPrinting.ExportFormat
        Get
            Return fRPT_ExportType
        End Get
        Set(ByVal value As DevExpress.XtraPrinting.ExportFormat)
            SetPropertyValue("RPT_ExportType", fRPT_ExportType, value)
        End Set
    End Property

    Private fRPT_SaveDocsTo As String
    ''' <summary>
    ''' Size(-1) is the unlimited size, so the path column is not capped at the default string
    ''' length.
    ''' </summary>
    <Size(-1), oColumnRole(FieldRole.Path)>
    Public Property RPT_SaveDocsTo() As String
        Get
            Return fRPT_SaveDocsTo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("RPT_SaveDocsTo", fRPT_SaveDocsTo, value)
        End Set
    End Property

    Private fRPT_SaveToPath As String
    <Size(-1), oColumnRole(FieldRole.Path)>
    Public Property RPT_SaveToPath() As String
        Get
            Return fRPT_SaveToPath
        End Get
        Set(ByVal value As String)
            SetPropertyValue("RPT_SaveToPath", fRPT_SaveToPath, value)
        End Set
    End Property

    Private fUI_UseTouchControls As Boolean
    <ColumnDefaultValue(False)>
    Public Property UI_UseTouchControls() As Boolean
        Get
            Return fUI_UseTouchControls
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("UI_UseTouchControls", fUI_UseTouchControls, value)
        End Set
    End Property

    Private fEmailAccount As EmailAccount
    Public Property EmailAccount() As EmailAccount
        Get
            Return fEmailAccount
        End Get
        Set(ByVal value As EmailAccount)
            SetPropertyValue("EmailAccount", fEmailAccount, value)
        End Set
    End Property

    Private fPseudonym As String
    Public Property Pseudonym() As String
        Get
            Return fPseudonym
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Pseudonym", fPseudonym, value)
        End Set
    End Property

    Private fLayoutsPath As String
    <Size(-1), oColumnRole(FieldRole.Path)>
    Public Property LayoutsPath() As String
        Get
            Return fLayoutsPath
        End Get
        Set(ByVal value As String)
            SetPropertyValue("LayoutsPath", fLayoutsPath, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' AfterConstruction runs only for new objects, so none of the column defaults above reach a
    ''' freshly created Device in memory.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' Concat joins Lat and Lon with a single comma. EvaluateAlias computes the result from the
    ''' object's current field values each time the property is read.
    ''' </summary>
    <oColumnRole(FieldRole.Location), PersistentAlias("Concat([Lat], ',', [Lon])")>
    Public ReadOnly Property Location As String
        Get
            Return CStr(EvaluateAlias("Location"))
        End Get
    End Property

    ''' <summary>
    ''' Geocoded is False when Location is null or when the joined text is exactly '0,0'. For
    ''' example, Lat "0" with Lon "0" gives "0,0" and so False, while Lat "5" with Lon "0" gives
    ''' "5,0" and so True.
    ''' </summary>
    <PersistentAlias("[Location] Is Not Null And Concat([Lat], ',', [Lon]) <> '0,0'")>
    Public ReadOnly Property Geocoded As Boolean
        Get
            Return CBool(EvaluateAlias("Geocoded"))
        End Get
    End Property

End Class
