' A serializable saved-query record that adds the query text, its database format, the target and
' table it runs against, remarks and a default pivot layout to the members inherited from
' Auxiliary.
#Region " Imports "

Imports System.Runtime.Serialization
Imports NortaVan.Core.General

#End Region

Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated, DataContract>
    Public Class Query : Inherits Auxiliary

#Region " Properties "

        <DataMember()> Public Property Format As dbFormat
        <DataMember()> Public Property QueryTarget As QueryTarget
        <DataMember()> Public Property Table As String
        <DataMember()> Public Property QueryTxt As String
        <DataMember()> Public Property Remarks As String

        <DataMember()> Public Property DefaultPivotLayout As PivotLayout

#End Region

    End Class

End Namespace
