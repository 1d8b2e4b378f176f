' Converts documents by loading an IFile through Document and saving it into a stream, with either
' a SaveFormat or ISaveOptions. Path overloads wrap the source in File and open the destination as
' a FileStream. Stream overloads do the load and save, and they always dispose the loaded
' document. The async pair does the same but throws when no document type fits. ConvertFromString
' runs a whole string through in-memory streams, and Dispose holds no resources beyond recording
' that it ran.
Imports MELVANIA.IO
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Diagnostics.Logging

Namespace Convert
Public Class DocumentConverter
    Implements IDisposable

#Region "IDisposable Support"
    Private disposedValue As Boolean ' So ermitteln Sie überflüssige Aufrufe

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Dieser Code wird von Visual Basic hinzugefügt, um das Dispose-Modell richtig zu implementieren.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode in Dispose(disposing As Boolean) oben ein.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>What Convert can load: the MIME types of the document mappings.</summary>
    Public Shared ReadOnly Property SupportedMimeTypes As IEnumerable(Of String) = Document.GetSupportedMimeTypes()
    ''' <summary>
    ''' Compares case-insensitively, so a MIME type that differs from a supported one only in letter
    ''' case is accepted.
    ''' </summary>
    Public Shared Function CanConvert(ByVal mimeType As String) As Boolean
        Return SupportedMimeTypes.Contains(mimeType, StringComparer.OrdinalIgnoreCase)
    End Function

    Public Function Convert(ByVal source As String, ByVal destination As String) As Boolean
        Using sourceFile As File = New File(source)
            Return Convert(sourceFile, destination)
        End Using
    End Function

    ''' <summary>
    ''' Returns True after saving. On any exception it logs, deletes the partial destination and
    ''' returns the implicit default, False.
    ''' </summary>
    Public Function Convert(ByVal file As IFile, ByVal destination As String) As Boolean
        Try
            ' FileMode.Create truncates an existing file. The save format comes from the
            ' destination extension. Read access too: a PDF is read back after saving (post-save).
            Using destinationStream As New System.IO.FileStream(destination, System.IO.FileMode.Create, System.IO.FileAccess.ReadWrite)
                Convert(file, Saving.SaveFormatConverter.ConvertFromPath(destination), destinationStream)
            End Using
            Return True
        Catch ex As Exception
            Logger.Log(ex, Nothing)
            MELVANIA.IO.File.TryDelete(destination, True) '' Remove damaged file
        End Try
    End Function

    Public Sub Convert(ByVal file As IFile, ByVal saveFormat As SaveFormat, ByVal out As System.IO.Stream)
        Convert(file, New SaveOptions(saveFormat), out)
    End Sub

    Public Sub Convert(ByVal file As IFile, ByVal saveOptions As ISaveOptions, ByVal out As System.IO.Stream)
        Dim loadedDocument As IDocument = Nothing

        Try
            ' When no document can be loaded, nothing is written to out and no exception is
            ' raised.
            If Document.TryLoadDocument(file, loadedDocument) Then
                loadedDocument.Save(out, saveOptions)
            End If
        Finally
            ' Disposes the document even when Save throws.
            If loadedDocument IsNot Nothing Then
                loadedDocument.Dispose()
            End If
        End Try
    End Sub

    Public Shared Function ConvertFromString(ByVal input As String, ByVal outputMimeType As String) As String
        ' Takes the input as plain text, which the next overload encodes as UTF-8.
        Return ConvertFromString(input, "text/plain", outputMimeType)
    End Function

    Public Shared Function ConvertFromString(ByVal input As String, ByVal inputMimeType As String, ByVal outputMimeType As String) As String
        Return ConvertFromString(input, Global.System.Text.Encoding.UTF8, inputMimeType, outputMimeType)
    End Function

    Public Shared Function ConvertFromString(ByVal input As String, ByVal inputEncoding As Global.System.Text.Encoding, ByVal inputMimeType As String, ByVal outputMimeType As String) As String
        Using inStream As System.IO.Stream = StreamFactory.CreateFromString(input, inputEncoding)
            Using outStream As New MemoryStream(outputMimeType)
                Using inFile As IFile = New File(inStream, inputMimeType)
                    ' Saves into outStream while inFile is still open; the target format comes
                    ' from outputMimeType.
                    Document.Save(inFile, outStream, New SaveOptions(Saving.SaveFormatConverter.ConvertFromMimeType(outputMimeType)))
                End Using
                ' Reads the result after inFile is disposed but while outStream is still open.
                Return StreamReader.ReadToEnd(outStream)
            End Using
        End Using
    End Function

    '' Conversion
    Public Async Function ConvertAsync(ByVal file As IFile, ByVal saveFormat As SaveFormat, ByVal out As System.IO.Stream, ByVal cancellationToken As System.Threading.CancellationToken) As Task
        Await ConvertAsync(file, New SaveOptions(saveFormat), out, cancellationToken)
    End Function

    Public Async Function ConvertAsync(ByVal file As IFile, ByVal saveOptions As ISaveOptions, ByVal out As System.IO.Stream, ByVal cancellationToken As System.Threading.CancellationToken) As Task
        Dim loadedDocument As IDocument = Nothing

        Try
            ' Unlike the synchronous path, a source that cannot be loaded raises
            ' NotSupportedException here instead of being skipped.
            Dim tempDoc = Await Document.TryLoadDocumentAsync(file, cancellationToken)
            If tempDoc IsNot Nothing Then
                loadedDocument = tempDoc
            Else
                Throw New NotSupportedException($"MimeType {file.MimeType} is not supported yet")
            End If

            ' The document returned by TryLoadDocumentAsync is then loaded explicitly from the
            ' same file before saving.
            Await loadedDocument.LoadAsync(file, cancellationToken)
            Await loadedDocument.SaveAsync(out, saveOptions, cancellationToken)
        Finally
            If loadedDocument IsNot Nothing Then
                loadedDocument.Dispose()
            End If
        End Try

        ' Reached only after a successful save, because an exception leaves the method first; it
        ' tries to rewind out so the caller reads from the start.
        Stream.TryResetPosition(out)
    End Function
End Class
End Namespace
