' Exposes a duplex WCF client for the contract IPatWinServiceWCF. Each contract method forwards
' its arguments unchanged to the channel that DuplexClientBase builds from the callback context
' and endpoint given at construction, and returns the server's reply as is. The client also
' republishes the five state-change events of its own communication object as typed events whose
' arguments keep the original sender and event data. A + operator pairs a client with a TimeSpan
' in a Lifetime. All calls share one channel, so once it has faulted or closed, further forwarded
' calls fail with the usual WCF exceptions.
Option Strict On
Option Explicit On
Imports PatConstants


Namespace Communication
    '''<summary>
    '''Zusammenfassende Beschreibung für PatWinServiceWCFClient
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
    Public Class PatWinServiceWCFClient
        Inherits Global.System.ServiceModel.DuplexClientBase(Of Global.Lib02.Communication.IPatWinServiceWCF)
        Implements Global.Lib02.Communication.IPatWinServiceWCF

        ''' <summary>
        ''' The callback instance context receives the server's duplex callbacks, and the endpoint
        ''' is taken from the application configuration.
        ''' </summary>
        Public Sub New(ByVal callbackInstance As Global.System.ServiceModel.InstanceContext)
            MyBase.New(callbackInstance)
        End Sub
        Public Sub New(ByVal callbackInstance As Global.System.ServiceModel.InstanceContext, ByVal endpointConfigurationName As String)
            MyBase.New(callbackInstance, endpointConfigurationName)
        End Sub
        ''' <summary>
        ''' The string address overrides the address of the named configuration endpoint, while that
        ''' endpoint's binding and behaviors stay in effect.
        ''' </summary>
        Public Sub New(ByVal callbackInstance As Global.System.ServiceModel.InstanceContext, ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(callbackInstance, endpointConfigurationName, remoteAddress)
        End Sub
        Public Sub New(ByVal callbackInstance As Global.System.ServiceModel.InstanceContext, ByVal endpointConfigurationName As String, ByVal remoteAddress As Global.System.ServiceModel.EndpointAddress)
            MyBase.New(callbackInstance, endpointConfigurationName, remoteAddress)
        End Sub
        ''' <summary>
        ''' Binding and address are supplied in code, so no configuration entry is needed for this
        ''' overload.
        ''' </summary>
        Public Sub New(ByVal callbackInstance As Global.System.ServiceModel.InstanceContext, ByVal binding As Global.System.ServiceModel.Channels.Binding, ByVal remoteAddress As Global.System.ServiceModel.EndpointAddress)
            MyBase.New(callbackInstance, binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Each Protocol-based operation below follows the same pattern. The request object is
        ''' passed through MyBase.Channel and the server's Protocol reply is returned unchanged.
        ''' Communication failures surface as exceptions thrown by the channel.
        ''' </summary>
        Public Function InitService(ByVal request As Protocol) As Protocol Implements IPatWinServiceWCF.InitService
            Return MyBase.Channel.InitService(request)
        End Function

        Public Function ExitService(ByVal request As Protocol) As Protocol Implements IPatWinServiceWCF.ExitService
            Return MyBase.Channel.ExitService(request)
        End Function


        Public Function GenQuery(ByVal request As Protocol) As Protocol Implements IPatWinServiceWCF.GenQuery
            Return MyBase.Channel.GenQuery(request)
        End Function

        Public Function GetRecordStructure(ByVal request As Protocol) As Protocol Implements IPatWinServiceWCF.GetRecordStructure
            Return MyBase.Channel.GetRecordStructure(request)
        End Function
        Public Function ImportCertification(ByVal request As Protocol) As Protocol Implements IPatWinServiceWCF.ImportCertification
            Return MyBase.Channel.ImportCertification(request)
        End Function

        Public Function RegisterClientCertification(ByVal request As Protocol) As Protocol Implements IPatWinServiceWCF.RegisterClientCertification
            Return MyBase.Channel.RegisterClientCertification(request)
        End Function
        Public Function TestService(ByVal version As String) As Integer Implements IPatWinServiceWCF.TestService
            Return MyBase.Channel.TestService(version)
        End Function

        Public Function CheckPatServerConfiguration() As Integer Implements IPatWinServiceWCF.CheckPatServerConfiguration
            Return MyBase.Channel.CheckPatServerConfiguration()
        End Function

        Public Function Ping(ByVal request As Protocol) As Boolean Implements IPatWinServiceWCF.Ping
            Return MyBase.Channel.Ping(request)
        End Function

        Public Sub InternalMemoryUsage(ByVal id As String) Implements IPatWinServiceWCF.InternalMemoryUsage
            MyBase.Channel.InternalMemoryUsage(id)
        End Sub
        Public Function CountOpenTransactions() As Integer Implements IPatWinServiceWCF.CountOpenTransactions
            Return MyBase.Channel.CountOpenTransactions
        End Function


        ''' <summary>
        ''' A single operation serves several stream actions, because the action value travels
        ''' together with the ContentStream. The reply is the server's ContentStream.
        ''' </summary>
        Public Function GenContentStreamRequest(ByVal action As IO.enumContentStreamAction, ByVal request As IO.ContentStream) As IO.ContentStream Implements IPatWinServiceWCF.GenContentStreamRequest
            Return MyBase.Channel.GenContentStreamRequest(action, request)
        End Function
        ''' <summary>
        ''' The value is fetched from the server on every call, and nothing is cached in this
        ''' client.
        ''' </summary>
        Public Function GetMaxChunkSize() As Long Implements IPatWinServiceWCF.GetMaxChunkSize
            Return MyBase.Channel.GetMaxChunkSize()
        End Function
        ''' <summary>
        ''' The returned DownloadStream holds the transferred stream in its body. Disposing it
        ''' closes DataStream and sets the field to Nothing.
        ''' </summary>
        Public Function DownloadFile(ByVal dlReq As DownloadRequest) As DownloadStream Implements IPatWinServiceWCF.DownloadFile
            Return MyBase.Channel.DownloadFile(dlReq)
        End Function

        Public Sub UploadFile(ByVal filestream As UploadStream) Implements IPatWinServiceWCF.UploadFile
            MyBase.Channel.UploadFile(filestream)
        End Sub

        'Untenstehende Konstante soll als Warnhiweis für versehentlichen Aufruf dieser
        '_alten_ Variante der Datenbereitstellung dienen
        <Obsolete("nur zu Compiler-Prüfzwecken", True)> Private Sub CheckNamespace()
            ' Abort tears the channel down at once, without a graceful close. Because the Obsolete
            ' attribute has its error flag set, any reference to this method is a compile error.
            MyBase.Abort()
        End Sub
        Public Overloads Shared Operator +(arg0 As PatWinServiceWCFClient, arg1 As TimeSpan) As Common.Generic.Lifetime(Of PatWinServiceWCFClient)
            ' A Nothing client yields Nothing rather than a Lifetime. For example, Nothing +
            ' TimeSpan.FromMinutes(5) returns Nothing, and no Lifetime object is created.
            Return If(arg0 Is Nothing, Nothing, New Common.Generic.Lifetime(Of PatWinServiceWCFClient)(arg0, arg1))
        End Operator


        ''' <summary>
        ''' As a WithEvents field initialized with Me, this field is assigned in every constructor
        ''' after the base constructor runs. That assignment wires the Handles clauses below to the
        ''' client's own communication-state events.
        ''' </summary>
        Private WithEvents _communicationObject As System.ServiceModel.ICommunicationObject = Me
        Public Event Closed As EventHandler(Of PatWinServiceWCFClient.EventArgs)
        Private Sub OnClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _communicationObject.Closed
            ' The event is re-raised with Me as sender, so subscribers get the typed client, while
            ' InnerSender keeps the original sender object.
            RaiseEvent Closed(Me, New PatWinServiceWCFClient.EventArgs(sender, e))
        End Sub
        ''' <summary>
        ''' Closing fires before the channel shuts down, and Closed fires after it has shut down.
        ''' </summary>
        Public Event Closing As EventHandler(Of PatWinServiceWCFClient.EventArgs)
        Private Sub OnClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles _communicationObject.Closing
            RaiseEvent Closing(Me, New PatWinServiceWCFClient.EventArgs(sender, e))
        End Sub
        ''' <summary>
        ''' After Faulted the channel can no longer be used, so further calls need a newly created
        ''' client.
        ''' </summary>
        Public Event Faulted As EventHandler(Of PatWinServiceWCFClient.EventArgs)
        Private Sub OnFaulted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _communicationObject.Faulted
            RaiseEvent Faulted(Me, New PatWinServiceWCFClient.EventArgs(sender, e))
        End Sub
        Public Event Opened As EventHandler(Of PatWinServiceWCFClient.EventArgs)
        Private Sub OnOpened(ByVal sender As Object, ByVal e As System.EventArgs) Handles _communicationObject.Opened
            RaiseEvent Opened(Me, New PatWinServiceWCFClient.EventArgs(sender, e))
        End Sub
        Public Event Opening As EventHandler(Of PatWinServiceWCFClient.EventArgs)
        Private Sub OnOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles _communicationObject.Opening
            RaiseEvent Opening(Me, New PatWinServiceWCFClient.EventArgs(sender, e))
        End Sub
        ''' <summary>
        ''' Wraps the base class event data so that handlers of the typed events still see the
        ''' original sender and EventArgs.
        ''' </summary>
        Public Class EventArgs
            Inherits System.EventArgs
            ''' <summary>Verweis auf das EventArg-Objekt des eigentlichen Senders</summary>
            ''' <remarks></remarks>
            Public ReadOnly InnerEventArgs As System.EventArgs
            ''' <summary>Verweis auf das eigentliche Sender-Objekt</summary>
            ''' <remarks></remarks>
            Public ReadOnly InnerSender As Object
            ''' <summary>
            ''' Verweis auf das eigentliche Sender-Objekt
            ''' </summary>
            ''' <remarks></remarks>
            Public Sub New(ByVal innerSender As Object, ByVal innerEventArgs As System.EventArgs)
                Me.InnerSender = innerSender
                Me.InnerEventArgs = innerEventArgs
            End Sub
        End Class
    End Class

End Namespace
