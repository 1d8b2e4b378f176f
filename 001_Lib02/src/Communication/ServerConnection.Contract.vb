Imports System.Windows.Forms
Imports Lib02.Communication.IO

Namespace Communication
    Partial Public MustInherit Class ServerConnection

        ''' <summary>
        ''' The file operations (content streams, check-out/check-in, versions) of this connection.
        ''' </summary>
        Public ReadOnly Property File As Global.Lib02.Communication.FileActions

        ''' <summary>
        ''' Identifies this client towards the server (the application id unless given).
        ''' </summary>
        Public ReadOnly Property ClientId As System.Xml.UniqueId

        ' The operations of the WCF contract, each carried out by the concrete connection
        ' (ServerConnectionWCF) over its channel.

        Public MustOverride Function InitService(request As Protocol) As Protocol Implements IPatWinServiceWCF.InitService
        Protected MustOverride Function ExitService(request As Protocol) As Protocol Implements IPatWinServiceWCF.ExitService
        Public MustOverride Function GenQuery(request As Protocol) As Protocol Implements IPatWinServiceWCF.GenQuery
        Public MustOverride Function GetRecordStructure(request As Protocol) As Protocol Implements IPatWinServiceWCF.GetRecordStructure
        Public MustOverride Function ImportCertification(request As Protocol) As Protocol Implements IPatWinServiceWCF.ImportCertification
        Public MustOverride Function RegisterClientCertification(request As Protocol) As Protocol Implements IPatWinServiceWCF.RegisterClientCertification
        Protected MustOverride Function TestService(version As String) As Integer Implements IPatWinServiceWCF.TestService
        Protected MustOverride Function CheckPatServerConfiguration() As Integer Implements IPatWinServiceWCF.CheckPatServerConfiguration
        Protected MustOverride Function Ping(request As Protocol) As Boolean Implements IPatWinServiceWCF.Ping
        Protected MustOverride Sub InternalMemoryUsage(id As String) Implements IPatWinServiceWCF.InternalMemoryUsage
        Protected MustOverride Function CountOpenTransactions() As Integer Implements IPatWinServiceWCF.CountOpenTransactions
        Protected MustOverride Function GenContentStreamRequest(action As enumContentStreamAction, request As ContentStream) As ContentStream Implements IPatWinServiceWCF.GenContentStreamRequest
        Public MustOverride Function GetMaxChunkSize() As Long Implements IPatWinServiceWCF.GetMaxChunkSize
        Protected MustOverride Function DownloadFile(dlReq As DownloadRequest) As DownloadStream Implements IPatWinServiceWCF.DownloadFile
        Protected MustOverride Sub Uploadfile(filestream As UploadStream) Implements IPatWinServiceWCF.UploadFile

        ' File transfer, asynchronous queries and the connection's own state.

        Public MustOverride Sub Uploadfile(filename As String, ds As DataSet, isDirectUpload As Boolean, ByRef ex As Exception, Optional uploadGuid As String = Nothing)
        Public MustOverride Function DownloadFile(dsExtRes As DataSet, destFolder As String, Optional destFilename As String = Nothing) As String
        Public MustOverride Sub DownloadFile(fileUri As String, destinationPath As String)
        Public MustOverride Sub CloseConnection(thread As System.Threading.Thread)
        Public MustOverride ReadOnly Property MaxSimultaneousServerRequests() As Integer
        Public MustOverride Function BeginGenQuery(request As Protocol, callback As AsyncCallback, asyncState As Object, syncControl As Control, allowSynchronous As Boolean) As IAsyncResult
        Public MustOverride Function BeginGenQuery(request As Protocol, callback As AsyncCallback, asyncState As Object, syncDispatcher As System.Windows.Threading.Dispatcher, allowSynchronous As Boolean) As IAsyncResult
        Public MustOverride Function EndGenQuery(ar As IAsyncResult) As Protocol

        ''' <summary>Size of the buffer a content stream is read into, chunk by chunk.</summary>
        Private Const ciBufferLength As Integer = 81920

    End Class

    Partial Public Class ServerConnectionWCF

        ''' <summary>How many requests may run at the server at once (set by the type initialiser).</summary>
        Private Shared _maxSimultaneousServerRequests As Integer

    End Class
End Namespace
