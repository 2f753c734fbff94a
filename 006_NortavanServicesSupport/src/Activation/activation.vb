' A SOAP client proxy for an activation web service exposes three remote operations, RegisterUser,
' Register and SendInfoMail, each as a blocking call and as an event-based asynchronous call.
' Blocking calls pass their arguments in declared order to the base protocol's Invoke and return
' the first element of the response array. Asynchronous calls create one callback delegate per
' operation on first use and hand it to InvokeAsync. That callback raises the matching Completed
' event with a typed args object. The endpoint comes from application settings, and the Url and
' UseDefaultCredentials properties share a flag deciding whether default credentials follow a
' change of address.
Option Strict On
Option Explicit On


Namespace Activation
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ActivationSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Activation
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One callback per operation is created on the first asynchronous call and then reused, so
        ''' repeated calls share a single delegate.
        ''' </summary>
        Private RegisterUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendInfoMailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' While False, the Url setter may turn default credentials off when the address leaves a
        ''' local endpoint; once True, only the constructor sets it back.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter below rather than the base one.
            Me.Url = Global.Nortavan.Services.Support.My.MySettings.Default.Nortavan_Services_Support_Activation_Activation
            ' A localhost address on port 1024 or above gets default credentials, marked as not
            ' explicit, so a later move to a remote Url turns them off again.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The shadowed setter on the previous line has just set the flag to True;
                ' resetting it here keeps the choice implicit.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting address counts as explicit, so later Url changes never
                ' touch credentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows rather than overrides, so the credential check runs only when the property is
        ''' set through a reference typed as this class.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Sets the base property directly so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, marks the choice explicit, after
                ' which Url changes leave credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event RegisterUserCompleted As RegisterUserCompletedEventHandler
        
        '''<remarks/>
        Public Event RegisterCompleted As RegisterCompletedEventHandler
        
        '''<remarks/>
        Public Event SendInfoMailCompleted As SendInfoMailCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterUser(ByVal AccountKey As String, ByVal eMail As String, ByVal Password As String, ByVal UserName As String, ByVal WebSite As String) As String
            ' Invoke blocks until the response arrives and throws on a SOAP fault; the argument
            ' array order must match the parameter order in the SOAP message.
            Dim results() As Object = Me.Invoke("RegisterUser", New Object() {AccountKey, eMail, Password, UserName, WebSite})
            ' The first element holds the service's return value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterUserAsync(ByVal AccountKey As String, ByVal eMail As String, ByVal Password As String, ByVal UserName As String, ByVal WebSite As String)
            ' Starts the same call with Nothing as the user state.
            Me.RegisterUserAsync(AccountKey, eMail, Password, UserName, WebSite, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterUserAsync(ByVal AccountKey As String, ByVal eMail As String, ByVal Password As String, ByVal UserName As String, ByVal WebSite As String, ByVal userState As Object)
            ' The callback is created only once per instance and shared by every later
            ' RegisterUser call.
            If (Me.RegisterUserOperationCompleted Is Nothing) Then
                Me.RegisterUserOperationCompleted = AddressOf Me.OnRegisterUserOperationCompleted
            End If
            ' userState is handed back in the event args and is the value CancelAsync matches
            ' against.
            Me.InvokeAsync("RegisterUser", New Object() {AccountKey, eMail, Password, UserName, WebSite}, Me.RegisterUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterUserOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the completion is dropped, including any error it carries.
            If (Not (Me.RegisterUserCompletedEvent) Is Nothing) Then
                ' The base protocol always passes an InvokeCompletedEventArgs to this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into a typed args object
                ' whose Result property rethrows a stored error when read.
                RaiseEvent RegisterUserCompleted(Me, New RegisterUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Register", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Register(ByVal Company As String, ByVal Contact As String, ByVal mail As String, ByVal web As String, ByVal phone As String, ByVal mobile As String, ByVal regn As Short, ByVal regs As Short) As Object
            Dim results() As Object = Me.Invoke("Register", New Object() {Company, Contact, mail, web, phone, mobile, regn, regs})
            ' Returned as Object without conversion, so the caller must cast it to whatever type
            ' the service sends.
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterAsync(ByVal Company As String, ByVal Contact As String, ByVal mail As String, ByVal web As String, ByVal phone As String, ByVal mobile As String, ByVal regn As Short, ByVal regs As Short)
            ' Same pattern as RegisterUserAsync: forwards with Nothing as the user state.
            Me.RegisterAsync(Company, Contact, mail, web, phone, mobile, regn, regs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterAsync(ByVal Company As String, ByVal Contact As String, ByVal mail As String, ByVal web As String, ByVal phone As String, ByVal mobile As String, ByVal regn As Short, ByVal regs As Short, ByVal userState As Object)
            If (Me.RegisterOperationCompleted Is Nothing) Then
                Me.RegisterOperationCompleted = AddressOf Me.OnRegisterOperationCompleted
            End If
            ' regn and regs are Short values boxed into the argument array alongside the strings.
            Me.InvokeAsync("Register", New Object() {Company, Contact, mail, web, phone, mobile, regn, regs}, Me.RegisterOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterOperationCompleted(ByVal arg As Object)
            ' Same guard as the RegisterUser callback: nothing is raised without a handler.
            If (Not (Me.RegisterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterCompleted(Me, New RegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendInfoMail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendInfoMail(ByVal SendTo As String, ByVal Subject As String, ByVal Message As String) As String
            ' Three string arguments sent in this order; Invoke blocks until a reply or a fault
            ' arrives.
            Dim results() As Object = Me.Invoke("SendInfoMail", New Object() {SendTo, Subject, Message})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendInfoMailAsync(ByVal SendTo As String, ByVal Subject As String, ByVal Message As String)
            Me.SendInfoMailAsync(SendTo, Subject, Message, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendInfoMailAsync(ByVal SendTo As String, ByVal Subject As String, ByVal Message As String, ByVal userState As Object)
            If (Me.SendInfoMailOperationCompleted Is Nothing) Then
                Me.SendInfoMailOperationCompleted = AddressOf Me.OnSendInfoMailOperationCompleted
            End If
            ' Shares its callback across calls, created on first use just above.
            Me.InvokeAsync("SendInfoMail", New Object() {SendTo, Subject, Message}, Me.SendInfoMailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendInfoMailOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendInfoMailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendInfoMailCompleted(Me, New SendInfoMailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base protocol, which finds the pending call by its userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or the empty string returns False before any Uri parsing is attempted.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw UriFormatException,
            ' which propagates to the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RegisterUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response array from the call, stored as passed in; it may be Nothing when the call
        ''' failed.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' AsyncCompletedEventArgs throws here if the call was cancelled or failed, so
                ' results is read only on success.
                Me.RaiseExceptionIfNecessary
                ' The first element is the operation's string return value.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RegisterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response array for Register, read only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object
            Get
                ' Same guard as above: cancellation or a stored error throws before the array is
                ' read.
                Me.RaiseExceptionIfNecessary
                ' Returned as Object without conversion, matching the blocking Register method.
                Return Me.results(0)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendInfoMailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Cancellation or a stored error throws here before the array is touched.
                Me.RaiseExceptionIfNecessary
                ' The first element is the string SendInfoMail returned.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub RegisterUserCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub RegisterCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SendInfoMailCompletedEventHandler(ByVal sender As Object, ByVal e As SendInfoMailCompletedEventArgs)
    
End Namespace
