#Region "Imports"

Imports System.ComponentModel
Imports MELVANIA.Connect.File
Imports MELVANIA.Core.Collections
Imports MELVANIA.Data
Imports MELVANIA.Data.P6.DOVE
Imports MELVANIA.Diagnostics.Logging
Imports Lib02.Communication.IO
Imports Lib02.Extensions
Imports MELVANIA.IO

#End Region

Partial Public Class Connector
  Implements MELVANIA.Connect.IConnector,
             INotifyPropertyChanged

#Region "CTrs"


#End Region

#Region "Public Methods"

#Region "File IO"

  ''' -------------------------------------------------------------------------------------------
  ''' <summary>
  ''' Imports a file (also tiff) into the db
  ''' Metadata is defined by the file type
  ''' </summary>
  ''' <param name="document"></param>
  ''' <param name="importArguments"></param>
  ''' <returns>Returns the Id of the file</returns>
  ''' <param name="transactionId"></param>
  ''' <param name="ct"></param>
  ''' <remarks>
  ''' 022C.08.07
  ''' </remarks>
  ''' -------------------------------------------------------------------------------------------
  Public Async Function ImportFileAsync(
    ByVal document As P6.DOVE.IDocument,
    ByVal importArguments As ImportArguments,
    transactionId As String,
    ct As System.Threading.CancellationToken) As Task(Of Boolean)

    If document Is Nothing Then
      Throw New ArgumentNullException("document")
    End If

    ' Children that is Nothing or empty skips this block. The cast throws if the document does
    ' not implement IHierarchicalItem.
    If CType(document, IHierarchicalItem(Of P6.DOVE.IDocument)).Children?.Count > 0 Then
      'BSTEST-238 import all childrenITem

      Dim childrenSuccesful As Boolean
      ' Children are imported one at a time, each awaited, and all before their parent.
      For Each child In CType(document, IHierarchicalItem(Of P6.DOVE.IDocument)).Children
        childrenSuccesful = childrenSuccesful And Await ImportFileAsync(child,
                                                                        importArguments,
                                                                        transactionId,
                                                                        ct)
      Next

    End If

    Using args = ImportArgumentsFactory.Create(document)
      args.ImportCallbacks(importArguments)
      Dim result = Await ImportFileAsync(args, transactionId, ct)
      ' The parent's Id is copied from the import key before args is disposed.
      document.Id = args.ImportPkey
      Return result
    End Using


  End Function

  Public Async Function ImportFileAsync(
    ByVal importArgs As ImportArguments) _
    As Task(Of Boolean) Implements IImportConnector.ImportFileAsync

    ' Imports started this way cannot be cancelled.
    Return Await ImportFileAsync(importArgs, System.Threading.CancellationToken.None)

  End Function

  Public Async Function ImportFileAsync(
    ByVal importArgs As ImportArguments,
    ByVal ct As System.Threading.CancellationToken) _
    As Task(Of Boolean) Implements IImportConnector.ImportFileAsync

    ' Each call without a transaction id gets a new Guid as its transaction id.
    Return Await ImportFileAsync(importArgs, Guid.NewGuid().ToString(), ct)
  End Function

  Public Async Function ImportFileAsync(
      ByVal importArgs As ImportArguments,
    transactionId As String,
    ByVal ct As System.Threading.CancellationToken) _
    As Task(Of Boolean) Implements IImportConnector.ImportFileAsync


    Dim doc As IDataDocument
    Dim content As ContentStream
    'FIRST create then write metadata then (set and) write content


    'Preconditions
    If importArgs Is Nothing Then
      Throw New ArgumentNullException("importArgs")
    End If

    ' The context is matched ordinally and ignoring case, so "p6.dove" is accepted too.
    If String.Compare(importArgs.Context, "P6.DOVE", StringComparison.OrdinalIgnoreCase) <> 0 Then
      Throw New NotSupportedException("Contexts other than P6.DOVE are not supported yet")
    End If

    If importArgs.Stream Is Nothing Then
      Throw New InvalidOperationException(String.Format("{0} of {1}  may not be empty", "FileStream", "importArgs"))
    End If


    doc = Await NewDocumentAsync(importArgs, ct)

    ' Cancellation is checked after each step, so a cancel stops the import before the next step
    ' begins. The document created so far is passed on.
    Await ImportFileCancellationTokenHandlerAsync(doc, ct)

    'Try to write metadata into db (Nothing for data types that have no (supported) meta)

    'BSTEST-107 [BSSTD-290] - Added permission Check
    content = Await File.CreateAsync(importArgs.Context, doc.Data, importArgs.Stream, ct)

    Await ImportFileCancellationTokenHandlerAsync(doc, ct)

    'BSTEST-107 [BSSTD-290] - Added permission Check
    content = Await File.CheckInAsync(importArgs.Context, doc.Data, ct)

    Await ImportFileCancellationTokenHandlerAsync(doc, ct)

    'Let the OrphanedFileManager pick up the new content and try
    'to binarize this content if there are no binarier currently
    'running. (Run an OrphanedFileManager on the same computer running
    'the web server)
    Await Task.Run(Sub() SetContentForBinarizationStep(doc, content))

    Await ImportFileCancellationTokenHandlerAsync(doc, ct)

    If content.Detail Is Nothing Then
      ' This check runs before the document is created, so throwing here creates no record.
      Throw New ImportException("ContentStream.Detail is empty")
    End If

    ' (Lib01 no longer, just MELVANIA.Connect)
    doc = CType(Await CreateDocumentAsync(doc, transactionId, ct), IDataDocument)

    Await ImportFileCancellationTokenHandlerAsync(doc, ct)

    'Set the import pkey in Import args, so the sync can use this info and relate
    'the newly created file to the import container
    'The import pkey corresponds to the fkey in MELVANIA.ImportDocuments
    'This information is important to create the relations between the import container
    'and the imported file in relations (ElementRelation Table)

    ' The import key is set only after Detail is known to be present.
    importArgs.ImportPkey = doc.Id

    ' A failure while storing the hash is logged and swallowed, so the import still counts as
    ' successful.
    Try

      ' The hash is stored only when a key exists and the caller supplied a hash.
      If Not String.IsNullOrEmpty(importArgs.ImportPkey) AndAlso
       importArgs.PO6DoveHash IsNot Nothing Then

        importArgs.PO6DoveHash.DoVeId = importArgs.ImportPkey
        importArgs.PO6DoveHash.FileNameBase = System.IO.Path.GetFileNameWithoutExtension(content.Name)
        Await File.DoveHash.AddAsync(importArgs.PO6DoveHash, transactionId, ct)

        Await ImportFileCancellationTokenHandlerAsync(doc, ct)
      End If

    Catch ex As Exception
      Logger.Log(ex)
    End Try

    ' Every failure before this point throws, so a returned value is always True.
    Return True

  End Function


#End Region


#End Region

End Class
