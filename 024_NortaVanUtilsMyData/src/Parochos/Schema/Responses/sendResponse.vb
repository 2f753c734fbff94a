Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Responses
''' <summary>
''' The SendResponse class is a data structure used to store the main response therefore phaos responses, that will be sent back by the system to the calling party.
''' </summary>
Public Class sendResponse

    ''' <summary>
    '''  externalSystemId (string)
    ''' </summary>
    ''' <remarks>
    ''' The externalSystemId is a unique parameter otherwise termed as ‘Invoice Reference number’. 
    ''' It is what the system references the invoice as and what information is displayed regardless of a MARK being present or not.
    ''' </remarks>
    Public Property externalSystemId As String

    ''' <summary>
    '''  processId (Guid)
    ''' </summary>
    ''' <remarks>
    ''' The processId is the unique identifier for the leading entity's process. It is used when fetching the invoice results.
    ''' </remarks>
    Public Property processId As Guid
    ''' <summary>
    ''' Omitted while Nothing. GetResponse inherits every member of this class, so adding, renaming
    ''' or re-attributing a member here changes the shape of both the send reply and the get reply.
    ''' </summary>
    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public Property signing As signing

    ''' <summary>
    '''  timeStamp (Datetime)
    ''' </summary>
    ''' <remarks>
    ''' The timestamp of the operation is the invoice process time. The initial time is starting when the agent is executing the 
    ''' Send Invoice request. It will be remained as same in the result of the invoice process. If the invoice approval response will 
    ''' be the basic type of 2(rejected), a new process timestamp will be initiated.
    ''' </remarks>
    Public Property timeStamp As DateTime

    ''' <summary>
    '''  status (int32) – Nullable 
    ''' </summary>
    ''' <remarks>
    ''' The process status of the invoice that corresponds to five basic categories. The status field reflects the status of the 
    ''' invoice being processed in the destination(is140) MyData system.
    ''' 0: Completed – 1: Failed - 2: Warning - 3: Review – 4: Mark – 5: Gathering
    ''' of the invoice, zero (0) and one (1), signifies that the process is complete. If the status is 0, which means there was no error 
    ''' or warning resulting from the processing status of 1 regards to the specific invoice. 
    ''' Moreover, two (2) represents a complete process with warnings, meaning there were issues with data filters or types entered by the user for the invoice. 
    ''' The status of 3 corresponds to an unfinished process requiring additional processing. Status 4 denotes invoices where a mark has already been assigned by MyData. 
    ''' Lastly, status 5 indicates that the gathering of the invoice is still in progress..
    ''' </remarks>
    Public Property status As Nullable(Of Integer)

    ''' <summary>
    ''' WhenWritingDefault on a Nullable(Of Integer) compares with Nothing, not zero: a null
    ''' severity is left out, but a severity of 0 is still written as 0. The status and error
    ''' strings around it carry no ignore attribute and follow the serializer options for nulls.
    ''' </summary>
    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public Property errorSeverity As Nullable(Of Integer)

    ''' <summary>
    '''  errorCode (string)
    ''' </summary>
    ''' <remarks>
    ''' The errorCode corresponds to the internal error code of the system and will be a unique alphanumerical value.
    ''' </remarks>
    Public Property errorCode As String

    ''' <summary>
    '''  errorMessage (string)
    ''' </summary>
    ''' <remarks>
    ''' The errorMessage will contain a descriptive outline of the root cause of failure.
    ''' </remarks>
    Public Property errorMessage As String

    ''' <summary>
    '''  errorCategory (string)
    ''' </summary>
    ''' <remarks>
    ''' The errorCategory denotes the category of the error, indicating which module the error is associated with.
    ''' </remarks>
    Public Property errorCategory As String

End Class

End Namespace
