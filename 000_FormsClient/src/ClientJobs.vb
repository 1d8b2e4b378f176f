Imports System.IO
Imports MELVANIA.Connect
Imports MELVANIA.Data

''' <summary>
''' The menu's jobs without the window: each hands on to the parts' own classes on the logged-in Connector.
''' </summary>
Public Class ClientJobs
    Implements IDisposable

    Private ReadOnly _connector As Connector
    Private _fileActions As Int01Clt.FileActions
    Private _mainConnection As Lib02.Communication.ThinClient

    Public Sub New(connector As Connector)
        _connector = connector
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _mainConnection?.Dispose()
        _mainConnection = Nothing
    End Sub

    ''' <summary>
    ''' Int01Clt's FileActions works on the client's main server connection (ServerConnection.CurrentServerConnection):
    ''' a ThinClient opened as the main connection with the identity the Connector logged in with.
    ''' </summary>
    Private Function FileActions() As Int01Clt.FileActions
        If _mainConnection Is Nothing Then
            Dim connection = Lib02.Communication.ThinClient.CreateInstance(_connector.ConnectionData.ServiceAddress, _connector.Connection.Identity, _connector.ConnectionData.Identity.CultureName, True)
            Dim state = connection.OpenConnection()
            If state <> PatConstants.enumReturnCode.OK Then
                connection.Dispose()
                Throw New ResponseException(state)
            End If
            _mainConnection = connection
            _fileActions = New Int01Clt.FileActions()
        End If
        Return _fileActions
    End Function

    ''' <summary>A new record of the context as the server prepares it (not stored yet).</summary>
    Public Function NewRecord(context As String) As IDataDocument
        Return _connector.NewDocument(context)
    End Function

    ''' <summary>Stores the record: an update when it exists on the server, else it is created.</summary>
    Public Function SaveRecord(doc As IDataDocument) As IDataDocument
        If _connector.ExistsDocument(doc) Then
            _connector.UpdateDocument(doc, String.Empty)
            Return _connector.GetDataDocument(doc.Context, doc.Id, String.Empty)
        End If
        Return DirectCast(_connector.CreateDocument(doc, String.Empty), IDataDocument)
    End Function

    Public Sub DeleteRecord(doc As IDataDocument)
        _connector.DeleteDocument(doc)
    End Sub

    ''' <summary>Imports the file into P6.DOVE and gives the key of the new record.</summary>
    Public Function ImportFile(path As String) As String
        Using args = MELVANIA.Connect.File.ImportArgumentsFactory.CreateP6DoveImportArguments()
            args.Path = path
            ' The record's data: an empty P6.DOVE record as the server prepares it.
            args.Data = _connector.NewDocument("P6.DOVE").Data
            _connector.ImportFile(args)
            Return DirectCast(args, IDataDocument).Id
        End Using
    End Function

    ''' <summary>Fetches the content of a P6.DOVE record into a file of the folder (named after the original file) and gives its path.</summary>
    Public Function GetContent(id As String, folder As String) As String
        Dim record = _connector.GetDocument("P6.DOVE", id).Tables(0).Rows(0)
        Dim name = If(record.Table.Columns.Contains("ORIGINALFILENAME") AndAlso Not record.IsNull("ORIGINALFILENAME"), record("ORIGINALFILENAME"), record("VERBDATEI"))
        Directory.CreateDirectory(folder)
        Dim target = Path.Combine(folder, id & "_" & Path.GetFileName(CStr(name)))
        Using file = _connector.File.GetFile(id), output = System.IO.File.Create(target)
            file.Stream.Position = 0
            file.Stream.CopyTo(output)
        End Using
        Return target
    End Function

    ''' <summary>Checks the document's content out (018 FileActions) into a file of the folder for editing.</summary>
    Public Function CheckOut(id As String, folder As String) As String
        Dim result = FileActions().CheckOut(Lib02.Communication.ObjectTypeId.P6.DOVE, id)
        If result.Failure IsNot Nothing Then Throw result.Failure
        Return GetContent(id, folder)
    End Function

    ''' <summary>Checks the edited file in as the document's new content (018 FileActions).</summary>
    Public Sub CheckIn(id As String, editedFile As String)
        Using content = System.IO.File.OpenRead(editedFile)
            Dim stored = FileActions().SetContentStream(Lib02.Communication.ObjectTypeId.P6.DOVE, id, content)
            If stored.Failure IsNot Nothing Then Throw stored.Failure
        End Using
        Dim checkedIn = FileActions().CheckIn(Lib02.Communication.ObjectTypeId.P6.DOVE, id, True, String.Empty)
        If checkedIn.Failure IsNot Nothing Then Throw checkedIn.Failure
    End Sub

    ''' <summary>Converts the document to PDF (022 DocumentConverter; the format follows the target's extension).</summary>
    Public Shared Sub ConvertToPdf(source As String, target As String)
        Using converter As New MELVANIA.Documents.Convert.DocumentConverter()
            converter.Convert(source, target)
        End Using
        ' The converter logs a failure and removes the damaged target: no target, no PDF.
        If Not File.Exists(target) OrElse New FileInfo(target).Length = 0 Then Throw New InvalidOperationException("The document could not be converted to PDF: " & source)
    End Sub

    ''' <summary>
    ''' Validates the case with CytaRia's case rules (BusinessLogic.P6.Akte), then with its own model's rules (032
    ''' AKTEDocument.Validate: references and lookups answered by the server through the host's collectors): the host reads
    ''' the reference records and asks the user where a rule asks; gives the messages of both, each as "column: text".
    ''' </summary>
    Public Shared Function ValidateCase(host As ClientHost, firm As String, language As String, caseRow As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow) As List(Of String)
        Dim messages As New CaseFeedBack()
        Dim rules As New CytaRia.BusinessLogic.P6.Akte(firm, "P6.AKTE", Guid.NewGuid().ToString(), language, host, host)
        rules.Validate(caseRow, messages)
        Dim document = DirectCast(caseRow.Table, ObroFen.Data.Specialized.ModelTable).Document
        If String.IsNullOrEmpty(document.Firm) Then document.Firm = firm
        For Each result In document.Validate()
            messages.Entries.Add(If(result.Column Is Nothing, "", result.Column.Name & ": ") & result.Message)
        Next
        ' The rules and the model's own checks may report the same fault: each message is given once.
        Return messages.Entries.Distinct().ToList()
    End Function

    ''' <summary>Collects the messages the case rules add.</summary>
    Private Class CaseFeedBack
        Implements Int02.IFeedBack

        Public ReadOnly Entries As New List(Of String)

        Public ReadOnly Property CultureInfo As Globalization.CultureInfo Implements Int02.IFeedBack.CultureInfo
            Get
                Return Globalization.CultureInfo.CurrentCulture
            End Get
        End Property

        Public Function AddFeedBack(iFirm As String, context As String, refPKey As String, TransactionID As String, RowIdentifier As String, columnname As String, type As PatConstants.enumMessageType, description As String) As PatConstants.TableDefs.FEEDBACKST01Row Implements Int02.IFeedBack.AddFeedBack
            Entries.Add(columnname & ": " & description)
            Return Nothing
        End Function

        Public Function AddMessage(iFirm As String, context As String, mt As PatConstants.enumMessageType, msg As String, Optional targetPnl As PatConstants.enumToolWndPnl = PatConstants.enumToolWndPnl.NoTarget, Optional targetName As String = "", Optional Opt As Boolean = False, Optional hidden As Boolean = False, Optional exceptioninfo As String = "") As Integer Implements Int02.IFeedBack.AddMessage
            Entries.Add(msg)
            Return Entries.Count
        End Function
    End Class

    ''' <summary>
    ''' Merges the PDF files, in their order, into the target file (DalteVik's Pdf.Merger); gives the files its error
    ''' handler left out, each with the reason.
    ''' </summary>
    Public Shared Function MergePdfs(files As IEnumerable(Of String), target As String) As List(Of String)
        Using merger As New DalteVik.Pdf.Merger()
            merger.Add(files)
            merger.Merge(target)
            Return merger.MergeItemErrorHandler.GetExceptions().Select(Function(ex) CStr(ex.Data("MergeItem.Path")) & ": " & ex.Message).ToList()
        End Using
    End Function

    ''' <summary>
    ''' Classifies the document file with CytaRia's Classifier on a trained model: the model file "DOCLKEY.model"
    ''' and beside it the DOCL data set "DOCLKEY.xml" (with its schema), as the ClassifyRPCServer keeps them.
    ''' </summary>
    Public Shared Function ClassifyLocal(modelFile As String, documentFile As String) As CytaRia.P6.DOCL.DetermineResult
        Dim docl As New DataSet()
        docl.ReadXml(Path.ChangeExtension(modelFile, ".xml"), XmlReadMode.ReadSchema)
        Using model = File.OpenRead(modelFile), document = File.OpenRead(documentFile)
            Return New CytaRia.P6.DOCL.Classifier().ClassifyFile(model, docl, document, MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(documentFile, False))
        End Using
    End Function

    ''' <summary>Has the ClassifyRPCServer classify the P6.DOVE document with the DOCL model, through RabbitMQ ("host:port").</summary>
    Public Shared Function ClassifyRemote(rabbitServer As String, user As String, password As String, doclKey As String, doveKey As String) As CytaRia.P6.DOCL.Data.ClassifyResult
        Return New CytaRia.P6.DOCL.Classifier().DoClassifyStart(rabbitServer, user, password, doclKey, doveKey)
    End Function

    ''' <summary>
    ''' Writes the list to an .xlsx through LibExport: the table is the listing, each column shown in its order
    ''' under its caption (the last two listing columns are the list's own and not written).
    ''' </summary>
    Public Shared Sub ExportList(list As DataTable, fileName As String)
        Dim def As New DataSet()
        Dim st01 = def.Tables.Add("LISTST01")
        st01.Columns.Add("HEADERCAPTION", GetType(String))
        st01.Columns.Add("VISIBLEINDEX", GetType(Integer))
        def.Tables.Add("LIST").Columns.Add("ROWCOLORDEF", GetType(String))
        def.Tables("LIST").Rows.Add(DBNull.Value)
        Dim listing = list.Copy()
        listing.TableName = "LISTING"
        For Each column As DataColumn In listing.Columns
            st01.Rows.Add(column.Caption, column.Ordinal)
        Next
        For Each name In {"LISTPKEY", "ROWSTATE"}
            listing.Columns.Add(name, GetType(String))
            st01.Rows.Add(DBNull.Value, DBNull.Value)
        Next
        Dim ds As New DataSet()
        ds.Tables.Add("LISTINFO").Columns.Add("ListDef", GetType(Object))
        ds.Tables("LISTINFO").Rows.Add(def)
        ds.Tables.Add(listing)
        LibExport.XLSX.CreateSpreadSheetFromListDS(ds, fileName)
    End Sub

End Class
