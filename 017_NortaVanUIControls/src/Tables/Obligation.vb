' Data contract for a scheduled entry: subject, description, start and finish dates, an all-day
' flag, recurrence and reminder held as strings, and an integer label.
Imports System.Runtime.Serialization

Namespace Tables
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class Obligation
    Inherits GuidBase

    <DataMember>
    Public Property Subject As String

    <DataMember>
    Public Property Description As String

    <DataMember>
    Public Property Start As Date

    <DataMember>
    Public Property Finish As Date

    <DataMember>
    Public Property AllDay As Boolean

    <DataMember>
    Public Property Recurrence As String

    <DataMember>
    Public Property Reminder As String

    <DataMember>
    Public Property Label As Integer

End Class
End Namespace
