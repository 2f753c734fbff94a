' Pairs a request string with its result string and carries its own OID, Counter and Created and
' Updated fields; it matches HttpRequest without the caller, method and status fields.
Imports System.Runtime.Serialization

Namespace Tables

        <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
        <DataContract>
        Public Class HttpResult

            <DataMember>
            Public Property Request As String
            <DataMember>
            Public Property Result As String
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
