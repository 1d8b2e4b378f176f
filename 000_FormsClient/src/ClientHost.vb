Imports MELVANIA.Connect
Imports ObroFen.Data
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
        Return DirectCast(ReadDocument(context, pKey, asRawData)?.MainTable.GetRow(0), ModelRow)
    End Function

    ''' <summary>This host keeps no cache: the record is read from the server.</summary>
    Public Function ReadRecordFromCache(context As String, pkey As String, Optional asRawData As Boolean = False, Optional readCompleteTableAtFirst As Boolean = False) As ModelRow Implements CytaRia.Contracts.IGeneralDataProvider.ReadRecordFromCache
        Return ReadRecord(context, pkey, New List(Of Lib04.Interfaces.IMessage), asRawData)
    End Function

    Public Function GetList(firm As String, qd As Lib04.Query.QueryDescriptor) As DataTable Implements CytaRia.Contracts.IGeneralDataProvider.GetList
        Return _connector.Connection.DoQuery(qd, CType(Nothing, Lib02.Communication.ThinClient.RequestToken))?.FirstDocument?.Data?.Tables(0)
    End Function

    Private Function GetListOfSession(sessionId As String, qd As Lib04.Query.QueryDescriptor) As DataTable Implements PO7DataClassLibrary.IHost.GetList
        Return GetList(qd.Firm, qd)
    End Function

    Public Function GetK000(firm As String) As K000View.K000Table.K000Row Implements PO7DataClassLibrary.IHost.GetK000
        Dim document = LoadDocument(Of K000Document)("P6.K000", "pt")
        Return If(document Is Nothing, Nothing, DirectCast(document.MainTable.GetRow(0), K000View.K000Table.K000Row))
    End Function

    ''' <summary>The message text (BEZEICHNUNG) of the G6.CPME record msgId; the key itself when there is none.</summary>
    Public Function GetCPME_(language As String, msgId As String) As String Implements PO7DataClassLibrary.IHost.GetCPME_
        Dim data = ReadData("G6.CPME", msgId)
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

    Public Function GetKNNNRequestCollectorFactory() As ObroFen.Data.Validation.KNNNRequestCollectorFactory Implements ObroFen.Interfaces.IHost.GetKNNNRequestCollectorFactory
        Return AddressOf ObroFen.Data.KNNN.KNNNRequestCollectorFactory.CreateRequestCollector
    End Function

    Public Function GetRequestCollectorFactory() As ObroFen.Data.Validation.RequestCollectorFactory Implements ObroFen.Interfaces.IHost.GetRequestCollectorFactory
        Return AddressOf ObroFen.Data.KNNN.RequestCollectorFactory.CreateRequestCollector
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
