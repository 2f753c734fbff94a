' Persists a PLC device in the "PLCs" table, derived from Device. It holds network addressing, a
' printer, a label folder and file extension, settings for delimited text, and an aggregated
' collection of PLC_Field items. Every property uses one pattern: the getter returns a private
' field, and the setter passes that field by reference to SetPropertyValue with the property's
' name. That call assigns the value and raises the change the Session needs to save it.
Imports DevExpress.Xpo
Imports DevExpress.XtraMap
Imports NortaVan.Core.General
''' <summary> PLC </summary>
<Persistent("PLCs")> Public Class PLC
    Inherits Device

#Region "Network"
    Private fChannel As Short
    ''' <summary>
    ''' ColumnDbDefaultValue writes the SQL default "0" into the column definition when XPO creates
    ''' or updates the schema. It does not set the field, so a PLC made in code starts at the Short
    ''' default 0 and saves that value explicitly.
    ''' </summary>
    <ColumnDbDefaultValue("0")>
    Public Property Channel As Short
        Get
            Return fChannel
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("Channel", fChannel, value)
        End Set
    End Property

    Private fStation As Short
    <ColumnDbDefaultValue("0")>
    Public Property Station As Short
        Get
            Return fStation
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("Station", fStation, value)
        End Set
    End Property

    Private fGroup As Short
    <ColumnDbDefaultValue("0")>
    Public Property [Group] As Short
        Get
            Return fGroup
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("Group", fGroup, value)
        End Set
    End Property

    Private fInterval As Short
    ''' <summary>
    ''' The database default is 500, but a PLC created in code still starts with fInterval = 0,
    ''' because AfterConstruction assigns nothing. Set Interval explicitly to give a new object 500.
    ''' </summary>
    <ColumnDbDefaultValue("500")>
    Public Property [Interval] As Short
        Get
            Return fInterval
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("Interval", fInterval, value)
        End Set
    End Property

    Private fManufacturer As PlcManufacturer
    ''' <summary>
    ''' This enum has no default attribute and is stored as an integer. A new object holds the
    ''' PlcManufacturer member numbered 0.
    ''' </summary>
    Public Property Manufacturer As PlcManufacturer
        Get
            Return fManufacturer
        End Get
        Set(value As PlcManufacturer)
            SetPropertyValue(Of PlcManufacturer)("Manufacturer", fManufacturer, value)
        End Set
    End Property

    Private fPrinter As String
    <oColumnRole(FieldRole.ComputerLabel)>
    Public Property Printer As String
        Get
            Return fPrinter
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Printer", fPrinter, value)
        End Set
    End Property

    Private fLabel As String
    ''' <summary>
    ''' The label path is an unlimited-size column, so long folder paths are kept whole.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.FolderPath)>
    Public Property [Label] As String
        Get
            Return fLabel
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Label", fLabel, value)
        End Set
    End Property

    Private fFileExtension As String
    <oColumnRole(FieldRole.Name)>
    Public Property FileExtension As String
        Get
            Return fFileExtension
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("FileExtension", fFileExtension, value)
        End Set
    End Property

    Private fDelimiter As FieldDelimiter
    ''' <summary>
    ''' The delimiter is an enum stored as an integer, with default 0. This class does no parsing
    ''' itself: the delimiter, quote and skip-first-line settings are only stored here.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property Delimiter As FieldDelimiter
        Get
            Return fDelimiter
        End Get
        Set(value As FieldDelimiter)
            SetPropertyValue(Of FieldDelimiter)("Delimiter", fDelimiter, value)
        End Set
    End Property

    Private fHasFieldsEnclosedInQuotes As Boolean
    <ColumnDefaultValue(False)>
    Public Property HasFieldsEnclosedInQuotes As Boolean
        Get
            Return fHasFieldsEnclosedInQuotes
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("HasFieldsEnclosedInQuotes", fHasFieldsEnclosedInQuotes, value)
        End Set
    End Property

    Private fSkipFirstLine As Boolean
    <ColumnDefaultValue(False)>
    Public Property SkipFirstLine As Boolean
        Get
            Return fSkipFirstLine
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SkipFirstLine", fSkipFirstLine, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Aggregated ties the PLC_Field items to this PLC, so deleting the PLC deletes them.
    ''' "PLC_Fields" must match the property name, and the association name must match the one on
    ''' the item's reference back to PLC.
    ''' </summary>
    <oColumnRole(FieldRole.Guid)>
    <Association("PLC_FieldReferencesPLC"), Aggregated()>
    Public ReadOnly Property PLC_Fields() As XPCollection(Of PLC_Field)
        Get
            Return GetCollection(Of PLC_Field)("PLC_Fields")
        End Get
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' This runs only for PLCs created in code, not for ones loaded from the database, and it adds
    ''' nothing to the base logic.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
