Imports RabbitMQClient

''' <summary>
''' ClassifyRPCServer host[:port] user password dataFolder: serves "DoClassify" until Enter is
''' pressed (or the input ends).
''' </summary>
Public Module Program
    Public Function Main(args As String()) As Integer
        If args.Length < 4 Then
            Console.Error.WriteLine("Aufruf: ClassifyRPCServer host[:port] user password dataFolder")
            Return 1
        End If
        Dim hostAndPort = args(0).Split(":"c)
        Dim port As Integer? = If(hostAndPort.Length = 2, CInt(hostAndPort(1)), New Integer?())
        Using client As New Client(args(1), args(2), hostAndPort(0), port),
              service As New ClassifyService(client, args(3))
            service.Start()
            Console.WriteLine("ClassifyRPCServer: '{0}' bereit.", ClassifyService.ServiceName)
            Console.ReadLine()
        End Using
        Return 0
    End Function
End Module
