Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace Communication

  ''' <summary>
  ''' Builds the WCF channel to PatWinService: a duplex net.tcp binding (e.g.
  ''' net.tcp://host:8085/PatWinService/PatWinServiceWCF) with large messages, pooled by
  ''' PatWinServiceWCFClientMT.
  ''' </summary>
  Public NotInheritable Class Connection

    ''' <summary>
    ''' Identifies this running application towards the server (one value per process).
    ''' </summary>
    Public Shared ReadOnly ApplicationId As New System.Xml.UniqueId()

    Private Sub New()
    End Sub

    Friend Shared Function GetService(owner As ServerConnection, url As String, callback As IPatWinServiceWCFCallback) As PatWinServiceWCFClientMT
      Dim binding As Binding = CreateBinding()
      Dim address As New EndpointAddress(url)
      Return PatWinServiceWCFClientMT.Create(owner,
                                             Function() New PatWinServiceWCFClient(New InstanceContext(callback), binding, address),
                                             owner.ClientId)
    End Function

    Private Shared Function CreateBinding() As NetTcpBinding
      Dim binding As New NetTcpBinding(SecurityMode.None) With {
        .MaxReceivedMessageSize = Integer.MaxValue,
        .MaxBufferSize = Integer.MaxValue,
        .MaxBufferPoolSize = Integer.MaxValue,
        .SendTimeout = TimeSpan.FromMinutes(10),
        .ReceiveTimeout = TimeSpan.FromMinutes(20)
      }
      binding.ReaderQuotas.MaxArrayLength = Integer.MaxValue
      binding.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
      binding.ReaderQuotas.MaxBytesPerRead = Integer.MaxValue
      binding.ReaderQuotas.MaxDepth = 256
      Return binding
    End Function

  End Class

  Partial Public Class PatWinServiceWCFClientMT

    ''' <summary>
    ''' The connection whose requests this pool carries; abort requests go through it.
    ''' </summary>
    Private _serverConnection As ServerConnection

    Friend Shared Function Create(serverConnection As ServerConnection, connectionFactory As Func(Of PatWinServiceWCFClient), clientId As Xml.UniqueId) As PatWinServiceWCFClientMT
      Dim result As New PatWinServiceWCFClientMT(connectionFactory, clientId)
      result._serverConnection = serverConnection
      Return result
    End Function

  End Class

End Namespace
