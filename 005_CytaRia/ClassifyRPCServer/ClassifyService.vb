Imports System.IO
Imports CytaRia.P6.DOCL
Imports RabbitMQClient

''' <summary>
''' Registers the RPC "DoClassify" and answers it with the local Classifier. The classifier data
''' are read from a folder: the model "DoclPKey.model", the DOCL data set "DoclPKey.xml" (written
''' with its schema) and the document "DovePKeyToClassify.*".
''' </summary>
Public Class ClassifyService
    Implements IDisposable

    Public Const ServiceName As String = "DoClassify"

    Private ReadOnly _client As Client
    Private ReadOnly _dataFolder As String

    Public Sub New(client As Client, dataFolder As String)
        _client = client
        _dataFolder = dataFolder
    End Sub

    Public Sub Start()
        _client.AddRPCService(ServiceName, AddressOf DoClassify)
    End Sub

    ''' <summary>
    ''' The reply carries DetermineResult, Reply (the class name) and Identifier (the document key);
    ''' a failure comes back as Error = True with its Text.
    ''' </summary>
    Public Function DoClassify(serviceName As String, arg As Object) As Object
        Dim request = TryCast(arg, PropertyBag)
        Dim reply As New PropertyBag()
        Try
            Dim doclPKey = CommonFunctions.NVL(Of String)(request, "DoclPKey", String.Empty)
            Dim dovePKey = CommonFunctions.NVL(Of String)(request, "DovePKeyToClassify", String.Empty)
            Dim documentPath = Directory.GetFiles(_dataFolder, dovePKey & ".*").FirstOrDefault()
            If String.IsNullOrEmpty(doclPKey) OrElse documentPath Is Nothing Then Throw New FileNotFoundException($"Kein Dokument '{dovePKey}' gefunden.")

            Dim dsDocl As New DataSet()
            dsDocl.ReadXml(Path.Combine(_dataFolder, doclPKey & ".xml"), XmlReadMode.ReadSchema)
            Dim mimeType = MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(documentPath, False)
            Dim result As DetermineResult
            Using modelStream = File.OpenRead(Path.Combine(_dataFolder, doclPKey & ".model")),
                  documentStream = File.OpenRead(documentPath)
                result = New Classifier().ClassifyFile(modelStream, dsDocl, documentStream, mimeType)
            End Using

            If result.ErrorMessages.Count > 0 Then
                reply("Error") = True
                reply("Text") = String.Join(Environment.NewLine, result.ErrorMessages)
            Else
                reply("DetermineResult") = result
                reply("Reply") = result.ClassName
                reply("Identifier") = dovePKey
            End If
        Catch ex As Exception
            reply("Error") = True
            reply("Text") = ex.Message
        End Try
        Return reply
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _client.RemoveRPCService(ServiceName)
    End Sub
End Class
