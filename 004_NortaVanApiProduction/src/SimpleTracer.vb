' Web API trace writer that creates a record for each trace call and lets the framework fill it
' through the supplied callback. It then writes the operator, operation and message, separated by
' semicolons, to System.Diagnostics.Trace under the record's category.
imports System.Diagnostics
imports System.Net.Http
imports System.Web.Http.Tracing

Public Class SimpleTracer 
	Implements ITraceWriter

	Public  Sub Trace(request As HttpRequestMessage, category As String, level As System.Web.Http.Tracing.TraceLevel, traceAction As Action(Of TraceRecord))  Implements ITraceWriter.Trace
	Dim rec As New TraceRecord(request, category, level)
	' The callback must run before writing, because it is what sets the record's message fields.
	traceAction.Invoke(rec)
	WriteTrace(rec)
	End Sub

	Protected Sub WriteTrace(rec As TraceRecord)
	Dim message As String = $"{rec.Operator};{rec.Operation};{rec.Message}"
	System.Diagnostics.Trace.WriteLine(message, rec.Category)
	End Sub

End Class
