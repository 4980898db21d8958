Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.www
    
    ''' <summary>
    ''' SOAP client proxy for the remote service. Each operation has a blocking form that waits on
    ''' Invoke and an Async form that returns at once and later raises the matching Completed event.
    ''' The shadowed Url and UseDefaultCredentials properties work together so that credentials
    ''' switched on for a localhost URL are dropped when the URL moves to another host.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="NetworkSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Network
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for NetHaveAsync. It is created on the first async call and reused
        ''' by every later call.
        ''' </summary>
        Private NetHaveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NetBuyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen UseDefaultCredentials, or when the starting URL is not
        ''' local. While it is false, the Url setter may turn default credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowed Url setter, so the local-to-remote
            ' credential rule below applies even here.
            Me.Url = My.MySettings.Default.iAliPost_com_www_network_Network
            ' This setter call also raises the explicit flag, so the next line must come after it
            ' and reset the flag. Otherwise a later switch away from localhost would keep the
            ' credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote starting URL counts as an explicit choice, so later URL changes never
                ' touch the credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when all three hold: the old URL is local,
                ' the caller never set the credentials, and the new URL is not local. For example,
                ' changing localhost:8080 to a remote host clears them. Writing
                ' MyBase.UseDefaultCredentials avoids raising the explicit flag.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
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
                ' After any explicit set, URL changes leave the credentials as the caller chose
                ' them.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event NetHaveCompleted As NetHaveCompletedEventHandler
        
        '''<remarks/>
        Public Event NetBuyCompleted As NetBuyCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/NetHave", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NetHave(ByVal NetworkNub As String, ByVal ProductsId As String) As Boolean
            ' The wrapped SOAP response carries the service's return value as the first element,
            ' which is cast to Boolean.
            Dim results() As Object = Me.Invoke("NetHave", New Object() {NetworkNub, ProductsId})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub NetHaveAsync(ByVal NetworkNub As String, ByVal ProductsId As String)
            Me.NetHaveAsync(NetworkNub, ProductsId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub NetHaveAsync(ByVal NetworkNub As String, ByVal ProductsId As String, ByVal userState As Object)
            If (Me.NetHaveOperationCompleted Is Nothing) Then
                Me.NetHaveOperationCompleted = AddressOf Me.OnNetHaveOperationCompleted
            End If
            ' userState is handed back in the completion event. It is also the key CancelAsync
            ' uses to cancel this call.
            Me.InvokeAsync("NetHave", New Object() {NetworkNub, ProductsId}, Me.NetHaveOperationCompleted, userState)
        End Sub
        
        Private Sub OnNetHaveOperationCompleted(ByVal arg As Object)
            ' NetHaveCompletedEvent is the event's hidden backing delegate. With no subscribers,
            ' the result is dropped without building event args.
            If (Not (Me.NetHaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, error and cancel state are all passed on. The event args throw on
                ' Result access if the call failed.
                RaiseEvent NetHaveCompleted(Me, New NetHaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/NetBuy", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub NetBuy(ByVal NetworkNub As String, ByVal CustomerName As String, ByVal CustomerLinkman As String, ByVal CustomerTel As String, ByVal CustomerMob As String, ByVal CustomerMail As String, ByVal ProductsId As String)
            ' The operation returns nothing, so the results array is ignored. A service fault
            ' surfaces as an exception from Invoke.
            Me.Invoke("NetBuy", New Object() {NetworkNub, CustomerName, CustomerLinkman, CustomerTel, CustomerMob, CustomerMail, ProductsId})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub NetBuyAsync(ByVal NetworkNub As String, ByVal CustomerName As String, ByVal CustomerLinkman As String, ByVal CustomerTel As String, ByVal CustomerMob As String, ByVal CustomerMail As String, ByVal ProductsId As String)
            Me.NetBuyAsync(NetworkNub, CustomerName, CustomerLinkman, CustomerTel, CustomerMob, CustomerMail, ProductsId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub NetBuyAsync(ByVal NetworkNub As String, ByVal CustomerName As String, ByVal CustomerLinkman As String, ByVal CustomerTel As String, ByVal CustomerMob As String, ByVal CustomerMail As String, ByVal ProductsId As String, ByVal userState As Object)
            If (Me.NetBuyOperationCompleted Is Nothing) Then
                Me.NetBuyOperationCompleted = AddressOf Me.OnNetBuyOperationCompleted
            End If
            Me.InvokeAsync("NetBuy", New Object() {NetworkNub, CustomerName, CustomerLinkman, CustomerTel, CustomerMob, CustomerMail, ProductsId}, Me.NetBuyOperationCompleted, userState)
        End Sub
        
        Private Sub OnNetBuyOperationCompleted(ByVal arg As Object)
            If (Not (Me.NetBuyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation has no return value, so plain AsyncCompletedEventArgs are enough.
                RaiseEvent NetBuyCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels only the pending async call started with the same userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' A URL counts as local only if its host is localhost, ignoring case, and its port is 1024
        ''' or higher. Nothing gives false. A malformed or relative URL makes the Uri constructor
        ''' throw.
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class NetHaveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw response values. The first element holds the NetHave return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' This throws the stored error, or an error if the call was cancelled, so
                ' results(0) is read only after a successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub NetHaveCompletedEventHandler(ByVal sender As Object, ByVal e As NetHaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub NetBuyCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
End Namespace
