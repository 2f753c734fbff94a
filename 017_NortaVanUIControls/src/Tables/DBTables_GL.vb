' Defines two serializable data classes that carry company settings and a name-user pair; they
' hold data only and run no logic of their own. Only properties marked with DataMember take part
' in data contract serialization.
Imports System.Runtime.Serialization

Namespace Tables
''' <summary>
''' Company inherits Auxiliary and adds contact, tax, mapping, path, messaging and external
''' accounting settings. None of its members is marked IsRequired, so a member missing from incoming
''' data stays Nothing, zero or False after deserialization.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class Company : Inherits Auxiliary
    <DataMember()>
    Public Property Title As String
    <DataMember()>
    Public Property City As City
    <DataMember()>
    Public Property Address As String
    <DataMember()>
    Public Property AreaCode As String
    ''' <summary>
    ''' Lat and Lon are stored as text, so any numeric use needs parsing and may fail on malformed
    ''' values.
    ''' </summary>
    <DataMember()>
    Public Property Lat As String
    <DataMember()>
    Public Property Lon As String
    <DataMember()>
    Public Property FoundAs As String
    <DataMember()>
    Public Property Profession As Profession
    <DataMember()>
    Public Property Vat As String
    <DataMember()>
    Public Property TaxOffice As TaxOffice
    <DataMember()>
    Public Property Phone As String
    <DataMember()>
    Public Property Fax As String
    <DataMember()>
    Public Property ProductionApiUri As String
    <DataMember()>
    Public Property WebSite As String
    <DataMember()>
    Public Property MainMail As String
    <DataMember()>
    Public Property GIS_osrm As String
    <DataMember()>
    Public Property GIS_Google_Api_Key_Geocoding As String
    <DataMember()>
    Public Property GIS_Google_Api_Key As String
    <DataMember()>
    Public Property PLC_RoundDimensions As Short
    <DataMember()>
    Public Property App_BackupPath As String
    <DataMember()>
    Public Property App_SynchPath As String
    <DataMember()>
    Public Property UM_ImportCategories As Boolean
    <DataMember()>
    Public Property App_PhotoPath As String
    <DataMember()>
    Public Property GIS_TileServerPath As String
    <DataMember()>
    Public Property AdvanceType As NortaVan.Core.General.AdvanceType
    <DataMember()>
    Public Property DefaultMonth As Short
    <DataMember()>
    Public Property DaysBack As Short
    <DataMember()>
    Public Property App_MobileDataPath As String
    <DataMember()>
    Public Property GCR As String
    <DataMember()>
    Public Property exGaccApp As NortaVan.Core.General.ExtAccApp
    <DataMember()>
    Public Property exGacc_rca_Code As String
    <DataMember()>
    Public Property exGacc_wca_Code As String
    <DataMember()>
    Public Property exGacc_ca_UseName As Boolean
    <DataMember()>
    Public Property aade_user_id As String
    <DataMember()>
    Public Property ocp_apim_subscription_key As String
    <DataMember()>
    Public Property SmsSender As String
    <DataMember()>
    Public Property ViberSender As String
End Class
''' <summary>
''' Container pairs a Name with a User string and has no base class.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class Container
    <DataMember()>
    Public Property Name As String
    <DataMember()>
    Public Property User As String
End Class
End Namespace
