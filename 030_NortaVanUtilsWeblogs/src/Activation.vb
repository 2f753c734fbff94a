' Acts as a SOAP client for a remote activation service that registers companies and users,
' activates accounts, devices and applications, and looks up account and device IDs. Each remote
' operation has three parts. A blocking method sends the call through the base protocol's Invoke
' and casts the first returned value. Two async overloads start the same call through InvokeAsync
' with a cached callback. A private handler turns that callback into a typed Completed event. The
' endpoint URL and the default-credentials flag are shared by every call, so change them before
' starting requests.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Activation
    
    ''' <summary>
    ''' Holds one cached completion delegate per remote operation, plus one flag recording whether
    ''' the caller chose the credential mode, so that later URL changes know whether they may
    ''' override it. The SOAP binding attribute ties every method here to a single service binding,
    ''' and each method's SOAP action must match the server's WSDL for the call to be dispatched.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ActivationSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Activation
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate for the UpdateSchema async call, created on the first async use and
        ''' reused afterwards; the fields below follow the same lazy pattern for their own
        ''' operations.
        ''' </summary>
        Private UpdateSchemaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateAccountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateAppOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMyAccountIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMyDeviceIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateAppsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivationsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the credential mode is the one the constructor picked for a localhost
        ''' endpoint; any explicit assignment of UseDefaultCredentials, or a non-local starting URL,
        ''' sets it to True permanently.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from the application's settings default, so changing the configured
        ''' value redirects every call without touching this class.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigns through the shadowed Url property below, so the credential-reset rule
            ' already applies to this first assignment.
            Me.Url = Global.NortaVan.Utils.Weblogs.My.MySettings.Default.NortaVan_Utils_Weblogs_Activation_Activation
            ' A localhost endpoint on a port of 1024 or above gets the current Windows credentials
            ' automatically, and the flag stays False so that moving to a remote URL later can
            ' undo this choice.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other starting URL the credential mode is treated as settled, so later
                ' Url changes never touch it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base Url so that switching endpoints can withdraw automatically granted
        ''' credentials before the new address is stored.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old URL is local, the credentials were not
                ' set by the caller, and the new URL is not local. Moving from a localhost address
                ' on port 8080 to a remote host turns default credentials off; moving between two
                ' local addresses keeps them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly so the explicit-choice flag is not set; going through
                    ' Me.UseDefaultCredentials would mark this automatic reset as a caller
                    ' decision.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base value is replaced only after the check, because the check has to
                ' inspect the old URL.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hides the base property so that any assignment, even one repeating the current value, is
        ''' recorded as the caller's own choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once True, later Url changes no longer reset the credential mode.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Completed events are raised only for calls started through the matching Async methods;
        ''' the blocking methods return directly and raise nothing.
        ''' </summary>
        Public Event UpdateSchemaCompleted As UpdateSchemaCompletedEventHandler
        
        Public Event RegisterCompleted As RegisterCompletedEventHandler
        
        Public Event ActivateAccountCompleted As ActivateAccountCompletedEventHandler
        
        Public Event ActivateDeviceCompleted As ActivateDeviceCompletedEventHandler
        
        Public Event ActivateAppCompleted As ActivateAppCompletedEventHandler
        
        Public Event RegisterUserCompleted As RegisterUserCompletedEventHandler
        
        Public Event GetMyAccountIDCompleted As GetMyAccountIDCompletedEventHandler
        
        Public Event GetMyDeviceIDCompleted As GetMyDeviceIDCompletedEventHandler
        
        Public Event ActivateAppsCompleted As ActivateAppsCompletedEventHandler
        
        Public Event ActivationsCompleted As ActivationsCompletedEventHandler
        
        ''' <summary>
        ''' Blocks until the service replies and returns its Boolean result; a SOAP fault or
        ''' transport error surfaces as an exception from Invoke rather than as False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSchema", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSchema(ByVal ID As String) As Boolean
            ' The argument array must match the order and count of the service's parameters,
            ' because Invoke serialises them by position against this method's signature.
            Dim results() As Object = Me.Invoke("UpdateSchema", New Object() {ID})
            ' Invoke returns the response values in an array whose first element is the return
            ' value; CType converts it to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so several of these calls running at once cannot be told
        ''' apart in the completion event or cancelled one by one.
        ''' </summary>
        Public Overloads Sub UpdateSchemaAsync(ByVal ID As String)
            Me.UpdateSchemaAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the result arrives later through UpdateSchemaCompleted, posted through
        ''' the synchronization context captured when the call started, which is the UI thread for a
        ''' call made from a UI thread.
        ''' </summary>
        Public Overloads Sub UpdateSchemaAsync(ByVal ID As String, ByVal userState As Object)
            ' The delegate is built once per instance and reused, so repeated calls do not
            ' allocate a new callback each time.
            If (Me.UpdateSchemaOperationCompleted Is Nothing) Then
                Me.UpdateSchemaOperationCompleted = AddressOf Me.OnUpdateSchemaOperationCompleted
            End If
            ' userState is handed back untouched in the event arguments and also serves as the key
            ' for CancelAsync.
            Me.InvokeAsync("UpdateSchema", New Object() {ID}, Me.UpdateSchemaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async call finishes, succeeds, fails or is cancelled; arg always comes
        ''' from InvokeAsync, so the cast to InvokeCompletedEventArgs holds.
        ''' </summary>
        Private Sub OnUpdateSchemaOperationCompleted(ByVal arg As Object)
            ' UpdateSchemaCompletedEvent is the hidden backing field Visual Basic creates for the
            ' event; when nobody has subscribed, the result is discarded quietly.
            If (Not (Me.UpdateSchemaCompletedEvent) Is Nothing) Then
                ' Results, Error and Cancelled are copied into a typed argument object, so
                ' subscribers read the outcome there and no exception is thrown on this path.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSchemaCompleted(Me, New UpdateSchemaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends ten registration fields in the order given; the reply is returned as a plain
        ''' Object without conversion, so callers must cast it themselves.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Register", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Register(ByVal Company As String, ByVal Vat As String, ByVal LastName As String, ByVal FirstName As String, ByVal mail As String, ByVal web As String, ByVal phone As String, ByVal mobile As String, ByVal AllowMail As Boolean, ByVal AllowSMS As Boolean) As Object
            ' The two Boolean consent flags travel as typed values and the rest as strings;
            ' leaving a string argument as Nothing does not stop the call from being sent.
            Dim results() As Object = Me.Invoke("Register", New Object() {Company, Vat, LastName, FirstName, mail, web, phone, mobile, AllowMail, AllowSMS})
            Return results(0)
        End Function
        
        ''' <summary>
        ''' Shorthand for the overload below with no userState.
        ''' </summary>
        Public Overloads Sub RegisterAsync(ByVal Company As String, ByVal Vat As String, ByVal LastName As String, ByVal FirstName As String, ByVal mail As String, ByVal web As String, ByVal phone As String, ByVal mobile As String, ByVal AllowMail As Boolean, ByVal AllowSMS As Boolean)
            Me.RegisterAsync(Company, Vat, LastName, FirstName, mail, web, phone, mobile, AllowMail, AllowSMS, Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the same argument array as the blocking Register call, so a change to one
        ''' parameter list has to be copied into the other.
        ''' </summary>
        Public Overloads Sub RegisterAsync(ByVal Company As String, ByVal Vat As String, ByVal LastName As String, ByVal FirstName As String, ByVal mail As String, ByVal web As String, ByVal phone As String, ByVal mobile As String, ByVal AllowMail As Boolean, ByVal AllowSMS As Boolean, ByVal userState As Object)
            If (Me.RegisterOperationCompleted Is Nothing) Then
                Me.RegisterOperationCompleted = AddressOf Me.OnRegisterOperationCompleted
            End If
            Me.InvokeAsync("Register", New Object() {Company, Vat, LastName, FirstName, mail, web, phone, mobile, AllowMail, AllowSMS}, Me.RegisterOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegisterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterCompleted(Me, New RegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as UpdateSchema with one ID string; the Boolean comes from the
        ''' service, and failures arrive as exceptions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateAccount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateAccount(ByVal ID As String) As Boolean
            Dim results() As Object = Me.Invoke("ActivateAccount", New Object() {ID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ActivateAccountAsync(ByVal ID As String)
            Me.ActivateAccountAsync(ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through ActivateAccountCompleted using the same cached-delegate
        ''' pattern as the other operations.
        ''' </summary>
        Public Overloads Sub ActivateAccountAsync(ByVal ID As String, ByVal userState As Object)
            If (Me.ActivateAccountOperationCompleted Is Nothing) Then
                Me.ActivateAccountOperationCompleted = AddressOf Me.OnActivateAccountOperationCompleted
            End If
            Me.InvokeAsync("ActivateAccount", New Object() {ID}, Me.ActivateAccountOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateAccountOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivateAccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivateAccountCompleted(Me, New ActivateAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one ID and blocks until the service returns its Boolean reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateDevice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateDevice(ByVal ID As String) As Boolean
            Dim results() As Object = Me.Invoke("ActivateDevice", New Object() {ID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ActivateDeviceAsync(ByVal ID As String)
            Me.ActivateDeviceAsync(ID, Nothing)
        End Sub
        
        Public Overloads Sub ActivateDeviceAsync(ByVal ID As String, ByVal userState As Object)
            If (Me.ActivateDeviceOperationCompleted Is Nothing) Then
                Me.ActivateDeviceOperationCompleted = AddressOf Me.OnActivateDeviceOperationCompleted
            End If
            Me.InvokeAsync("ActivateDevice", New Object() {ID}, Me.ActivateDeviceOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateDeviceOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivateDeviceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivateDeviceCompleted(Me, New ActivateDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three Short codes and two strings are sent in this order; the reply string is returned
        ''' as received, with no parsing here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateApp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateApp(ByVal Application As Short, ByVal Feature As Short, ByVal Version As Short, ByVal email As String, ByVal MachineID As String) As String
            ' Short values keep their type in the array, so the serialiser writes them as 16-bit
            ' integers, matching the service signature.
            Dim results() As Object = Me.Invoke("ActivateApp", New Object() {Application, Feature, Version, email, MachineID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ActivateAppAsync(ByVal Application As Short, ByVal Feature As Short, ByVal Version As Short, ByVal email As String, ByVal MachineID As String)
            Me.ActivateAppAsync(Application, Feature, Version, email, MachineID, Nothing)
        End Sub
        
        Public Overloads Sub ActivateAppAsync(ByVal Application As Short, ByVal Feature As Short, ByVal Version As Short, ByVal email As String, ByVal MachineID As String, ByVal userState As Object)
            If (Me.ActivateAppOperationCompleted Is Nothing) Then
                Me.ActivateAppOperationCompleted = AddressOf Me.OnActivateAppOperationCompleted
            End If
            Me.InvokeAsync("ActivateApp", New Object() {Application, Feature, Version, email, MachineID}, Me.ActivateAppOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateAppOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivateAppCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivateAppCompleted(Me, New ActivateAppCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The password is passed as an ordinary string argument in the SOAP body, and the reply is
        ''' returned as a string without interpretation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterUser(ByVal AccountKey As String, ByVal eMail As String, ByVal Password As String, ByVal UserName As String, ByVal WebSite As String) As String
            Dim results() As Object = Me.Invoke("RegisterUser", New Object() {AccountKey, eMail, Password, UserName, WebSite})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RegisterUserAsync(ByVal AccountKey As String, ByVal eMail As String, ByVal Password As String, ByVal UserName As String, ByVal WebSite As String)
            Me.RegisterUserAsync(AccountKey, eMail, Password, UserName, WebSite, Nothing)
        End Sub
        
        Public Overloads Sub RegisterUserAsync(ByVal AccountKey As String, ByVal eMail As String, ByVal Password As String, ByVal UserName As String, ByVal WebSite As String, ByVal userState As Object)
            If (Me.RegisterUserOperationCompleted Is Nothing) Then
                Me.RegisterUserOperationCompleted = AddressOf Me.OnRegisterUserOperationCompleted
            End If
            Me.InvokeAsync("RegisterUser", New Object() {AccountKey, eMail, Password, UserName, WebSite}, Me.RegisterUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegisterUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterUserCompleted(Me, New RegisterUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by mail address and returns the service's string reply; CType on a Nothing
        ''' result yields Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMyAccountID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMyAccountID(ByVal Mail As String) As String
            Dim results() As Object = Me.Invoke("GetMyAccountID", New Object() {Mail})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetMyAccountIDAsync(ByVal Mail As String)
            Me.GetMyAccountIDAsync(Mail, Nothing)
        End Sub
        
        Public Overloads Sub GetMyAccountIDAsync(ByVal Mail As String, ByVal userState As Object)
            If (Me.GetMyAccountIDOperationCompleted Is Nothing) Then
                Me.GetMyAccountIDOperationCompleted = AddressOf Me.OnGetMyAccountIDOperationCompleted
            End If
            Me.InvokeAsync("GetMyAccountID", New Object() {Mail}, Me.GetMyAccountIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMyAccountIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMyAccountIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMyAccountIDCompleted(Me, New GetMyAccountIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as GetMyAccountID, keyed by the machine identifier string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMyDeviceID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMyDeviceID(ByVal MachineID As String) As String
            Dim results() As Object = Me.Invoke("GetMyDeviceID", New Object() {MachineID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetMyDeviceIDAsync(ByVal MachineID As String)
            Me.GetMyDeviceIDAsync(MachineID, Nothing)
        End Sub
        
        Public Overloads Sub GetMyDeviceIDAsync(ByVal MachineID As String, ByVal userState As Object)
            If (Me.GetMyDeviceIDOperationCompleted Is Nothing) Then
                Me.GetMyDeviceIDOperationCompleted = AddressOf Me.OnGetMyDeviceIDOperationCompleted
            End If
            Me.InvokeAsync("GetMyDeviceID", New Object() {MachineID}, Me.GetMyDeviceIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMyDeviceIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMyDeviceIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMyDeviceIDCompleted(Me, New GetMyDeviceIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a version and a machine identifier and receives an array of strings in one round
        ''' trip.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateApps", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateApps(ByVal Version As Short, ByVal MachineID As String) As String()
            Dim results() As Object = Me.Invoke("ActivateApps", New Object() {Version, MachineID})
            ' The first response value is cast to a String array; an empty result gives an empty
            ' array or Nothing, depending on what the service sends.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub ActivateAppsAsync(ByVal Version As Short, ByVal MachineID As String)
            Me.ActivateAppsAsync(Version, MachineID, Nothing)
        End Sub
        
        Public Overloads Sub ActivateAppsAsync(ByVal Version As Short, ByVal MachineID As String, ByVal userState As Object)
            If (Me.ActivateAppsOperationCompleted Is Nothing) Then
                Me.ActivateAppsOperationCompleted = AddressOf Me.OnActivateAppsOperationCompleted
            End If
            Me.InvokeAsync("ActivateApps", New Object() {Version, MachineID}, Me.ActivateAppsOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateAppsOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivateAppsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivateAppsCompleted(Me, New ActivateAppsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns an array of Act records deserialised from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Activations", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Activations() As Act()
            ' New Object(-1) {} is a zero-length array, which is how a parameterless operation is
            ' sent through Invoke.
            Dim results() As Object = Me.Invoke("Activations", New Object(-1) {})
            Return CType(results(0),Act())
        End Function
        
        Public Overloads Sub ActivationsAsync()
            Me.ActivationsAsync(Nothing)
        End Sub
        
        Public Overloads Sub ActivationsAsync(ByVal userState As Object)
            If (Me.ActivationsOperationCompleted Is Nothing) Then
                Me.ActivationsOperationCompleted = AddressOf Me.OnActivationsOperationCompleted
            End If
            ' Also passes the zero-length argument array; only userState and the cached callback
            ' differ from the blocking path.
            Me.InvokeAsync("Activations", New Object(-1) {}, Me.ActivationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivationsCompleted(Me, New ActivationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels the pending async call started with this same
        ''' userState object; the matching Completed event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an address as local only when its host is localhost, matched ignoring case, and
        ''' its port is at least 1024; a localhost address on port 8080 gives True, one on the
        ''' default port 80 gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty short-circuit to False before any Uri is built.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw UriFormatException,
            ' which reaches the Url setter or the constructor that asked.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The loopback IP literal is not recognised; only the host name localhost counts.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
