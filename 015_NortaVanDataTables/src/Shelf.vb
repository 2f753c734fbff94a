' Holds shelf data in a serializable form and copies it from an XPO persistent object by
' reflection, matching properties to source members by name. Properties inherited from Auxiliary
' are filled the same way, because the loop reflects over the runtime type.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.Reflection


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.Runtime.Serialization.DataContract()>
Public Class Shelf
    Inherits Auxiliary

#Region "Properties"

    ''' <summary>
    ''' Warehouse, Floor and Category are System.Guid values, outside the NortaVan.Data.Tables
    ''' prefix, so they are copied by name from the source.
    ''' </summary>
    <System.Runtime.Serialization.DataMember()>
    Public Property Warehouse As Guid

    <System.Runtime.Serialization.DataMember()>
    Public Property Floor As Guid

    <System.Runtime.Serialization.DataMember()>
    Public Property Temporary As Boolean


    <System.Runtime.Serialization.DataMember()>
    Public Property Category As Guid

    <System.Runtime.Serialization.DataMember()>
    Public Property Height As Decimal

    <System.Runtime.Serialization.DataMember()> _
    Public Property Width As Decimal

    <System.Runtime.Serialization.DataMember()> _
    Public Property Depth As Decimal

    <System.Runtime.Serialization.DataMember()>
    Public Property Level As UShort

    <System.Runtime.Serialization.DataMember()>
    Public Property Type As Core.General.ShelfType


#End Region

#Region "Functions"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' If assigning a source value throws, for example on a type mismatch, that property keeps its
    ''' default. The default is zero for Level, Height, Width and Depth.
    ''' </summary>
    Public Sub New(o As Object)
        Dim isTrue As Boolean = True
        Dim objType As System.Type = Me.GetType()
        Dim source As XPCustomObject = CType(o, XPCustomObject)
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
