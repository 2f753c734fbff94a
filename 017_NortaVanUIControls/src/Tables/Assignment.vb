' Defines two data contracts. Assignment extends GuidBase and records who it came from and goes
' to, its priority, type, due date, customer and remarks. AssignmentType extends Auxiliary, and
' Assignment.Type refers to it.
Imports NortaVan.Core.General
Imports System.Runtime.Serialization

Namespace Tables
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract>
Public Class Assignment
    Inherits GuidBase
    
    <DataMember>
    Public Property AssignedFrom As String
    <DataMember>
    Public Property AssignTo As String

    <DataMember>
    Public Property Priority As Priorities
    <DataMember>
    Public Property Type As AssignmentType
    <DataMember>
    Public Property DoDate As DateTime
    <DataMember>
    Public Property Customer As Customer
    <DataMember>
    Public Property Remarks As String

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract>
Public Class AssignmentType
    Inherits Auxiliary    
    ''' <summary>
    ''' This property has the type of its own class, so one AssignmentType can point at another and
    ''' form a chain.
    ''' </summary>
    <DataMember>
    Public Property Type As AssignmentType
End Class

End Namespace
