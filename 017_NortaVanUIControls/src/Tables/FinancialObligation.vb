' Describes a monetary obligation as a calendar-style entry: an Amount and Subject placed on a
' Start to Finish span, with all-day, recurrence, reminder and label settings. Unlike the
' Auxiliary-derived tables, it declares its own identity and bookkeeping fields.
Imports System.Runtime.Serialization

Namespace Tables

        <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
        <DataContract>
        Public Class FinancialObligation

            <DataMember>
            Public Property Amount As Decimal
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
            ''' <summary>
            ''' OID, Counter, Created and Updated are declared here directly because the class has
            ''' no base type.
            ''' </summary>
            <DataMember>
            Public Property OID As Guid
            <DataMember>
            Public Property Counter As Long
            <DataMember>
            Public Property Created As Date
            <DataMember>
            Public Property Updated As Date

        End Class

End Namespace
