Imports System.Text.Json.Serialization
Imports NortaVan.Utils.MyData.Parochos.Schema.Invoice

Namespace Parochos.Schema.Requests
''' <summary>
''' The SendRequest class is a data structure used to import the Invoice into the destination(is140) MyData system.
''' </summary>
Public Class SendRequest

    ''' <summary>
	''' externalSystemId (string)
    ''' </summary>
    ''' <remarks>
    ''' The externalSystemId is a unique parameter otherwise termed as ‘Invoice Reference number’. 
    ''' It is what the system references the invoice as and what information is displayed regardless of a MARK being present or not.
    ''' </remarks>
    Public Property externalSystemId As String

	''' <summary>
	''' source: The source object contains the used schema (version), the invoice file that will be imported into is140 system
	''' </summary>
	Public Property source As InvoiceWrapper

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public attachments As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public content As String

    ''' <summary>
    ''' WhenWritingDefault on a String omits only Nothing; an empty identifier is still written.
    ''' </summary>
    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public Property identifier As String

    ''' <summary>
    ''' Int16 holds at most 32767; 0 is omitted and so reads the same as unset.
    ''' </summary>
    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public Property transmissionType As Int16 'only for send ,not for import xml

End Class
End Namespace
