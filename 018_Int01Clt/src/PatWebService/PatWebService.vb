' Wraps a remote SOAP web service as a client proxy: each service operation becomes a blocking
' call built on Invoke, an event-based Async call built on InvokeAsync, and for some operations a
' Begin/End pair built on BeginInvoke and EndInvoke. Most operations send and receive a
' Lib02.Communication.Protocol object; GenContentStreamRequest sends an action plus a
' ContentStream, and a few take or return strings, a Long or a Boolean. Async calls share one
' path: the Async overload caches a SendOrPostCallback, the base class calls the matching
' On...Completed method when the call ends, and that method raises the operation's Completed event
' with typed arguments. The Url and UseDefaultCredentials properties share a flag, so moving from
' a localhost URL to a remote one turns off default credentials unless the caller set them
' explicitly.
Imports System.Xml.Serialization

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel

Namespace PatWebService

''' <summary>
''' The binding name and namespace attributes set the SOAP binding that every operation below uses,
''' and DebuggerStepThrough makes the debugger step over these members instead of into them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="PatWebServiceSoap", [Namespace]:="http://www.Ralsalia-software.de/")>  _
Public Class PatWebService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each of these callbacks belongs to one operation; its Async overload creates it on the first
    ''' call and reuses it for every later call, so each operation allocates its delegate only once
    ''' per proxy instance.
    ''' </summary>
    Private InitServiceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExitServiceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GenContentStreamRequestOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GenQueryOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetMaxChunkSizeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ImportCertificationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private RegisterClientCertificationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private TestPatWinServiceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private PingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private InternalMemoryUsageOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRecordStructureOperationCompleted As System.Threading.SendOrPostCallback

    Private CheckPatServerConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Tracks whether UseDefaultCredentials counts as chosen by the caller. It is false only when
    ''' the constructor saw a local URL and turned on default credentials itself. Any assignment
    ''' through the shadowed UseDefaultCredentials property sets it back to true. The Url setter
    ''' reads it to decide whether it may clear default credentials.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean

    ''' <summary>
    ''' Public field that no member of this class reads or writes, so its value has no effect on any
    ''' call made here.
    ''' </summary>
    Public Session As Lib02.Security.SessionSetting
    
    ''' <summary>
    ''' Sets the default endpoint and then decides the credentials flag. With the default URL no
    ''' port is given, so the port is 80; since 80 is below 1024, IsLocalFileSystemWebService
    ''' returns false and the Else branch runs. The flag therefore ends up true, and later Url
    ''' changes will not clear UseDefaultCredentials on their own.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Goes through the shadowed Url setter, not straight to the base property, so the
        ' local-to-remote check already applies to this first assignment.
        Me.Url = "http://localhost/PatWebService/PatWebService.asmx"
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            ' Must come after the line above, because assigning the shadowed UseDefaultCredentials
            ' property sets the flag to true; resetting it here marks default credentials as the
            ' proxy's own choice rather than the caller's.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows the base Url so that changing the endpoint can undo default credentials that the
    ''' constructor turned on by itself. Because Shadows is not an override, code that sets Url
    ''' through a SoapHttpClientProtocol reference calls the base setter and skips this check.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes the base property directly rather than the shadowed one, so the flag
                ' stays false and a later move back to a remote URL still follows the same rule.
                MyBase.UseDefaultCredentials = false
            End If
            ' Assigned after the check on purpose, because the check must read the old URL through
            ' MyBase.Url before it is replaced.
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Any assignment through this property, even assigning false, marks credentials as explicitly
    ''' chosen, and the Url setter will never change them again. As with Url, setting the value
    ''' through a base-typed reference skips this and leaves the flag untouched.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    ''' <summary>
    ''' Each Completed event is raised once for each finished Async call of its operation. Handlers
    ''' receive the result, any error, the cancellation state and the userState passed to the Async
    ''' call.
    ''' </summary>
    Public Event InitServiceCompleted As InitServiceCompletedEventHandler
    
    Public Event ExitServiceCompleted As ExitServiceCompletedEventHandler
    
    Public Event GenContentStreamRequestCompleted As GenContentStreamRequestCompletedEventHandler
    
    Public Event GenQueryCompleted As GenQueryCompletedEventHandler
    
    Public Event GetMaxChunkSizeCompleted As GetMaxChunkSizeCompletedEventHandler
    
    Public Event ImportCertificationCompleted As ImportCertificationCompletedEventHandler
    
    Public Event RegisterClientCertificationCompleted As RegisterClientCertificationCompletedEventHandler
    
    Public Event TestPatWinServiceCompleted As TestPatWinServiceCompletedEventHandler
    
    Public Event PingCompleted As PingCompletedEventHandler
    
    Public Event InternalMemoryUsageCompleted As InternalMemoryUsageCompletedEventHandler
    
    Public Event GetRecordStructureCompleted As GetRecordStructureCompletedEventHandler
    
    Public Event CheckPatServerConfigurationCompleted As CheckPatServerConfigurationCompletedEventHandler
    
    ''' <summary>
    ''' Document/literal wrapped style: the parameters are serialized inside a request element named
    ''' for the operation in the given namespace, and the reply is read from a matching response
    ''' element. The action URI is sent as the SOAPAction header. Invoke blocks until the reply
    ''' arrives; a SOAP fault from the server surfaces as a SoapException instead of a return value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/InitService", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function InitService(ByVal request As Lib02.Communication.Protocol) As Lib02.Communication.Protocol
        ' Invoke returns the deserialized return value and any out values as an object array; the
        ' return value is element 0, and this operation has no out parameters.
        Dim results() As Object = Me.Invoke("InitService", New Object() {request})
        Return CType(results(0),Lib02.Communication.Protocol)
    End Function
    
    ''' <summary>
    ''' Starts the call without blocking and returns an IAsyncResult. The caller must pass that same
    ''' IAsyncResult to EndInitService to collect the result. Exceptions from the call are raised by
    ''' EndInitService, not here.
    ''' </summary>
    Public Function BeginInitService(ByVal request As Lib02.Communication.Protocol, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("InitService", New Object() {request}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the call started by BeginInitService finishes if it has not finished yet, then
    ''' unpacks element 0 in the same way as the blocking call.
    ''' </summary>
    Public Function EndInitService(ByVal asyncResult As System.IAsyncResult) As Lib02.Communication.Protocol
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Lib02.Communication.Protocol)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, so a handler cannot tell this call
    ''' apart from other calls started the same way.
    ''' </summary>
    Public Overloads Sub InitServiceAsync(ByVal request As Lib02.Communication.Protocol)
        Me.InitServiceAsync(request, Nothing)
    End Sub
    
    ''' <summary>
    ''' InvokeAsync starts the call and returns at once. When the call ends, the cached callback
    ''' runs through the base class's async operation, which posts it to the synchronization context
    ''' captured when the call started, for example a UI thread. The userState is handed back in the
    ''' event arguments and is also the key that CancelAsync uses.
    ''' </summary>
    Public Overloads Sub InitServiceAsync(ByVal request As Lib02.Communication.Protocol, ByVal userState As Object)
        If (Me.InitServiceOperationCompleted Is Nothing) Then
            Me.InitServiceOperationCompleted = AddressOf Me.OnInitServiceOperationCompleted
        End If
        Me.InvokeAsync("InitService", New Object() {request}, Me.InitServiceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's InvokeCompletedEventArgs into the operation's typed arguments. If
    ''' nobody has subscribed to InitServiceCompleted, the result and any error are dropped without
    ''' notice.
    ''' </summary>
    Private Sub OnInitServiceOperationCompleted(ByVal arg As Object)
        ' InitServiceCompletedEvent is the hidden backing field that Visual Basic creates for the
        ' event; it is Nothing while no handler is attached.
        If (Not (Me.InitServiceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent InitServiceCompleted(Me, New InitServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same shape as InitService: one Protocol is sent under this action, and element 0 of the
    ''' reply is returned as a Protocol.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/ExitService", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ExitService(ByVal request As Lib02.Communication.Protocol) As Lib02.Communication.Protocol
        Dim results() As Object = Me.Invoke("ExitService", New Object() {request})
        Return CType(results(0),Lib02.Communication.Protocol)
    End Function
    
    Public Function BeginExitService(ByVal request As Lib02.Communication.Protocol, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ExitService", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndExitService(ByVal asyncResult As System.IAsyncResult) As Lib02.Communication.Protocol
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Lib02.Communication.Protocol)
    End Function
    
    Public Overloads Sub ExitServiceAsync(ByVal request As Lib02.Communication.Protocol)
        Me.ExitServiceAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub ExitServiceAsync(ByVal request As Lib02.Communication.Protocol, ByVal userState As Object)
        If (Me.ExitServiceOperationCompleted Is Nothing) Then
            Me.ExitServiceOperationCompleted = AddressOf Me.OnExitServiceOperationCompleted
        End If
        ' Shares the pattern of InitServiceAsync; its completion is delivered only through
        ' ExitServiceCompleted.
        Me.InvokeAsync("ExitService", New Object() {request}, Me.ExitServiceOperationCompleted, userState)
    End Sub
    
    Private Sub OnExitServiceOperationCompleted(ByVal arg As Object)
        If (Not (Me.ExitServiceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ExitServiceCompleted(Me, New ExitServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same shape as InitService: one Protocol is sent under the GenQuery action, and element 0 of
    ''' the reply is returned as a Protocol.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/GenQuery", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GenQuery(ByVal request As Lib02.Communication.Protocol) As Lib02.Communication.Protocol
        Dim results() As Object = Me.Invoke("GenQuery", New Object() {request})
        Return CType(results(0),Lib02.Communication.Protocol)
    End Function
    
    Public Function BeginGenQuery(ByVal request As Lib02.Communication.Protocol, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GenQuery", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndGenQuery(ByVal asyncResult As System.IAsyncResult) As Lib02.Communication.Protocol
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Lib02.Communication.Protocol)
    End Function
    
    Public Overloads Sub GenQueryAsync(ByVal request As Lib02.Communication.Protocol)
        Me.GenQueryAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub GenQueryAsync(ByVal request As Lib02.Communication.Protocol, ByVal userState As Object)
        If (Me.GenQueryOperationCompleted Is Nothing) Then
            Me.GenQueryOperationCompleted = AddressOf Me.OnGenQueryOperationCompleted
        End If
        Me.InvokeAsync("GenQuery", New Object() {request}, Me.GenQueryOperationCompleted, userState)
    End Sub
    
    Private Sub OnGenQueryOperationCompleted(ByVal arg As Object)
        If (Not (Me.GenQueryCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GenQueryCompleted(Me, New GenQueryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends two parameters, serialized in this order as action then request. The reply's element 0
    ''' is cast to ContentStream. No Begin/End pair exists for this operation, only the blocking
    ''' call and the event-based Async form.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/GenContentStreamRequest", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GenContentStreamRequest(ByVal action As Lib02.Communication.IO.enumContentStreamAction, ByVal request As Lib02.Communication.IO.ContentStream) As Lib02.Communication.IO.ContentStream
        ' The order of the array must match the parameter order declared on the method, because
        ' Invoke maps the values to the method's parameters by position.
        Dim results() As Object = Me.Invoke("GenContentStreamRequest", New Object() {action, request})
        Return CType(results(0),Lib02.Communication.IO.ContentStream)
    End Function
    
    Public Overloads Sub GenContentStreamRequestAsync(ByVal action As Lib02.Communication.IO.enumContentStreamAction, ByVal request As Lib02.Communication.IO.ContentStream)
        Me.GenContentStreamRequestAsync(action, request, Nothing)
    End Sub
    
    Public Overloads Sub GenContentStreamRequestAsync(ByVal action As Lib02.Communication.IO.enumContentStreamAction, ByVal request As Lib02.Communication.IO.ContentStream, ByVal userState As Object)
        If (Me.GenContentStreamRequestOperationCompleted Is Nothing) Then
            Me.GenContentStreamRequestOperationCompleted = AddressOf Me.OnGenContentStreamRequestOperationCompleted
        End If
        Me.InvokeAsync("GenContentStreamRequest", New Object() {action, request}, Me.GenContentStreamRequestOperationCompleted, userState)
    End Sub
    
    Private Sub OnGenContentStreamRequestOperationCompleted(ByVal arg As Object)
        If (Not (Me.GenContentStreamRequestCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GenContentStreamRequestCompleted(Me, New GenContentStreamRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no parameters and returns a Long; CType unboxes element 0, and it throws if the reply
    ''' holds any other type. This operation also has no Begin/End pair.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/GetMaxChunkSize", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetMaxChunkSize() As Long
        ' New Object(-1) {} is an empty array, because in Visual Basic the bound is the upper
        ' index, and -1 gives zero elements.
        Dim results() As Object = Me.Invoke("GetMaxChunkSize", New Object(-1) {})
        Return CType(results(0),Long)
    End Function
    
    Public Overloads Sub GetMaxChunkSizeAsync()
        Me.GetMaxChunkSizeAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetMaxChunkSizeAsync(ByVal userState As Object)
        If (Me.GetMaxChunkSizeOperationCompleted Is Nothing) Then
            Me.GetMaxChunkSizeOperationCompleted = AddressOf Me.OnGetMaxChunkSizeOperationCompleted
        End If
        Me.InvokeAsync("GetMaxChunkSize", New Object(-1) {}, Me.GetMaxChunkSizeOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetMaxChunkSizeOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetMaxChunkSizeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetMaxChunkSizeCompleted(Me, New GetMaxChunkSizeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same shape as InitService: one Protocol is sent under this action, and element 0 of the
    ''' reply is returned as a Protocol.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/ImportCertification", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ImportCertification(ByVal request As Lib02.Communication.Protocol) As Lib02.Communication.Protocol
        Dim results() As Object = Me.Invoke("ImportCertification", New Object() {request})
        Return CType(results(0),Lib02.Communication.Protocol)
    End Function
    
    Public Function BeginImportCertification(ByVal request As Lib02.Communication.Protocol, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ImportCertification", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndImportCertification(ByVal asyncResult As System.IAsyncResult) As Lib02.Communication.Protocol
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Lib02.Communication.Protocol)
    End Function
    
    Public Overloads Sub ImportCertificationAsync(ByVal request As Lib02.Communication.Protocol)
        Me.ImportCertificationAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub ImportCertificationAsync(ByVal request As Lib02.Communication.Protocol, ByVal userState As Object)
        If (Me.ImportCertificationOperationCompleted Is Nothing) Then
            Me.ImportCertificationOperationCompleted = AddressOf Me.OnImportCertificationOperationCompleted
        End If
        Me.InvokeAsync("ImportCertification", New Object() {request}, Me.ImportCertificationOperationCompleted, userState)
    End Sub
    
    Private Sub OnImportCertificationOperationCompleted(ByVal arg As Object)
        If (Not (Me.ImportCertificationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ImportCertificationCompleted(Me, New ImportCertificationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same shape as InitService: one Protocol is sent under this action, and element 0 of the
    ''' reply is returned as a Protocol.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/RegisterClientCertification", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function RegisterClientCertification(ByVal request As Lib02.Communication.Protocol) As Lib02.Communication.Protocol
        Dim results() As Object = Me.Invoke("RegisterClientCertification", New Object() {request})
        Return CType(results(0),Lib02.Communication.Protocol)
    End Function
    
    Public Function BeginRegisterClientCertification(ByVal request As Lib02.Communication.Protocol, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("RegisterClientCertification", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndRegisterClientCertification(ByVal asyncResult As System.IAsyncResult) As Lib02.Communication.Protocol
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Lib02.Communication.Protocol)
    End Function
    
    Public Overloads Sub RegisterClientCertificationAsync(ByVal request As Lib02.Communication.Protocol)
        Me.RegisterClientCertificationAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub RegisterClientCertificationAsync(ByVal request As Lib02.Communication.Protocol, ByVal userState As Object)
        If (Me.RegisterClientCertificationOperationCompleted Is Nothing) Then
            Me.RegisterClientCertificationOperationCompleted = AddressOf Me.OnRegisterClientCertificationOperationCompleted
        End If
        Me.InvokeAsync("RegisterClientCertification", New Object() {request}, Me.RegisterClientCertificationOperationCompleted, userState)
    End Sub
    
    Private Sub OnRegisterClientCertificationOperationCompleted(ByVal arg As Object)
        If (Not (Me.RegisterClientCertificationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent RegisterClientCertificationCompleted(Me, New RegisterClientCertificationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends one string and returns the string in element 0 of the reply. A Nothing version is
    ''' passed on to the serializer as it is.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/TestPatWinService", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function TestPatWinService(ByVal version As String) As String
        Dim results() As Object = Me.Invoke("TestPatWinService", New Object() {version})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginTestPatWinService(ByVal version As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("TestPatWinService", New Object() {version}, callback, asyncState)
    End Function
    
    Public Function EndTestPatWinService(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub TestPatWinServiceAsync(ByVal version As String)
        Me.TestPatWinServiceAsync(version, Nothing)
    End Sub
    
    Public Overloads Sub TestPatWinServiceAsync(ByVal version As String, ByVal userState As Object)
        If (Me.TestPatWinServiceOperationCompleted Is Nothing) Then
            Me.TestPatWinServiceOperationCompleted = AddressOf Me.OnTestPatWinServiceOperationCompleted
        End If
        Me.InvokeAsync("TestPatWinService", New Object() {version}, Me.TestPatWinServiceOperationCompleted, userState)
    End Sub
    
    Private Sub OnTestPatWinServiceOperationCompleted(ByVal arg As Object)
        If (Not (Me.TestPatWinServiceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent TestPatWinServiceCompleted(Me, New TestPatWinServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the Boolean from the reply. A transport failure or SOAP fault throws from Invoke, so
    ''' False means only that the server answered False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/Ping", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Ping(ByVal request As Lib02.Communication.Protocol) As Boolean
        Dim results() As Object = Me.Invoke("Ping", New Object() {request})
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginPing(ByVal request As Lib02.Communication.Protocol, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("Ping", New Object() {request}, callback, asyncState)
    End Function
    
    Public Function EndPing(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub PingAsync(ByVal request As Lib02.Communication.Protocol)
        Me.PingAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub PingAsync(ByVal request As Lib02.Communication.Protocol, ByVal userState As Object)
        If (Me.PingOperationCompleted Is Nothing) Then
            Me.PingOperationCompleted = AddressOf Me.OnPingOperationCompleted
        End If
        Me.InvokeAsync("Ping", New Object() {request}, Me.PingOperationCompleted, userState)
    End Sub
    
    Private Sub OnPingOperationCompleted(ByVal arg As Object)
        If (Not (Me.PingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent PingCompleted(Me, New PingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends one string and returns nothing. The result array from Invoke is ignored, so this call
    ''' only succeeds or throws.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/InternalMemoryUsage", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub InternalMemoryUsage(ByVal id As String)
        Me.Invoke("InternalMemoryUsage", New Object() {id})
    End Sub
    
    Public Overloads Sub InternalMemoryUsageAsync(ByVal id As String)
        Me.InternalMemoryUsageAsync(id, Nothing)
    End Sub
    
    Public Overloads Sub InternalMemoryUsageAsync(ByVal id As String, ByVal userState As Object)
        If (Me.InternalMemoryUsageOperationCompleted Is Nothing) Then
            Me.InternalMemoryUsageOperationCompleted = AddressOf Me.OnInternalMemoryUsageOperationCompleted
        End If
        Me.InvokeAsync("InternalMemoryUsage", New Object() {id}, Me.InternalMemoryUsageOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Unlike the other handlers, this one raises its event with plain AsyncCompletedEventArgs,
    ''' because the operation has no result to carry; only the error, cancellation and userState
    ''' reach the handler.
    ''' </summary>
    Private Sub OnInternalMemoryUsageOperationCompleted(ByVal arg As Object)
        If (Not (Me.InternalMemoryUsageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent InternalMemoryUsageCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same shape as InitService but without a Begin/End pair: only the blocking call and the
    ''' event-based Async form exist.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/GetRecordStructure", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRecordStructure(ByVal request As Lib02.Communication.Protocol) As Lib02.Communication.Protocol
        Dim results() As Object = Me.Invoke("GetRecordStructure", New Object() {request})
        Return CType(results(0),Lib02.Communication.Protocol)
    End Function
    
    Public Overloads Sub GetRecordStructureAsync(ByVal request As Lib02.Communication.Protocol)
        Me.GetRecordStructureAsync(request, Nothing)
    End Sub
    
    Public Overloads Sub GetRecordStructureAsync(ByVal request As Lib02.Communication.Protocol, ByVal userState As Object)
        If (Me.GetRecordStructureOperationCompleted Is Nothing) Then
            Me.GetRecordStructureOperationCompleted = AddressOf Me.OnGetRecordStructureOperationCompleted
        End If
        Me.InvokeAsync("GetRecordStructure", New Object() {request}, Me.GetRecordStructureOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetRecordStructureOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRecordStructureCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetRecordStructureCompleted(Me, New GetRecordStructureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no parameters and returns the string in element 0 of the reply; it has no Begin/End
    ''' pair.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.Ralsalia-software.de/CheckPatServerConfiguration", RequestNamespace:="http://www.Ralsalia-software.de/", ResponseNamespace:="http://www.Ralsalia-software.de/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CheckPatServerConfiguration() As String
        Dim results() As Object = Me.Invoke("CheckPatServerConfiguration", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub CheckPatServerConfigurationAsync()
        Me.CheckPatServerConfigurationAsync(Nothing)
    End Sub
    
    Public Overloads Sub CheckPatServerConfigurationAsync(ByVal userState As Object)
        If (Me.CheckPatServerConfigurationOperationCompleted Is Nothing) Then
            Me.CheckPatServerConfigurationOperationCompleted = AddressOf Me.OnCheckPatServerConfigurationOperationCompleted
        End If
        Me.InvokeAsync("CheckPatServerConfiguration", New Object(-1) {}, Me.CheckPatServerConfigurationOperationCompleted, userState)
    End Sub
    
    Private Sub OnCheckPatServerConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.CheckPatServerConfigurationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CheckPatServerConfigurationCompleted(Me, New CheckPatServerConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Forwards to the base class, which cancels the pending InvokeAsync call started with this
    ''' userState. That call's Completed event then reports Cancelled. Calls started through Begin
    ''' methods are not covered by it.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Nothing and the empty string return false before parsing, so the constructor's first Url
        ' assignment does not fail when the base URL has not been set yet.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' System.Uri throws UriFormatException for a relative or badly formed string, and that
        ' exception passes out through the Url setter or the constructor.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class

End Namespace
