Imports MELVANIA.Connect
Imports ObroFen.Data
Imports ObroFen.Common.Enums
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.P6.K000

''' <summary>
''' The program's side of the contracts the parts leave to their host: 032's IHost and IGetDocumentCallback (registered
''' in ModelDocument.GeneralServiceProvider) and CytaRia's IGeneralDataProvider and IUserInteractionProvider.
''' Records and lists come from the logged-in Connector; questions to the user are WinForms message boxes.
''' </summary>
Public Class ClientHost
    Implements ObroFen.Interfaces.IServiceProvider,
               PO7DataClassLibrary.IHost,
               PO7DataClassLibrary.IGetDocumentCallback,
               CytaRia.Contracts.IGeneralDataProvider,
               CytaRia.Contracts.IUserInteractionProvider

    Private ReadOnly _connector As Connector

    Public Sub New(connector As Connector)
        _connector = connector
    End Sub

    ''' <summary>Makes this host the one the model documents ask.</summary>
    Public Sub Register()
        ModelDocument.GeneralServiceProvider = Me
    End Sub

#Region "IServiceProvider"

    Public Function GetService(serviceType As Type) As Object Implements IServiceProvider.GetService
        Return If(serviceType.IsInstanceOfType(Me), Me, Nothing)
    End Function

    Public Function GetService(Of TService)() As TService Implements ObroFen.Interfaces.IServiceProvider.GetService
        Return CType(GetService(GetType(TService)), TService)
    End Function

#End Region

#Region "Records and lists"

    ''' <summary>The record as the document of its context's model class, loaded from the server's data.</summary>
    Private Function LoadDocument(Of TDocument As {ModelDocument, New})(context As String, pKey As String) As TDocument
        Dim data = ReadData(context, pKey)
        If data Is Nothing Then Return Nothing
        Dim document As New TDocument() With {.Firm = _connector.ConnectionData.Identity.Source, .Context = context}
        document.Load(data)
        Return document
    End Function

    Friend Function ReadData(context As String, pKey As String) As DataSet
        If Not _connector.ExistsDocument(context, pKey) Then Return Nothing
        Return _connector.GetDocument(context, pKey)
    End Function

    ''' <summary>
    ''' The record as the document of its context's model class (PO7's ModelDocumentTypeProvider), or as stored (raw, a
    ''' UniversalDocument of the server's data); Nothing when there is none.
    ''' </summary>
    Public Function ReadDocument(context As String, pKey As String, Optional asRawData As Boolean = False) As ModelDocument
        Dim data = ReadData(context, pKey)
        If data Is Nothing Then Return Nothing
        Dim type = PO7DataClassLibrary.Runtime.ModelDocumentTypeProvider.GetType(context)
        If asRawData OrElse type Is GetType(UniversalDocument) Then Return New UniversalDocument(data, data.Tables(0).TableName)
        Dim document = DirectCast(Activator.CreateInstance(type), ModelDocument)
        document.Firm = _connector.ConnectionData.Identity.Source
        document.Context = context
        document.Load(data)
        Return document
    End Function

    Public Function ReadRecord(context As String, pKey As String, ByRef messages As List(Of Lib04.Interfaces.IMessage), Optional asRawData As Boolean = False) As ModelRow Implements CytaRia.Contracts.IGeneralDataProvider.ReadRecord
        Return ReadDocument(context, pKey, asRawData)?.MainTable.GetRow(0)
    End Function

    ''' <summary>This host keeps no cache: the record is read from the server.</summary>
    Public Function ReadRecordFromCache(context As String, pkey As String, Optional asRawData As Boolean = False, Optional readCompleteTableAtFirst As Boolean = False) As ModelRow Implements CytaRia.Contracts.IGeneralDataProvider.ReadRecordFromCache
        Return ReadRecord(context, pkey, New List(Of Lib04.Interfaces.IMessage), asRawData)
    End Function

    Public Function GetList(firm As String, qd As Lib04.Query.QueryDescriptor) As DataTable Implements CytaRia.Contracts.IGeneralDataProvider.GetList
        Return _connector.Connection.DoQuery(qd, CType(Nothing, Lib02.Communication.ThinClient.RequestToken))?.FirstDocument?.Data?.Tables(0)
    End Function

    ''' <summary>
    ''' The host the model documents ask now: 032's rules (VlHlp) keep the first host they are given, the program registers
    ''' a new one at each login.
    ''' </summary>
    Private ReadOnly Property Current As ClientHost
        Get
            Return If(ModelDocument.GeneralServiceProvider?.GetService(Of ClientHost)(), Me)
        End Get
    End Property

    Private Function GetListOfSession(sessionId As String, qd As Lib04.Query.QueryDescriptor) As DataTable Implements PO7DataClassLibrary.IHost.GetList
        Return Current.GetList(qd.Firm, qd)
    End Function

    Public Function GetK000(firm As String) As K000View.K000Table.K000Row Implements PO7DataClassLibrary.IHost.GetK000
        Dim document = Current.LoadDocument(Of K000Document)("P6.K000", "pt")
        Return If(document Is Nothing, Nothing, DirectCast(document.MainTable.GetRow(0), K000View.K000Table.K000Row))
    End Function

    ''' <summary>The message text (BEZEICHNUNG) of the G6.CPME record msgId; the key itself when there is none.</summary>
    Public Function GetCPME_(language As String, msgId As String) As String Implements PO7DataClassLibrary.IHost.GetCPME_
        Dim data = Current.ReadData("G6.CPME", msgId)
        If data Is Nothing OrElse Not data.Tables(0).Columns.Contains("BEZEICHNUNG") Then Return msgId
        Return Convert.ToString(data.Tables(0).Rows(0)("BEZEICHNUNG"))
    End Function

    ''' <summary>The file's path in the container of the directory verzId of the client's path settings (018 PathSetting).</summary>
    Public Function GetPath(sessionId As String, firm As String, verzId As String, container As String, filename As String) As String Implements PO7DataClassLibrary.IHost.GetPath
        Return IO.Path.Combine(Int01Clt.AlgCls.allSettings.pathSettings.PathAbsolute(verzId), If(container, ""), If(filename, ""))
    End Function

#End Region

#Region "Documents on demand"

    ''' <summary>The firm's record (G6.FRMN, keyed by the firm).</summary>
    Public Function GetFrmnDocument() As PO7DataClassLibrary.G6.FRMN.FRMNDocument Implements PO7DataClassLibrary.IGetDocumentCallback.GetFrmnDocument
        Return LoadDocument(Of PO7DataClassLibrary.G6.FRMN.FRMNDocument)("G6.FRMN", _connector.ConnectionData.Identity.Source)
    End Function

    ''' <summary>The firm's K000 parameters (the record "pt", as the Connector reads it after the login).</summary>
    Public Function GetK000Document() As PO7DataClassLibrary.P6.K000.K000Document Implements PO7DataClassLibrary.IGetDocumentCallback.GetK000Document
        Return LoadDocument(Of PO7DataClassLibrary.P6.K000.K000Document)("P6.K000", "pt")
    End Function

    ''' <summary>The firm's FIPA parameters (the record "pt", like K000).</summary>
    Public Function GetFipaDocument() As PO7DataClassLibrary.P6.FIPA.FIPADocument Implements PO7DataClassLibrary.IGetDocumentCallback.GetFipaDocument
        Return LoadDocument(Of PO7DataClassLibrary.P6.FIPA.FIPADocument)("P6.FIPA", "pt")
    End Function

    Public Function GetPersonInChargeDoc(pkey As String) As PO7DataClassLibrary.P6.K067.K067Document Implements PO7DataClassLibrary.IGetDocumentCallback.GetPersonInChargeDoc
        Return LoadDocument(Of PO7DataClassLibrary.P6.K067.K067Document)("P6.K067", pkey)
    End Function

#End Region

#Region "Validation factories"

    ''' <summary>
    ''' The lookups (KNNN requests) of a model document's validation: once the document has added them and the collector is
    ''' sealed, they go to the server, which reads them from its records, and come back with what it read.
    ''' </summary>
    Public Function GetKNNNRequestCollectorFactory() As ObroFen.Data.Validation.KNNNRequestCollectorFactory Implements ObroFen.Interfaces.IHost.GetKNNNRequestCollectorFactory
        Return Function(firm, identifier)
                   Dim collector = ObroFen.Data.KNNN.KNNNRequestCollectorFactory.CreateRequestCollector(firm, identifier)
                   AddHandler collector.Sealed, Sub(sender, e)
                                                    If collector.GetUnionExpressions().Any() Then collector.StreamIn(AnswerRequests("knnnRequestCollector", collector.StreamOut(enumContentType.metadata Or enumContentType.data)), True)
                                                End Sub
                   Return collector
               End Function
    End Function

    ''' <summary>
    ''' The references of a model document's validation (does the record exist?): sealed when the validation first asks,
    ''' they go to the server and come back answered.
    ''' </summary>
    Public Function GetRequestCollectorFactory() As ObroFen.Data.Validation.RequestCollectorFactory Implements ObroFen.Interfaces.IHost.GetRequestCollectorFactory
        Return Function(firm, context)
                   Dim collector = ObroFen.Data.KNNN.RequestCollectorFactory.CreateRequestCollector(firm, context)
                   AddHandler collector.Sealead, Sub(sender, e) collector.StreamIn(AnswerRequests("requestCollector", collector.StreamOut(enumContentType.metadata Or enumContentType.data)))
                   Return collector
               End Function
    End Function

    ''' <summary>
    ''' Has the server answer the streamed requests (GenQuery "AnswerValidationRequests") through the connection of the host
    ''' the model documents ask now: ObroFen keeps the first factories it is given.
    ''' </summary>
    Private Function AnswerRequests(name As String, requests As Byte()) As Byte()
        Dim data As DataSet = Nothing
        Lib02.DataFacadeRequest.AddServerParam(data, name, GetType(Byte()), requests)
        Dim response = Current._connector.Connection.GenQuery("AnswerValidationRequests", "NONE", data)
        If response Is Nothing OrElse response.ServerErrorCode <> enumReturnCode.NoError OrElse response.FirstDocument?.Data Is Nothing Then
            Throw New InvalidOperationException("The server did not answer the validation's requests: " & response?.GetErrorMessage())
        End If
        Return DirectCast(response.FirstDocument.Data.Tables(CN_PARAMS).Rows(0)(name), Byte())
    End Function

#End Region

#Region "User interaction"

    Public Function MessageBox(sessionId As String, title As String, msg As String, Optional buttons As MsgBoxStyle = MsgBoxStyle.YesNo, Optional defaultResult As MsgBoxResult = MsgBoxResult.Cancel) As MsgBoxResult Implements PO7DataClassLibrary.IHost.MessageBox
        Return Microsoft.VisualBasic.Interaction.MsgBox(msg, buttons, title)
    End Function

    Public Function MessageBox(msgText As String, Optional title As String = Nothing, Optional buttons As enumButtonMode = enumButtonMode.OK) As enumDialogResult Implements CytaRia.Contracts.IUserInteractionProvider.MessageBox
        Dim result = Global.System.Windows.Forms.MessageBox.Show(msgText, title, If(buttons = enumButtonMode.YesNo, MessageBoxButtons.YesNo, MessageBoxButtons.OK))
        Return If(result = DialogResult.Yes, enumDialogResult.YES, If(result = DialogResult.No, enumDialogResult.NO, enumDialogResult.OK))
    End Function

#End Region

End Class
