' Holds a company's settings as a WCF data contract and can fill itself from an XPO persistent
' object. The copying constructor reflects over the public instance properties and reads each
' value by name from the source through GetMemberValue. Each property is set inside its own Try,
' so one failed copy does not stop the others. Example: City is a System.Guid, so it receives the
' source member named "City".
Imports DevExpress.Xpo
Imports System.Runtime.Serialization
Imports System.Drawing
Imports NortaVan.Core.General

''' <summary>
''' DataContractSerializer serializes only the members marked DataMember, so a new property must
''' carry that attribute to cross the wire.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    <DataContract()> _
    Public Class Company
    Inherits Auxiliary

    <DataMember()> _
        Public Property Title As String

    <DataMember()> _
    Public Property City As System.Guid

    <DataMember()> _
        Public Property Address As String

    <DataMember()> _
    Public Property AreaCode As String

    <DataMember()> _
    Public Property Lat As String

    <DataMember()> _
    Public Property Lon As String

    <DataMember()> _
    Public Property FoundAs As String

    <DataMember()> _
    Public Property Profession As System.Guid

    <DataMember()> _
    Public Property Vat As String

    <DataMember()> _
    Public Property TaxOffice As System.Guid

    <DataMember()> _
        Public Property Phone As String

    <DataMember()> _
        Public Property Fax As String

    <DataMember()> _
        Public Property ProductionApiUri As String

    <DataMember()> _
        Public Property WebSite As String

    <DataMember()> _
        Public Property MainMail As String

    <DataMember()> _
        Public Property GIS_osrm As String

    <DataMember()> _
        Public Property GIS_Google_Api_Key_Geocoding As String

    <DataMember()> _
        Public Property GIS_Google_Api_Key As String

    <DataMember()> _
        Public Property GIS_Bing_Api_Key As String

    <DataMember()> _
        Public Property GIS_TileServerPath As String

    <DataMember()> _
        Public Property PLC_RoundDimensions As Short

    <DataMember()> _
        Public Property App_BackupPath As String

    <DataMember()> _
        Public Property App_SynchPath As String

    <DataMember()> _
        Public Property App_MobileDataPath As String

    <DataMember()> _
        Public Property App_PhotoPath As String

    <DataMember()> _
        Public Property UM_ImportCategories As Boolean

    <DataMember()> _
        Public Property AdvanceType As AdvanceType

    <DataMember()> _
        Public Property DefaultMonth As Short

    <DataMember()> _
        Public Property DaysBack As Short

    <DataMember()> _
        Public Property GCR As String

    <DataMember()> _
        Public Property exGaccApp As ExtAccApp

    <DataMember()> _
        Public Property exGacc_rca_Code As String

    <DataMember()> _
        Public Property exGacc_wca_Code As String

    <DataMember()> _
        Public Property exGacc_ca_UseName As Boolean

    <DataMember()> _
        Public Property aade_user_id As String

    <DataMember()> _
    Public Property ocp_apim_subscription_key As String

    <DataMember()> _
        Public Property SmsSender As String

    <DataMember()> _
        Public Property ViberSender As String

    <DataMember()> _
        Public Property MyDataSkipNull As Boolean

    <DataMember()> _
        Public Property DiscountOnSums As Boolean

    <DataMember()> _
        Public Property IsKeepingDefault As Boolean

        <DataMember()> _
    Public Property Page_Pricelist As String

        <DataMember()> _
    Public Property Page_Terms As String

    <DataMember()> _
        Public Property SpareCollaborator As System.Guid

    <DataMember()> _
        Public Property SafekeepingSeparate As Boolean

        <DataMember()> _
    Public Property SendDate As Date

        <DataMember()> _
        Public Property ThermalLogo As Image

        <DataMember()> _
        Public Property UM_ImportServices As Boolean

    <DataMember()> _
        Public Property SendRetailDocs As MyData.SendRetailDocs

    <DataMember()> _
        Public Property RepresentativeName As String

    <DataMember()> _
        Public Property RepresentativeSurname As String

    <DataMember()> _
        Public Property RepresentativeVatNumber As String

    <DataMember()> _
        Public Property PLC_Schema As String

    <DataMember()> _
        Public Property GIS_Server As Servers

    <DataMember()> _
        Public Property MyDataDebug As Boolean

    <DataMember()> _
        Public Property aade_password As String

    ''' <summary>
    ''' Leaves every property at its type default.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The implicit conversion of o to XPCustomObject happens outside any Try, so a non-XPO
    ''' argument makes this constructor throw. A Nothing argument passes the conversion, but then
    ''' every GetMemberValue call throws and is caught, leaving all properties at their defaults.
    ''' </summary>
    Public Sub New(ByVal o As Object)

        Dim [True] As Boolean = True
        Dim type1 As Type = Me.GetType()
        Dim oCustom As XPCustomObject = o

        ' GetProperties returns public instance properties, inherited ones included, so members
        ' from Auxiliary are copied the same way.
        For Each [property] As Reflection.PropertyInfo In type1.GetProperties()
            Try
                Dim prop2 As Reflection.PropertyInfo = type1.GetProperty([property].Name)
                Dim ass2 As Reflection.Assembly = type1.Assembly
                ' A property whose type lives in NortaVan.Data.Tables receives the source object's
                ' OID, not a member of the same name.
                Select Case [property].PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case False
                        prop2.SetValue(Me, oCustom.GetMemberValue([property].Name))
                    ' Comparing against a Boolean variable lets Select Case pick this branch when
                    ' the full type name matches the prefix.
                    Case [True]
                        prop2.SetValue(Me, oCustom.GetMemberValue("OID"))
                End Select
            Catch ex As Exception
                Dim AA As Exception = ex
            End Try
        Next

        oCustom = Nothing
    End Sub

End Class
