' Records one logged HTTP exchange as a request string and a message, with its own OID, Counter
' and Created and Updated fields because it inherits no base type.
Imports System.Runtime.Serialization

Namespace Tables

        <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
        <DataContract>
        Public Class HttpLog

            <DataMember>
            Public Property Request As String
            <DataMember>
            Public Property Message As String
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
