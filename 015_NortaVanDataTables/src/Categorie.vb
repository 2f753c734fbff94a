' Describes one category as a data-contract record, extending Auxiliary. It holds height, width
' and quantity limits, two short codes, several flags, allowed qualities, sizes and services kept
' as strings, enum-typed settings and a collaborator Guid. The constructor taking an object fills
' the public properties, inherited ones included, by reflection from a DevExpress XPO object,
' using the same per-property rule as Carpet.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<DataContract()> _
Public Class Categorie
    Inherits Auxiliary

    <DataMember()> _
    Public Property MAX_HEIGTH As Decimal

    <DataMember()> _
    Public Property MIN_HEIGTH As Decimal

    <DataMember()> _
    Public Property MIN_WIDTH As Decimal

    <DataMember()> _
    Public Property MAX_WIDTH As Decimal

    <DataMember()> _
    Public Property MIN_QNT As Decimal

    <DataMember()> _
    Public Property PLC_CODE As Short

    <DataMember()> _
    Public Property ALTERNATIVES As String

    <DataMember()> _
    Public Property AllwaysUrgent As Boolean

    <DataMember()> _
    Public Property CategoryType As CategoryTypes

    <DataMember()> _
    Public Property DefaultServices As String

    <DataMember()> _
    Public Property Collaborator As Guid


    <DataMember()> _
   Public Property UpdatePriority As UpdatePriority


    <DataMember()> _
    Public Property AllowedServices As String


    <DataMember()> _
    Public Property PreInvoiced As Boolean

    <DataMember()> _
    Public Property AllowedQualities As String

    <DataMember()> _
    Public Property AllowedSizes As String

    <DataMember()> _
    Public Property PricePerSize As Boolean

    <DataMember()> _
    Public Property ShowInPopup As Boolean

    <DataMember()> _
    Public Property PendingIssues As Boolean

    <DataMember()> _
    Public Property MainServiceUnit As Units

    <DataMember()> _
    Public Property Upload As Boolean


    <DataMember()> _
    Public Property ReadyOn As ReadyFlags


    <DataMember()> _
    Public Property CalcOrderDiscount As Boolean

    <DataMember()> _
    Public Property PLC_CODE_2 As Short

    Public Sub New()
    End Sub
    ''' <summary>
    ''' The conversion to XPCustomObject happens outside the Try, so an argument of another type
    ''' throws from here. A Nothing argument leaves every property at its default, because each read
    ''' fails inside the Try.
    ''' </summary>
    Public Sub New(ByVal o As Object)


        Dim standardType As Boolean = True
        Dim thisType As Type = Me.GetType

        Dim objXPO As DevExpress.Xpo.XPCustomObject = o
        Dim props As System.Reflection.PropertyInfo() = thisType.GetProperties

        For Each Col In props
            ' Errors are ignored per property: one member that fails to read or set leaves only
            ' that property at its default.
            Try
                Dim Dest As System.Reflection.PropertyInfo = thisType.GetProperty(Col.Name)
                Dim asm = thisType.Assembly


                ' Example: MAX_WIDTH is System.Decimal and Collaborator is System.Guid, so neither
                ' starts with the prefix. Both therefore copy the source member of their own name.
                ' A property whose type's full name does start with NortaVan.Data.Tables gets the
                ' source's OID instead.
                Select Case Col.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case False
                        Dest.SetValue(Me, objXPO.GetMemberValue(Col.Name))
                    ' standardType is always True, so this is the branch taken when the prefix
                    ' matches.
                    Case standardType
                        Dest.SetValue(Me, objXPO.GetMemberValue("OID"))
                End Select
            Catch ex As Exception

            End Try

        Next
        objXPO = Nothing

    End Sub

End Class
