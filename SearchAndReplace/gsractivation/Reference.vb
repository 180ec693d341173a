' Acts as a SOAP client for an activation service with three operations: checking the activations
' available for an email and serial number, and activating or deactivating by an integer ID. Each
' operation has a blocking form that calls Invoke and casts the first result, and asynchronous
' forms that call InvokeAsync with a callback created on first use. That callback wraps the
' completion data in a typed event-args object and raises the matching Completed event only when a
' handler is attached. Url and UseDefaultCredentials shadow the base members to track whether
' credentials were chosen by a caller or switched on automatically for a localhost endpoint.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace gsractivation
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="activationSoap", [Namespace]:="http://microsoft.com/webservices/")>  _
    Partial Public Class activation
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these three callbacks is created the first time its async method runs and is
        ''' reused for every later call.
        ''' </summary>
        Private VerifyAvailableActivationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateSerialNumOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeActivateSerialNumOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor switched on default credentials for a localhost address;
        ''' any caller assignment through UseDefaultCredentials sets it True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The endpoint address comes from the application settings, so it can be changed
            ' without touching this class.
            Me.Url = Global.SearchAndReplace.My.MySettings.Default.SearchAndReplace_gsractivation_activation
            ' Example: host localhost on port 8080 counts as local and gets default credentials;
            ' localhost on port 80 does not.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the line above, because that assignment goes through the shadowed
                ' setter, which sets this flag to True.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' MyBase.Url still holds the old address here, so the test compares old against
                ' new. Example: built for localhost:8080, then pointed at a remote host, the
                ' automatically enabled credentials are turned off; a caller's own choice is left
                ' as it was.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit-choice flag stays False.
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
                ' Any assignment through this property counts as explicit, so later Url changes no
                ' longer alter the credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event VerifyAvailableActivationsCompleted As VerifyAvailableActivationsCompletedEventHandler
        
        '''<remarks/>
        Public Event ActivateSerialNumCompleted As ActivateSerialNumCompletedEventHandler
        
        '''<remarks/>
        Public Event DeActivateSerialNumCompleted As DeActivateSerialNumCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/VerifyAvailableActivations", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerifyAvailableActivations(ByVal strEmail As String, ByVal strSerialNum As String) As Integer
            ' Blocks until the reply arrives; the arguments go in the order of the operation's
            ' parameters, and element 0 of the reply holds the return value.
            Dim results() As Object = Me.Invoke("VerifyAvailableActivations", New Object() {strEmail, strSerialNum})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub VerifyAvailableActivationsAsync(ByVal strEmail As String, ByVal strSerialNum As String)
            ' Passes Nothing as the user state, so completion handlers cannot tell calls made
            ' through this overload apart by state.
            Me.VerifyAvailableActivationsAsync(strEmail, strSerialNum, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub VerifyAvailableActivationsAsync(ByVal strEmail As String, ByVal strSerialNum As String, ByVal userState As Object)
            If (Me.VerifyAvailableActivationsOperationCompleted Is Nothing) Then
                Me.VerifyAvailableActivationsOperationCompleted = AddressOf Me.OnVerifyAvailableActivationsOperationCompleted
            End If
            ' Returns at once; the result reaches callers only through the
            ' VerifyAvailableActivationsCompleted event.
            Me.InvokeAsync("VerifyAvailableActivations", New Object() {strEmail, strSerialNum}, Me.VerifyAvailableActivationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerifyAvailableActivationsOperationCompleted(ByVal arg As Object)
            ' The event's hidden backing field is Nothing when no handler is attached, so a
            ' completion with no subscriber is dropped without error.
            If (Not (Me.VerifyAvailableActivationsCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands the callback its InvokeCompletedEventArgs as a plain Object,
                ' hence the cast.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerifyAvailableActivationsCompleted(Me, New VerifyAvailableActivationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/ActivateSerialNum", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateSerialNum(ByVal intID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("ActivateSerialNum", New Object() {intID})
            ' Converts element 0 of the reply to Boolean; the meaning of True is defined by the
            ' service.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ActivateSerialNumAsync(ByVal intID As Integer)
            Me.ActivateSerialNumAsync(intID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActivateSerialNumAsync(ByVal intID As Integer, ByVal userState As Object)
            If (Me.ActivateSerialNumOperationCompleted Is Nothing) Then
                Me.ActivateSerialNumOperationCompleted = AddressOf Me.OnActivateSerialNumOperationCompleted
            End If
            ' Same pattern as the verify call, with the single ID as the only argument.
            Me.InvokeAsync("ActivateSerialNum", New Object() {intID}, Me.ActivateSerialNumOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateSerialNumOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nobody has subscribed.
            If (Not (Me.ActivateSerialNumCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivateSerialNumCompleted(Me, New ActivateSerialNumCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/DeActivateSerialNum", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeActivateSerialNum(ByVal intID As Integer) As Boolean
            Dim results() As Object = Me.Invoke("DeActivateSerialNum", New Object() {intID})
            ' Blocks until the service answers and returns its Boolean reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeActivateSerialNumAsync(ByVal intID As Integer)
            Me.DeActivateSerialNumAsync(intID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeActivateSerialNumAsync(ByVal intID As Integer, ByVal userState As Object)
            If (Me.DeActivateSerialNumOperationCompleted Is Nothing) Then
                Me.DeActivateSerialNumOperationCompleted = AddressOf Me.OnDeActivateSerialNumOperationCompleted
            End If
            ' The caller's userState travels with the request and comes back on the completion
            ' event.
            Me.InvokeAsync("DeActivateSerialNum", New Object() {intID}, Me.DeActivateSerialNumOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeActivateSerialNumOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeActivateSerialNumCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeActivateSerialNumCompleted(Me, New DeActivateSerialNumCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call started with the same userState object; Shadows makes it
            ' public here.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for host localhost in any letter case on port 1024 or higher; Nothing
        ''' or an empty string gives False, and a malformed address makes the Uri constructor throw.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class VerifyAvailableActivationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply array; Result reads element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws when the call failed or was cancelled, so Result never returns a value
                ' from an unsuccessful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActivateSerialNumCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply array for an activation call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Reached only after the failure and cancellation check on the line above.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class DeActivateSerialNumCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply array for a deactivation call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws instead of returning a value when the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub VerifyAvailableActivationsCompletedEventHandler(ByVal sender As Object, ByVal e As VerifyAvailableActivationsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub ActivateSerialNumCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateSerialNumCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub DeActivateSerialNumCompletedEventHandler(ByVal sender As Object, ByVal e As DeActivateSerialNumCompletedEventArgs)
    
End Namespace
