' Builds DoVeHash records (an MD5 value plus file name parts and child items) for files, streams,
' loaded documents and attachments. Every entry point ends in the stream overload. That overload
' picks a strategy from the MIME type's generic category: documents are loaded so their
' attachments can be hashed as children, emails and archives go to their own helpers, and anything
' else gets a plain MD5. Attachment hashing calls back into that overload, so nested attachments
' form a tree. The Async region follows the same flow and passes the cancellation token down.
Imports MELVANIA.Diagnostics.Logging, MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.IO

Public Class Cryptography

#Region "Extensions"

#Region "[IDOcument]"

''' <summary>
''' Calculates the MD5 checksum of the specified stream. Only zip and PDF are supported (others will use MD5.ComputeHash)
''' </summary>
''' <param name="stream">Data to calculate the hash for</param>
''' <param name="ft">Indicates whether stream is a pdf or zip or docx or xlsx or enclosing zip or pdf files.</param>
''' <returns>DoVeHash for the input stream or Nothing if hash could not be computed for the input stream</returns>
<Obsolete("dev: Use GetMD5DoveHash(stream As Stream, mimeType as String) instead")>
Public Shared Function GetMD5DoVeHash(stream As System.IO.Stream, ft As Mapping.FileTypes.FileType) As PO6DoVeHash.DoVeHash
  ' Maps the legacy file type to a MIME type, so the MIME-based overload makes every routing
  ' decision.
  Dim mimeType = Mapping.FileTypes.Types.GetMimeTypeByFileType(ft)
  Return GetMD5DoVeHash(stream, mimeType)
End Function

''' <summary>
''' Calculates the MD5 checksum of the specified data. Only zip and PDF are supported (others will use MD5.ComputeHash)
''' </summary>
''' <param name="b">Data to calculate the hash for</param>
''' <param name="ft">Indicates whether stream is a pdf or zip or docx or xlsx or enclosing zip or pdf files.</param>
''' <returns>DoVeHash for the input stream or Nothing if hash could not be computed for the input stream</returns>
<Obsolete("dev: Use GetMD5DoveHash(stream As Stream, mimeType as String) instead")>
Public Shared Function GetMD5DoVeHash(b() As Byte, ft As Mapping.FileTypes.FileType) As PO6DoVeHash.DoVeHash
  ' Stays Nothing for a null or zero-length array, so no stream is opened in that case.
  Dim ret As PO6DoVeHash.DoVeHash = Nothing
  If b IsNot Nothing AndAlso b.Length > 0 Then
    Using ms As New System.IO.MemoryStream(b)
      ret = GetMD5DoVeHash(ms, ft)
    End Using
  End If
  Return ret
End Function

''' <summary>
''' Calculates the MD5 checksum of the specified file. Only zip and PDF are supported (others will use MD5.ComputeHash)
''' </summary>
''' <param name="path">Path of the file to calculate the hash for</param>
Public Shared Function GetMD5DoVeHash(ByVal path As String) As PO6DoVeHash.DoVeHash
  ' The MIME type comes from the file name alone, so routing follows the extension, not the
  ' content.
  Return GetMD5DoVeHash(path, Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False))
End Function

Public Shared Function GetMD5DoVeHash(ByVal path As String, mimeType As String) As PO6DoVeHash.DoVeHash

  ' A blank path or missing file gives Nothing here, whereas the async path overload returns an
  ' empty DoVeHash for the same input.
  If String.IsNullOrEmpty(path) OrElse System.IO.File.Exists(path) = False Then Return Nothing
  Dim ret As PO6DoVeHash.DoVeHash = Nothing
  Using s = MELVANIA.IO.File.ReadFile(path)
    ret = GetMD5DoVeHash(s, mimeType)
  End Using

  Return ret
End Function

''' <summary>
''' Calculates the MD5 checksum of the specified stream. Only zip and PDF are supported (others will use MD5.ComputeHash)
''' </summary>
''' <param name="stream">Document stream to calculate the hash for</param>
Public Shared Function GetMD5DoVeHash(ByVal stream As System.IO.Stream, mimeType As String) As PO6DoVeHash.DoVeHash
  Dim ret As New PO6DoVeHash.DoVeHash
  Try
    ' The generic category picks the strategy; any category other than document, email or archive
    ' falls into Case Else.
    Dim tp = Mapping.FileTypes.Types.GetGenericTypeByMimeType(mimeType)
    Select Case tp
      Case GenericType.document
        ' The document is loaded only to reach its attachments; the MD5 itself is taken over the
        ' raw stream.
        Using doc As IDocument = DalteVik.Document.CreateDocumentByMimeType(mimeType)
          doc.Load(stream, mimeType)

          ret = New PO6DoVeHash.DoVeHash
          ret.HashValue = MELVANIA.Security.Cryptography.MD5.ComputeHash(stream)

          ' Each attachment goes through GetDoVeHash(IAttachment), which re-enters this method, so
          ' attachments of attachments become nested items.
          AppendDoVeHash(ret, doc.Attachments)
        End Using
      Case GenericType.email
        ret = AsposeHlp.Mail.GetMD5DoVeHash(stream, mimeType)
      Case GenericType.aRchive
        Using arch As New MELVANIA.Documents.Utils.FileType.ZIP(stream)
          ret = arch.GetMD5DoVeHash()
        End Using
      Case Else
        ret = New PO6DoVeHash.DoVeHash
        ' Because the extension is set here, GetDoVeHashCore later keeps it instead of the
        ' attachment name's extension.
        ret.FileNameExt = Mapping.FileTypes.Types.GetExtensionByMimeType(mimeType)
        ret.HashValue = MELVANIA.Security.Cryptography.MD5.ComputeHash(stream)
    End Select
  Catch ex As Exception
    ' Any failure above, including in a helper, is logged and retried as a plain MD5. If that also
    ' fails, it is logged, and the partly filled object is returned instead of an exception.
    Logger.Log(ex)
    Try
      ret = New PO6DoVeHash.DoVeHash
      ret.FileNameExt = Mapping.FileTypes.Types.GetExtensionByMimeType(mimeType)
      ret.HashValue = MELVANIA.Security.Cryptography.MD5.ComputeHash(stream)
    Catch exx As Exception
      Logger.Log(exx)
    End Try
  End Try
  Return ret
End Function

Public Shared Function GetMD5DoVeHash(file As IFile) As PO6DoVeHash.DoVeHash
  If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))
  ' An open stream takes precedence over the path, and an item with neither throws.
  If file.Stream IsNot Nothing Then
    Return GetMD5DoVeHash(file.Stream, file.MimeType)
  ElseIf Not String.IsNullOrEmpty(file.Path) Then
    Return GetMD5DoVeHash(file.Path, file.MimeType)
  Else
    Throw New InvalidOperationException("Unable to get DOVEHASH. Make sure doc.Stream and doc.MimeType or doc.Path is valid")
  End If
End Function

Public Shared Function GetDoVeHash(item As IFile) As PO6DoVeHash.DoVeHash
  ' Unsupported types skip loading, metadata and attachment handling and get only the MD5 result.
  If DalteVik.Document.IsSupported(item) Then
    Using doc = DalteVik.Document.CreateDocument(item)
      doc.Load(item)
      Return GetDoVeHash(item, doc)
    End Using
  Else
    Return GetMD5DoVeHash(item)
  End If
End Function

Public Shared Function GetDoVeHash(item As IFile, doc As IDocument) As PO6DoVeHash.DoVeHash

  ' Mail documents are handled before the null check on item, so they can be hashed with item
  ' Nothing.
  If TypeOf doc Is DalteVik.Mails.MailMessage Then
    Return AsposeHlp.Mail.GetMD5DoVeHash(DirectCast(doc, DalteVik.Mails.MailMessage))
  End If

  If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))

  ' For a document MIME type, this call already appends the attachments, because the stream
  ' overload loads the document itself.
  Dim hash As PO6DoVeHash.DoVeHash = GetMD5DoVeHash(item)

  GetDoVeHashMetadata(hash, item, doc)

  ' Appends from doc only when nothing was added above, so each attachment appears once.
  If doc IsNot Nothing AndAlso hash.Items.Count = 0 Then
    AppendDoVeHash(hash, doc.Attachments)
  End If

  Return hash
End Function

Private Shared Sub GetDoVeHashMetadata(hash As PO6DoVeHash.DoVeHash, item As IFile, doc As IDocument)
  ' The path wins over the title: a path ending in report.pdf gives base report and extension
  ' .pdf, overwriting any earlier extension. The title never supplies an extension.
  If Not String.IsNullOrWhiteSpace(item.Path) Then
    hash.FileNameBase = System.IO.Path.GetFileNameWithoutExtension(item.Path)
    hash.FileNameExt = System.IO.Path.GetExtension(item.Path)
  ElseIf Not String.IsNullOrEmpty(doc?.DocumentProperties?.Title) Then
    hash.FileNameBase = doc.DocumentProperties.Title
  End If

  ' If nothing gave an extension yet (for example, a path without one), it is taken from the
  ' item's MIME type.
  If String.IsNullOrEmpty(hash.FileNameExt) Then hash.FileNameExt = Mapping.FileTypes.Types.GetExtensionByMimeType(item.MimeType)
End Sub

Public Shared Sub AppendDoVeHash(hash As PO6DoVeHash.DoVeHash, attachments As IEnumerable(Of IAttachment))
  ' A Nothing hash or list makes this a no-op; otherwise one child is added per attachment, in
  ' enumeration order.
  If hash IsNot Nothing AndAlso attachments IsNot Nothing Then
    For Each att In attachments
      hash.Items.Add(GetDoVeHash(att))
    Next
  End If
End Sub

#End Region

#Region "IAttachment"

Public Shared Function GetDoVeHash(att As IAttachment) As PO6DoVeHash.DoVeHash
  Dim hash = GetMD5DoVeHash(att.Stream, att.MimeType)

  GetDoVeHashCore(hash, att)

  Return hash
End Function

Private Shared Sub GetDoVeHashCore(hash As PO6DoVeHash.DoVeHash, att As IAttachment)
  ' The base name is always replaced by the cleaned attachment name; for example, invoice.pdf
  ' gives invoice.
  hash.FileNameBase = System.IO.Path.GetFileNameWithoutExtension(MELVANIA.IO.Path.RemoveInvalidChars(att.Name))
  ' An extension already set by the hashing branch is kept; otherwise it comes from the name, and
  ' failing that from the MIME type.
  If String.IsNullOrWhiteSpace(hash.FileNameExt) Then
    Dim ext = System.IO.Path.GetExtension(MELVANIA.IO.Path.RemoveInvalidChars(att.Name))
    If String.IsNullOrWhiteSpace(ext) Then ext = Mapping.FileTypes.Types.GetExtensionByMimeType(att.MimeType)
    hash.FileNameExt = ext
  End If
End Sub

#End Region

#End Region

#Region "Async"

Public Shared Async Function GetMD5DoVeHashAsync(
  stream As System.IO.Stream, mimeType As String, ct As System.Threading.CancellationToken) As Task(Of PO6DoVeHash.DoVeHash)

  Dim ret As New PO6DoVeHash.DoVeHash

  Try
    Dim tp = Mapping.FileTypes.Types.GetGenericTypeByMimeType(mimeType)
    Select Case tp
      Case GenericType.document
        Using doc As IDocument = DalteVik.Document.CreateDocumentByMimeType(mimeType)
          ' The load honours ct, but the MD5 below is computed synchronously.
          Await doc.LoadAsync(stream, mimeType, ct)

          ret = New PO6DoVeHash.DoVeHash
          ret.HashValue = MELVANIA.Security.Cryptography.MD5.ComputeHash(stream)

          Await AppendDoVeHashAsync(ret, doc.Attachments, ct)
        End Using
      Case GenericType.email
        ret = Await AsposeHlp.Mail.GetMD5DoVeHashAsync(stream, mimeType, ct)
      Case GenericType.aRchive
        Using arch As New MELVANIA.Documents.Utils.FileType.ZIP(stream)
          ' The synchronous archive hashing runs through RunAsync with ct, and the archive is
          ' disposed only after that await completes.
          ret = Await MELVANIA.Threading.Thread.RunAsync(Function() arch.GetMD5DoVeHash(), ct)
        End Using
      Case Else
        ret = New PO6DoVeHash.DoVeHash
        ret.FileNameExt = Mapping.FileTypes.Types.GetExtensionByMimeType(mimeType)
        ret.HashValue = MELVANIA.Security.Cryptography.MD5.ComputeHash(stream)
    End Select
  Catch ex As Exception
    ' This catches every exception, so a cancellation above does not propagate; it falls back to a
    ' plain MD5 like the synchronous version.
    Logger.Log(ex)
    Try
      ret = New PO6DoVeHash.DoVeHash
      ret.FileNameExt = Mapping.FileTypes.Types.GetExtensionByMimeType(mimeType)
      ret.HashValue = MELVANIA.Security.Cryptography.MD5.ComputeHash(stream)
    Catch exx As Exception
      Logger.Log(exx)
    End Try
  End Try

  Return ret
End Function

Public Shared Async Function GetMD5DoVeHashAsync(file As MELVANIA.IO.IFile, ct As System.Threading.CancellationToken) As Task(Of PO6DoVeHash.DoVeHash)
  If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))
  If file.Stream IsNot Nothing Then
    Return Await GetMD5DoVeHashAsync(file.Stream, file.MimeType, ct)
  ElseIf Not String.IsNullOrEmpty(file.Path) Then
    Return Await GetMD5DoVeHashAsync(file.Path, file.MimeType, ct)
  Else
    Throw New InvalidOperationException("Unable to get DOVEHASH. Make sure doc.Stream and doc.MimeType or doc.Path is valid")
  End If
End Function

Public Shared Async Function GetDoVeHashAsync(item As MELVANIA.IO.IFile, doc As IDocument, ct As System.Threading.CancellationToken) As Task(Of PO6DoVeHash.DoVeHash)
  ' Mirrors GetDoVeHash(item, doc): mail short-circuits before the item check, and attachments are
  ' appended only when none were added.
  If TypeOf doc Is DalteVik.Mails.MailMessage Then
    Return Await AsposeHlp.Mail.GetMD5DoVeHashAsync(DirectCast(doc, DalteVik.Mails.MailMessage), ct)
  End If

  If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))

  Dim hash As PO6DoVeHash.DoVeHash = Await GetMD5DoVeHashAsync(item, ct)

  GetDoVeHashMetadata(hash, item, doc)

  If doc IsNot Nothing AndAlso hash.Items.Count = 0 Then
    Await AppendDoVeHashAsync(hash, doc.Attachments, ct)
  End If

  Return hash
End Function

Public Shared Async Function AppendDoVeHashAsync(
  hash As PO6DoVeHash.DoVeHash, attachments As IEnumerable(Of IAttachment),
  ct As System.Threading.CancellationToken) As Task
  If hash IsNot Nothing AndAlso attachments IsNot Nothing Then
    For Each att In attachments
      ' Each attachment is awaited before the next, so item order matches attachment order.
      hash.Items.Add(Await GetDoVeHashAsync(att, ct))
    Next
  End If
End Function

Public Shared Async Function GetDoVeHashAsync(att As IAttachment) As Task(Of PO6DoVeHash.DoVeHash)
  Return Await GetDoVeHashAsync(att, System.Threading.CancellationToken.None)
End Function

Public Shared Async Function GetDoVeHashAsync(att As IAttachment, ct As System.Threading.CancellationToken) As Task(Of PO6DoVeHash.DoVeHash)
  Dim hash = Await GetMD5DoVeHashAsync(att.Stream, att.MimeType, ct)

  GetDoVeHashCore(hash, att)

  Return hash
End Function

Public Shared Async Function GetMD5DoVeHashAsync(path As String) As Task(Of PO6DoVeHash.DoVeHash)
  Return Await GetMD5DoVeHashAsync(path, System.Threading.CancellationToken.None)
End Function

Public Shared Async Function GetMD5DoVeHashAsync(path As String, ct As System.Threading.CancellationToken) As Task(Of PO6DoVeHash.DoVeHash)
  Return Await GetMD5DoVeHashAsync(path, Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False), ct)
End Function

Public Shared Async Function GetMD5DoVeHashAsync(path As String, mimeType As String) As Task(Of PO6DoVeHash.DoVeHash)
  Return Await GetMD5DoVeHashAsync(path, mimeType, System.Threading.CancellationToken.None)
End Function

Public Shared Async Function GetMD5DoVeHashAsync(path As String, mimeType As String, ct As System.Threading.CancellationToken) As Task(Of PO6DoVeHash.DoVeHash)
  ' An empty DoVeHash rather than Nothing, so GetDoVeHashAsync(item, doc) still has an object to
  ' fill metadata into.
  If String.IsNullOrEmpty(path) OrElse System.IO.File.Exists(path) = False Then Return New PO6DoVeHash.DoVeHash
  Dim ret As PO6DoVeHash.DoVeHash = Nothing
  Using s = Await MELVANIA.IO.File.ReadFileAsync(path, ct)
    ret = Await GetMD5DoVeHashAsync(s, mimeType, ct)
  End Using
  Return ret
End Function

#End Region

End Class
