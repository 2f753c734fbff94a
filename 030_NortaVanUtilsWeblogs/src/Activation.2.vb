' Declares the data and event-argument types for SOAP web-service calls in the Activation
' namespace, and a SOAP client for the Support service with one ErrorLog operation. Act is a plain
' XML-serializable record that a call can return in an array. Each CompletedEventArgs class
' receives the object array decoded from one asynchronous call, and its Result property reads
' element 0 only after checking for an error or cancellation. In Support, a call goes through
' Invoke or InvokeAsync, and asynchronous completion flows through a cached callback into the
' ErrorLogCompleted event. Support also keeps UseDefaultCredentials in step with whether Url
' points at a localhost port of 1024 or above.
Namespace Activation
    ''' <summary>
    ''' Serializable record with an index, a Guid key, an email and two dates, mapped to the
    ''' service's XML namespace. The properties read and write their backing fields directly, with
    ''' no validation.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class Act
        Private idxField As Integer

        Private keyField As System.Guid

        Private emailField As String

        ''' <summary>
        ''' Unset Date fields keep the default Date value, because neither the constructor nor the
        ''' setters assign one.
        ''' </summary>
        Private activatedField As Date

        Private validUntilField As Date

        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor to create instances while
        ''' deserializing.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property idx() As Integer
            Get
                Return Me.idxField
            End Get
            Set(value As Integer)
                Me.idxField = value
            End Set
        End Property

        Public Property Key() As System.Guid
            Get
                Return Me.keyField
            End Get
            Set(value As System.Guid)
                Me.keyField = value
            End Set
        End Property

        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set(value As String)
                Me.emailField = value
            End Set
        End Property

        Public Property Activated() As Date
            Get
                Return Me.activatedField
            End Get
            Set(value As Date)
                Me.activatedField = value
            End Set
        End Property

        Public Property validUntil() As Date
            Get
                Return Me.validUntilField
            End Get
            Set(value As Date)
                Me.validUntilField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Completion handlers get the proxy as sender and a typed argument object that carries the
    ''' decoded result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
    Public Delegate Sub UpdateSchemaCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSchemaCompletedEventArgs)

    ''' <summary>
    ''' Wraps the Boolean result of a completed asynchronous UpdateSchema call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> _
 <System.Diagnostics.DebuggerStepThroughAttribute()> _
 <System.ComponentModel.DesignerCategoryAttribute("code")> _
 Public Class UpdateSchemaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the decoded return values of the call. Only element 0 is read, because the
        ''' operation returns a single value.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly builds these arguments; the base class stores the
        ''' error, the cancelled flag and the user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                ' If the call failed, this throws a TargetInvocationException wrapping the error;
                ' if it was cancelled, it throws InvalidOperationException. Reading Result
                ' therefore never hands back a partial value.
                Me.RaiseExceptionIfNecessary()
                ' If element 0 is Nothing, CType turns it into False, so a missing value cannot be
                ' told apart from a real False here.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
    Public Delegate Sub RegisterCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> _
 <System.Diagnostics.DebuggerStepThroughAttribute()> _
 <System.ComponentModel.DesignerCategoryAttribute("code")> _
 Public Class RegisterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Unlike the other argument classes, this returns element 0 untyped, and the caller must
        ''' cast it.
        ''' </summary>
        Public ReadOnly Property Result() As Object
            Get
                Me.RaiseExceptionIfNecessary()
                Return Me.results(0)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
    Public Delegate Sub ActivateAccountCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateAccountCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> _
 <System.Diagnostics.DebuggerStepThroughAttribute()> _
 <System.ComponentModel.DesignerCategoryAttribute("code")> _
 Public Class ActivateAccountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Same pattern as the other Boolean results: the error check comes first, then element 0
        ''' is cast.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
    Public Delegate Sub ActivateDeviceCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateDeviceCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> _
 <System.Diagnostics.DebuggerStepThroughAttribute()> _
 <System.ComponentModel.DesignerCategoryAttribute("code")> _
 Public Class ActivateDeviceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
    Public Delegate Sub ActivateAppCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateAppCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> _
 <System.Diagnostics.DebuggerStepThroughAttribute()> _
 <System.ComponentModel.DesignerCategoryAttribute("code")> _
 Public Class ActivateAppCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' CType to String leaves Nothing as Nothing, so callers must handle a null string.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
    Public Delegate Sub RegisterUserCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterUserCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> _
 <System.Diagnostics.DebuggerStepThroughAttribute()> _
 <System.ComponentModel.DesignerCategoryAttribute("code")> _
 Public Class RegisterUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
    Public Delegate Sub GetMyAccountIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetMyAccountIDCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> _
 <System.Diagnostics.DebuggerStepThroughAttribute()> _
 <System.ComponentModel.DesignerCategoryAttribute("code")> _
 Public Class GetMyAccountIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
    Public Delegate Sub GetMyDeviceIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetMyDeviceIDCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> _
 <System.Diagnostics.DebuggerStepThroughAttribute()> _
 <System.ComponentModel.DesignerCategoryAttribute("code")> _
 Public Class GetMyDeviceIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
    Public Delegate Sub ActivateAppsCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateAppsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> _
 <System.Diagnostics.DebuggerStepThroughAttribute()> _
 <System.ComponentModel.DesignerCategoryAttribute("code")> _
 Public Class ActivateAppsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the array as decoded; a null or empty array comes back unchanged.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
    Public Delegate Sub ActivationsCompletedEventHandler(ByVal sender As Object, ByVal e As ActivationsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> _
 <System.Diagnostics.DebuggerStepThroughAttribute()> _
 <System.ComponentModel.DesignerCategoryAttribute("code")> _
 Public Class ActivationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the Act records decoded from the response; each element is filled in by XML
        ''' deserialization through Act's parameterless constructor.
        ''' </summary>
        Public ReadOnly Property Result() As Act()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Act())
            End Get
        End Property
    End Class
End Namespace

Namespace Support
    ''' <summary>
    ''' SOAP client bound to SupportSoap. It adds credential bookkeeping on top of
    ''' SoapHttpClientProtocol: default credentials are turned on for localhost endpoints and turned
    ''' back off when Url moves away, unless a caller set them explicitly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="SupportSoap", [Namespace]:="http://tempuri.org/")> _
    Public Class Support
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Built once, on the first async call, and reused for later calls, so each call does not
        ''' create a new delegate.
        ''' </summary>
        Private ErrorLogOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once a caller or the constructor decides credentials should not follow Url changes.
        ''' The Url setter only changes credentials while this is False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Reads the endpoint from application settings and sets up the credential state from it.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' Assigning through Me.Url runs the shadowed setter, so the credential check applies
            ' to the initial address too.
            Me.Url = My.MySettings.Default.NortaVan_Utils_Weblogs_Support_Support
            ' For a local endpoint such as localhost:8080, default credentials are switched on
            ' automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                Me.UseDefaultCredentials = True
                ' The UseDefaultCredentials setter just set the flag to True, so this resets it to
                ' mark the choice as automatic and let a later Url change undo it.
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                ' For a non-local endpoint, the flag is locked, so later Url changes never touch
                ' the credentials.
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(value As String)
                ' Turns off credentials only when three things hold: the old address was local,
                ' they were enabled automatically, and the new address is not local. For example,
                ' moving from localhost:8080 to a remote host disables them. Writing MyBase
                ' directly keeps the flag False.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = True) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = False)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = False)) Then
                    MyBase.UseDefaultCredentials = False
                End If
                ' The address is stored after the check, because the check needs the old value
                ' still in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base property so that any caller assignment is recorded as explicit and then
        ''' wins over the automatic handling in the Url setter.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(value As Boolean)
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = True
            End Set
        End Property

        ''' <summary>
        ''' Raised once per ErrorLogAsync call when it completes, fails or is cancelled.
        ''' </summary>
        Public Event ErrorLogCompleted As ErrorLogCompletedEventHandler

        ''' <summary>
        ''' Document/literal, wrapped: the five arguments become child elements of one ErrorLog
        ''' request element, and the return value is read from the wrapped response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ErrorLog", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ErrorLog(ByVal Version As String, ByVal MachineID As String, ByVal Message As String, ByVal InnerException As String, ByVal StackTrace As String) As String
            ' Blocks until the response arrives. The array order must match the parameter names
            ' the service expects, and a SOAP fault surfaces as an exception thrown from here.
            Dim results() As Object = Me.Invoke("ErrorLog", New Object() {Version, MachineID, Message, InnerException, StackTrace})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub ErrorLogAsync(ByVal Version As String, ByVal MachineID As String, ByVal Message As String, ByVal InnerException As String, ByVal StackTrace As String)
            ' Starts the call with no user state. A call started this way cannot be targeted by
            ' CancelAsync with a specific token.
            Me.ErrorLogAsync(Version, MachineID, Message, InnerException, StackTrace, Nothing)
        End Sub

        Public Overloads Sub ErrorLogAsync(ByVal Version As String, ByVal MachineID As String, ByVal Message As String, ByVal InnerException As String, ByVal StackTrace As String, ByVal userState As Object)
            ' Lazy set-up of the shared completion callback; the check is not synchronized, but
            ' any thread that does assign it stores the same kind of delegate.
            If (Me.ErrorLogOperationCompleted Is Nothing) Then
                Me.ErrorLogOperationCompleted = AddressOf Me.OnErrorLogOperationCompleted
            End If
            ' Returns at once. The base class posts the completion to the synchronization context
            ' captured at the start, so handlers usually run on the caller's UI thread when there
            ' is one.
            Me.InvokeAsync("ErrorLog", New Object() {Version, MachineID, Message, InnerException, StackTrace}, Me.ErrorLogOperationCompleted, userState)
        End Sub

        Private Sub OnErrorLogOperationCompleted(ByVal arg As Object)
            ' ErrorLogCompletedEvent is the hidden backing field Visual Basic creates for the
            ' event. When no handler is attached, the results are discarded without building an
            ' argument object.
            If (Not (Me.ErrorLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes on the decoded results together with any error, the cancelled flag and
                ' the user state, so ErrorLogCompletedEventArgs.Result can rethrow the failure
                ' later.
                RaiseEvent ErrorLogCompleted(Me, New ErrorLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels the pending call that was started with the same userState object; the object
        ''' identifies which operation to stop.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Decides whether an address is a local development endpoint: localhost on port 1024 or
        ''' higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null or empty address counts as not local, so Uri parsing is never attempted on
            ' it.
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' Throws UriFormatException for a relative or malformed address. Because the
            ' constructor and the Url setter call this, a bad address fails there.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>
    Public Delegate Sub ErrorLogCompletedEventHandler(ByVal sender As Object, ByVal e As ErrorLogCompletedEventArgs)

    ''' <summary>
    ''' Wraps the String returned by an asynchronous ErrorLog call. It follows the same error-first
    ''' pattern as the Activation argument classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")> _
 <System.Diagnostics.DebuggerStepThroughAttribute()> _
 <System.ComponentModel.DesignerCategoryAttribute("code")> _
 Public Class ErrorLogCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, so handlers should check Error and
                ' Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

End Namespace
