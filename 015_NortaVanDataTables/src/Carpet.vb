' Describes one carpet as a data-contract record: Guid references to its category, quality, color,
' size and shelf, plus measurements, a photo, dates, flags, an agreed value, a discount and
' remarks. The parameterless constructor leaves every property at its default. The constructor
' taking an object fills the record by reflection from a DevExpress XPO object, one public
' property at a time, reading the source member that the rule below picks.
Imports System.Drawing
Imports System.Runtime.Serialization
Imports NortaVan.Core.General
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<DataContract()> _
Public Class Carpet
    Inherits IntBase

    <DataMember()> _
    Public Property Categorie As Guid
    <DataMember()> _
    Public Property Quality As Guid
    <DataMember()> _
    Public Property Color As Guid
    <DataMember()> _
    Public Property Colors As String
    <DataMember()> _
    Public Property Size As Guid
    <DataMember()> _
    Public Property Length As Decimal
    <DataMember()> _
    Public Property Width As Decimal
    <DataMember()> _
    Public Property Shelf As Guid
    <DataMember()> _
    Public Property Photo As Image
    <DataMember()> _
    Public Property Finalized As Boolean
    <DataMember()> _
    Public Property Remark1 As String
    <DataMember()> _
    Public Property Remark2 As String

    <DataMember()> _
   Public Property UpdatedFrom As UpdatedFrom

    <DataMember()> _
    Public Property Packed As Date
    <DataMember()> _
    Public Property Placed As Date
    <DataMember()> _
    Public Property PlcRemarks As String

    <DataMember()> _
    Public Property Imported As DateTime

    <DataMember()> _
    Public Property Exported As DateTime

    <DataMember()> _
    Public Property SafeKeeping As Boolean

    <DataMember()> _
    Public Property AgreedValue As Decimal

    <DataMember()> _
    Public Property Urgent As Boolean

    <DataMember()> _
    Public Property FinalDiscount As Decimal

    <DataMember()> _
    Public Property UltraRemarks As String



    Public Sub New()
    End Sub
    ''' <summary>
    ''' The argument is converted to XPCustomObject before the loop and outside the Try, so an
    ''' object of any other type makes this constructor throw. A Nothing argument gets through, but
    ''' every GetMemberValue call then fails inside the Try, so all properties keep their defaults.
    ''' </summary>
    Public Sub New(ByVal o As Object)


        Dim standardType As Boolean = True
        Dim thisType As Type = Me.GetType

        Dim objXPO As DevExpress.Xpo.XPCustomObject = o
        ' GetProperties returns all public properties, inherited ones from IntBase included, so
        ' the base class's members are filled by the same loop.
        Dim props As System.Reflection.PropertyInfo() = thisType.GetProperties



        For Each Col In props
            ' Any exception raised while reading or setting one property is swallowed, so that
            ' property keeps its default and the loop goes on to the next one.
            Try
                Dim Dest As System.Reflection.PropertyInfo = thisType.GetProperty(Col.Name)
                Dim asm = thisType.Assembly


                ' Properties whose type is in NortaVan.Data.Tables take the source's "OID"
                ' member. All others take the member with the same name.
                Select Case Col.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case False
                        ' Example: Length is System.Decimal, a name without the prefix, so it gets
                        ' the source's Length value. Color is System.Guid, so it is also copied by
                        ' name, not from OID.
                        Dest.SetValue(Me, objXPO.GetMemberValue(Col.Name))
                    ' standardType is always True, so this branch is the case where the prefix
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
