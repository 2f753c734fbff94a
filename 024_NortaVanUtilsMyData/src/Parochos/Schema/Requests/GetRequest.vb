Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Requests

''' <summary>
''' The GetRequest class is a data structure used to store the input parameters required to retrieve information from the externalSystemId by the processId
''' </summary>
Public Class GetRequest

    ''' <summary>
    ''' processId (Guid) Required
    ''' </summary>
    ''' <remarks>
    ''' The processId is the unique identifier for the leading entity's process. 
    ''' The invoice is filtered for a specific processId which is returned from the Get Service.
    ''' </remarks>
    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public Property processId As Guid

    ''' <summary>
    ''' externalSystemId (string) Required - CODE_ΣΦ
    ''' </summary>
    ''' <remarks>
    ''' The externalSystemId is a unique parameter otherwise termed as ‘Invoice Reference number’ for IMPORTING purposes into the MyData system. 
    ''' It is what the system references the invoice as and what information is displayed regardless of a MARK being present or not.
    ''' </remarks>
    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public Property externalSystemId As String

End Class

End Namespace
