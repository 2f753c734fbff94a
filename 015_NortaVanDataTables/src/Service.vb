' Defines a serializable record for a service and a constructor that fills it from a DevExpress
' XPO persistent object. The constructor uses reflection to walk every public property of the
' runtime type and reads the same-named member from the source. Properties whose type lies in the
' NortaVan.Data.Tables namespace get the source's OID value instead.
Imports DevExpress.Xpo
Imports System.Reflection

''' <summary>
''' Because the class is a data contract, DataContractSerializer writes only the members tagged
''' DataMember below.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.Runtime.Serialization.DataContract()>
Public Class Service
    Inherits Auxiliary

#Region "Properties"

    <System.Runtime.Serialization.DataMember()>
    Public Property Shortcut As String

    <System.Runtime.Serialization.DataMember()>
    Public Property FreeOfCharge As Boolean

    <System.Runtime.Serialization.DataMember()>
    Public Property Replaces As String

    <System.Runtime.Serialization.DataMember()>
    Public Property RequiresQuantity As Boolean

    <System.Runtime.Serialization.DataMember()>
    Public Property ShowInLine As Boolean

    <System.Runtime.Serialization.DataMember()>
    Public Property TaxScale As Core.General.TaxScales

    ''' <summary>
    ''' Relative and Item are System.Guid. That full name fails the NortaVan.Data.Tables prefix
    ''' test, so the copy constructor fills them by name, not from OID.
    ''' </summary>
    <System.Runtime.Serialization.DataMember()>
    Public Property Relative As Guid

    <System.Runtime.Serialization.DataMember()>
    Public Property PlcCode As Short

    <System.Runtime.Serialization.DataMember()>
    Public Property ShowInBeakMenu As Boolean

    <System.Runtime.Serialization.DataMember()>
    Public Property CategoryTypes As String

    <System.Runtime.Serialization.DataMember()>
    Public Property ServiceType As Core.General.ServiceTypes

    <System.Runtime.Serialization.DataMember()>
    Public Property RequiresCategory As Boolean

    <System.Runtime.Serialization.DataMember()>
    Public Property UpdatePriority As Core.General.UpdatePriority

    <System.Runtime.Serialization.DataMember()>
    Public Property CalcOrderDiscount As Boolean

    <System.Runtime.Serialization.DataMember()>
    Public Property exGacc_s_Code As String

    <System.Runtime.Serialization.DataMember()>
    Public Property exGacc_s_Description As String

    <System.Runtime.Serialization.DataMember()>
    Public Property exGacc_vat_Code As String

    <System.Runtime.Serialization.DataMember()>
    Public Property exGacc_vat_Description As String

    <System.Runtime.Serialization.DataMember()>
    Public Property incomeClassification As Core.General.MyData.incomeClassification

    <System.Runtime.Serialization.DataMember()>
    Public Property incomeClassificationCode As Core.General.MyData.incomeClassificationCodes

    <System.Runtime.Serialization.DataMember()>
    Public Property incomeClassificationCode1 As Core.General.MyData.incomeClassificationCodes

    <System.Runtime.Serialization.DataMember()>
    Public Property AllowedUnits As String

    <System.Runtime.Serialization.DataMember()> _
    Public Property Item As Guid

    <System.Runtime.Serialization.DataMember()>
    Public Property Upload As Boolean


#End Region

#Region "Functions"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' An exception raised for any one property is caught and ignored, so that property keeps its
    ''' default and the loop moves on. A null o passes the cast, then fails inside the Try for every
    ''' property, which yields an instance with all defaults.
    ''' </summary>
    Public Sub New(o As Object)
        Dim isTrue As Boolean = True
        Dim objType As System.Type = Me.GetType()
        Dim source As XPCustomObject = CType(o, XPCustomObject)
        ' Me.GetType() is the runtime type, so properties declared on Auxiliary and on any
        ' subclass are visited too.
        For Each prop As PropertyInfo In objType.GetProperties()
            Try
                Dim target As PropertyInfo = objType.GetProperty(prop.Name)
                Dim isTableType As Boolean = prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                If Not isTableType Then
                    target.SetValue(Me, source.GetMemberValue(prop.Name))
                ElseIf isTableType = isTrue Then
                    target.SetValue(Me, source.GetMemberValue("OID"))
                End If
            Catch ex As Exception
            End Try
        Next
        source = Nothing
    End Sub

#End Region

End Class
