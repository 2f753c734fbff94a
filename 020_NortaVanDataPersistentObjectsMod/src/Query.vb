' Stores a saved query in the Queries table: its format and target, a table name, the query text,
' serialized layout and report definitions with their thumbnails, remarks and a data source
' string. Byte arrays and long texts use unlimited columns. Both Image properties go through
' ImageValueConverter, which writes them as binary data and rebuilds them on load. Each property
' writes through SetPropertyValue so XPO tracks changes.
Imports System.Drawing
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General

<Persistent("Queries")> <oTableCategorie(TableCategorie.Queries)> Public Class Query
    Inherits Auxiliary

    Private fFormat As dbFormat
    Private fQueryTarget As QueryTarget
    Private fTable As String
    Private fQueryTxt As String
    Private fLayout As Byte()
    Private fReport As Byte()
    Private fRemarks As String
    Private fLayoutThumbnail As Image
    Private fReportThumbnail As Image
    Private fSqlDataSource As String

    Public Property Format As dbFormat
        Get
            Return fFormat
        End Get
        Set(value As dbFormat)
            SetPropertyValue(Of dbFormat)("Format", fFormat, value)
        End Set
    End Property
    Public Property QueryTarget As QueryTarget
        Get
            Return fQueryTarget
        End Get
        Set(value As QueryTarget)
            SetPropertyValue(Of QueryTarget)("QueryTarget", fQueryTarget, value)
        End Set
    End Property
    <oColumnRole(FieldRole.vTable)> Public Property Table As String
        Get
            Return fTable
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Table", fTable, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(-1) leaves QueryTxt unbounded, so long query text is not cut to the default string
    ''' length.
    ''' </summary>
    <Size(-1), oColumnRole(FieldRole.vCode)> Public Property QueryTxt As String
        Get
            Return fQueryTxt
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("QueryTxt", fQueryTxt, value)
        End Set
    End Property
    ''' <summary>
    ''' Layout and Report hold binary data in unlimited columns. Only replacing the array through
    ''' the setter is seen as a change, because altering bytes inside the existing array calls no
    ''' setter.
    ''' </summary>
    <MemberDesignTimeVisibility(True), Size(-1), oColumnRole(FieldRole.aLayout)> Public Property Layout As Byte()
        Get
            Return fLayout
        End Get
        Set(value As Byte())
            SetPropertyValue(Of Byte())("Layout", fLayout, value)
        End Set
    End Property
    <MemberDesignTimeVisibility(True), Size(-1), oColumnRole(FieldRole.aReport)> Public Property Report As Byte()
        Get
            Return fReport
        End Get
        Set(value As Byte())
            SetPropertyValue(Of Byte())("Report", fReport, value)
        End Set
    End Property
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Remarks", fRemarks, value)
        End Set
    End Property
    ''' <summary>
    ''' ImageValueConverter turns the Image into bytes for storage and back into an Image when the
    ''' row loads, which is why System.Drawing and DevExpress.Xpo.Metadata are imported.
    ''' </summary>
    <ValueConverter(GetType(ImageValueConverter)), MemberDesignTimeVisibility(True)> <oColumnRole(FieldRole.vImage)> Public Property LayoutThumbnail As Image
        Get
            Return fLayoutThumbnail
        End Get
        Set(value As Image)
            SetPropertyValue(Of Image)("LayoutThumbnail", fLayoutThumbnail, value)
        End Set
    End Property
    <ValueConverter(GetType(ImageValueConverter)), MemberDesignTimeVisibility(True)> <oColumnRole(FieldRole.vImage)> Public Property ReportThumbnail As Image
        Get
            Return fReportThumbnail
        End Get
        Set(value As Image)
            SetPropertyValue(Of Image)("ReportThumbnail", fReportThumbnail, value)
        End Set
    End Property
    ''' <summary>
    ''' SqlDataSource is an unlimited text column separate from QueryTxt; nothing in this class
    ''' keeps the two in step.
    ''' </summary>
    <Size(-1)> <oColumnRole(FieldRole.pQuery)> Public Property SqlDataSource As String
        Get
            Return fSqlDataSource
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SqlDataSource", fSqlDataSource, value)
        End Set
    End Property
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
