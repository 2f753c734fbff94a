' Defines Issue, a data contract record inheriting GuidBase that ties a customer to a dated,
' titled task with progress, deadline, priority and a closed flag, plus IssueType, which adds no
' members to those it gets from Auxiliary.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Namespace Tables

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class Issue
        Inherits GuidBase

#Region "Public Properties"
        <DataMember>
        Public Property Customer As Customer

        <DataMember>
        Public Property Day As DateTime

        <DataMember>
        Public Property Title As String

        <DataMember>
        Public Property Description As String

        <DataMember>
        Public Property Remarks As String

        ''' <summary>
        ''' As a UShort, Percentage accepts any value from 0 to 65535, and this class sets no upper
        ''' bound of 100.
        ''' </summary>
        <DataMember>
        Public Property Percentage As UShort

        <DataMember>
        Public Property Deadline As DateTime

        <DataMember>
        Public Property Closed As Boolean

        <DataMember>
        Public Property Priority As Priorities

#End Region
    End Class

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class IssueType
        Inherits Auxiliary

#Region "Public Properties"

#End Region
    End Class
End Namespace
