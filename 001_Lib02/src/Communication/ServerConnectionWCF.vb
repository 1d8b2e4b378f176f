Imports System.ComponentModel
Imports System.IO
Imports System.ServiceModel
Imports System.Threading

Imports Lib02.Security
Imports Lib04.EventBus
Imports Lib04.Common.Enums.Enums

Imports PatConstants

Namespace Communication

  Partial Public Class ServerConnectionWCF
    Inherits ServerConnection

    ''' <summary>
    ''' Declares the WCF connection class on ServerConnection and supplies the callback endpoint
    ''' that turns server-to-client calls into event-bus dispatches. The nested [Shared] class only
    ''' forwards to the static members of ServerConnection and ServerConnectionWCF; its DownloadFile
    ''' is marked obsolete as an error, so calls to it do not compile. Callback receives protected
    ''' protocols, unprotects and deserializes the named parameter into event-bus arguments, and
    ''' runs the dispatch on a pool thread while the WCF thread waits. For service requests it packs
    ''' the serialized, protected response into a new protocol for the owning connection's session.
    ''' </summary>
    Public Class [Shared]

      Public Shared Sub CloseCurrentConnection()

        ServerConnection.CloseCurrentConnection()

      End Sub

      Public Shared Function OpenConnection(loginIdentity As Identity, url As String, _
                                            securitySetting As SecuritySetting, _
                                            cultureInfo As String, version As String) As ServerConnection

        Return ServerConnectionWCF.OpenConnection(loginIdentity, url, securitySetting, cultureInfo, version)

      End Function

      Public Shared Function OpenCurrentConnection(loginIdentity As Identity, url As String, _
                                                    securitySetting As SecuritySetting, _
                                                    cultureInfo As String, version As String) As enumReturnCode

        ' Passes Nothing as the client type.
        Return ServerConnectionWCF.OpenCurrentConnection(loginIdentity, url, securitySetting, cultureInfo, version, Nothing)

      End Function

      <Obsolete("Use ServerConnection.DownloadFile() of a valid ServerConnection-instance instead." &
      vbCrLf & "The behaviour of this method can be achieved with the following statement:" &
      vbCrLf & "If Lib02.Communication.ServerConnection.CurrentConnection IsNot Nothing Then Lib02.Communication.ServerConnection.CurrentConnection.DownloadFile(fileUri, destinationPath)" &
      vbCrLf & "In case of a not existing CurrentConnection the alternative code branch failed anyway.", True)>
      <EditorBrowsable(EditorBrowsableState.Never)>
      Public Shared Sub DownloadFile(fileUri As String, destinationPath As String)
        If ServerConnection.CurrentServerConnection Is Nothing Then
          ServerConnectionWCF.CreateServerConnection(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing).DownloadFile(fileUri, destinationPath)
        Else
          ServerConnection.CurrentServerConnection.DownloadFile(fileUri, destinationPath)
        End If
      End Sub
    End Class

    ''' <summary>
    ''' With UseSynchronizationContext set to False, WCF delivers callbacks on its own threads
    ''' instead of posting them to a UI synchronization context.
    ''' </summary>
    <CallbackBehavior(UseSynchronizationContext:=False)>
    Private Class Callback
      Implements IPatWinServiceWCFCallback
      ''' <summary>
      ''' The owning connection, whose session id and culture are used to build replies.
      ''' </summary>
      Private _serverConnection As ServerConnection

      Public Sub New(owner As ServerConnection)
        _serverConnection = owner
      End Sub

      Public Sub DispatchEvent(eProtected As Protocol) Implements IPatWinServiceWCFCallback.DispatchEvent

        ' The WCF thread waits until the pool thread has dispatched the event, so the call returns
        ' only after the handlers finish; errors are traced, not returned.
        Dim done As New EventWaitHandle(False, EventResetMode.AutoReset)
        ThreadPool.QueueUserWorkItem(
          Sub()
            Try
              Try
                Dim e As Lib04.EventBus.EventArgs = GetEventArgs(eProtected, "e")
                If e IsNot Nothing Then
                  ' CurrentThread runs the handlers on this pool thread.
                  Backbone.Singleton.DispatchEvent(e, enumEventBusRunAt.CurrentThread)
                End If
              Catch ex As Exception
                System.Diagnostics.Trace.TraceError(ex.ToString())
              End Try
            Finally
              done.Set()
            End Try
          End Sub)

        done.WaitOne()
        done.Dispose()

      End Sub

      Public Function DispatchServiceRequest(requestProtected As Protocol) As Protocol Implements IPatWinServiceWCFCallback.DispatchServiceRequest
        Dim ep As Protocol = Nothing
        Dim done As New EventWaitHandle(False, EventResetMode.AutoReset)
        ThreadPool.QueueUserWorkItem(
          Sub()
            Try
              Try
                Dim request As Lib04.EventBus.EventArgs = GetEventArgs(requestProtected, "request")
                ' Built after the arguments are read, so a failure while reading them leaves ep as
                ' Nothing and the caller receives Nothing instead of an error header.
                ep = New Protocol(_serverConnection.Session.SessionId, _serverConnection.CultureInfo)
                If request IsNot Nothing Then
                  Backbone.Singleton.DispatchServiceRequest(request, enumEventBusRunAt.CurrentThread)
                  If request.Response Is Nothing Then
                    ep(0, Nothing) = Nothing
                  Else
                    ' The response is serialized, then protected with the reply itself, and stored
                    ' as the first parameter; a missing response or request stores Nothing there.
                    ep(0, Nothing) = DataProtector.Protect(ep, DataProtector.SerializeBinary(request.Response))
                  End If
                Else
                  ep(0, Nothing) = Nothing
                End If
              Catch ex As Exception
                ' The failure goes back in the reply's error header.
                If ep IsNot Nothing Then ep.Headers.ErrorText = ex.Message
              End Try
            Finally
              done.Set()
            End Try
          End Sub)
        ' Reading ep after the wait sees whatever the pool thread assigned.
        done.WaitOne()
        done.Dispose()
        Return ep
      End Function

      Private Function GetEventArgs(protocol As Protocol, parameterName As String) As Lib04.EventBus.EventArgs

        ' The named parameter is read as a string and unprotected with the request's headers into
        ' a MemoryStream holding the binary-serialized arguments.
        Dim ms As MemoryStream = DirectCast(DataProtector.Unprotect(protocol.Headers, CStr(protocol.Parameters(parameterName, Nothing)), GetType(MemoryStream)), MemoryStream)
        ' The cast throws if the payload is not event-bus arguments; both callers catch that.
        Return DirectCast(DataProtector.DeserializeBinary(ms), Lib04.EventBus.EventArgs)

      End Function

    End Class 'Callback

  End Class 'ServerConnectionWCF


End Namespace 'Lib02.Communication
