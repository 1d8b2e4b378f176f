Imports System.ServiceModel
Namespace Communication
''' <summary>
''' Declares a duplex contract: any client must supply an object implementing
''' IPatWinServiceWCFCallback, and ConfigurationName binds the contract to the endpoint
''' configuration entry with that name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("System.ServiceModel", "4.0.0.0"),
 ServiceContract(CallbackContract:=GetType(IPatWinServiceWCFCallback), ConfigurationName:="IPatWinServiceWCF")> _
Public Interface IPatWinServiceWCF
    ''' <summary>
    ''' WCF matches each call by its Action and ReplyAction strings, not by the method name.
    ''' Renaming a method keeps the wire format, but changing a string breaks peers that still send
    ''' the old one. Most operations take and return a Protocol, so requests and replies share one
    ''' envelope type.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/InitService", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/InitServiceResponse")>
    Function InitService(request As Protocol) As Protocol
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/ExitService", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/ExitServiceResponse")>
    Function ExitService(request As Protocol) As Protocol
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/GenQuery", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/GenQueryResponse")>
    Function GenQuery(request As Protocol) As Protocol
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/GetRecordStructure", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/GetRecordStructureResponse")>
    Function GetRecordStructure(request As Protocol) As Protocol
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/ImportCertification", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/ImportCertificationResponse")>
    Function ImportCertification(request As Protocol) As Protocol
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/RegisterClientCertification", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/RegisterClientCertificationResponse")>
    Function RegisterClientCertification(request As Protocol) As Protocol
    ''' <summary>
    ''' TestService and CheckPatServerConfiguration return a bare integer instead of a Protocol
    ''' reply.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/TestService", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/TestServiceResponse")>
    Function TestService(version As String) As Integer
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/CheckPatServerConfiguration", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/CheckPatServerConfigurationResponse")>
    Function CheckPatServerConfiguration() As Integer
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/Ping", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/PingResponse")>
    Function Ping(request As Protocol) As Boolean
    ''' <summary>
    ''' A Sub without IsOneWay is still request-reply, so the caller waits for an empty reply before
    ''' it continues.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/InternalMemoryUsage", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/InternalMemoryUsageResponse")>
    Sub InternalMemoryUsage(ByVal id As String)
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/CountOpenTransactions", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/CountOpenTransactionsResponse")>
    Function CountOpenTransactions() As Integer

    ''' <summary>
    ''' The ReplyAction ends in GenContentStreamResponse rather than
    ''' GenContentStreamRequestResponse, and replies are matched by that string. The
    ''' enumContentStreamAction value travels with the ContentStream in the same request.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/GenContentStreamRequest", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/GenContentStreamResponse")>
    Function GenContentStreamRequest(ByVal action As IO.enumContentStreamAction, request As IO.ContentStream) As IO.ContentStream
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/GetMaxChunkSize", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/GetMaxChunkSizeResponse")>
    Function GetMaxChunkSize() As Long
    ''' <summary>
    ''' DownloadFile and UploadFile exchange DownloadRequest, DownloadStream and UploadStream
    ''' instead of a Protocol. UploadFile is request-reply too, so it returns only after the service
    ''' replies.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/DownloadFile", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/DownloadFileResponse")>
    Function DownloadFile(dlReq As DownloadRequest) As DownloadStream
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/UploadFile", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/UploadFileResponse")>
    Sub UploadFile(filestream As UploadStream)

End Interface


''' <summary>
''' These are the operations the service calls back on the client over the duplex channel opened
''' through IPatWinServiceWCF.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("System.ServiceModel", "4.0.0.0")>
Public Interface IPatWinServiceWCFCallback
    ''' <summary>
    ''' One-way: the service sends the event without waiting for any reply, which is why it has no
    ''' ReplyAction and must remain a Sub.
    ''' </summary>
    <OperationContract(IsOneWay:=True, Action:="http://tempuri.org/IPatWinServiceWCF/DispatchEvent")>
    Sub DispatchEvent(e As Protocol)
    ''' <summary>
    ''' Request-reply: the service blocks until the client's handler returns a Protocol.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IPatWinServiceWCF/DispatchServiceRequest", ReplyAction:="http://tempuri.org/IPatWinServiceWCF/DispatchServiceRequestResponse")>
    Function DispatchServiceRequest(request As Protocol) As Protocol
End Interface

End Namespace
