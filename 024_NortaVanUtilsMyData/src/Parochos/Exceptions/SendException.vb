' Holds a send failure's severity, code, message and category. The four-argument constructor sets
' them together, and the read-only properties expose them afterwards.
Namespace Parochos.Exceptions
    Public Class SendException
        Inherits Exception

        Private _errorSeverity As Integer
        Private _errorCode As String
        Private _errorMessage As String
        Private _errorCategory As String

        ''' <summary>
        ''' This form leaves every field at its default: severity 0 and the three strings Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(errorSeverity As Integer, errorCode As String, errorMessage As String, errorCategory As String)
            ' The message also goes to the base class, so Exception.Message matches ErrorMessage.
            MyBase.New(errorMessage)
            _errorSeverity = errorSeverity
            _errorCode = errorCode
            _errorMessage = errorMessage
            _errorCategory = errorCategory
        End Sub

        Public ReadOnly Property ErrorSeverity As Integer
            Get
                Return _errorSeverity
            End Get
        End Property

        Public ReadOnly Property ErrorCode As String
            Get
                Return _errorCode
            End Get
        End Property

        Public ReadOnly Property ErrorMessage As String
            Get
                Return _errorMessage
            End Get
        End Property

        Public ReadOnly Property ErrorCategory As String
            Get
                Return _errorCategory
            End Get
        End Property

    End Class

End Namespace
