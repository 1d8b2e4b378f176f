Imports MELVANIA.Collections
Imports MELVANIA.Core.Reflection
Imports MELVANIA.Core.Reflection.MemberInfo
Imports MELVANIA.Core.Validation
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.IO.StreamExtensions
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Threading
Imports System.Threading.Tasks
Imports MELVANIA.IO.Interfaces

''' <summary>
''' Class Stream.
''' </summary>
Public Class Stream

#Region "Public Shared Fields"

    ''' <summary>
    ''' Gets the default buffer size for copy operations.
    ''' </summary>
    Public Shared ReadOnly DefaultCopyBufferSize As Integer = GetNonPublicStaticFieldValue(Of System.IO.Stream, Integer)("_DefaultCopyBufferSize", 81920)

    ''' <summary>
    ''' Gets the default buffer size for the <see cref="FileStream" />.
    ''' </summary>
    Public Shared ReadOnly DefaultFileStreamBufferSize As Integer = GetNonPublicStaticFieldValue(Of FileStream, Integer)("DefaultBufferSize", 4096)

#End Region

#Region "Public Shared Methods"   '################################

    ''' <summary>
    ''' Sets the position of stream to the beginning (if <see cref="System.IO.Stream.CanSeek" /> is <c>True</c>).
    ''' </summary>
    ''' <param name="stream">The stream.</param>
    ''' <exception cref="ArgumentNullException">If <paramref name="stream" /> is <c>null</c>.</exception>
    Public Shared Sub ResetPosition(stream As System.IO.Stream)
        If stream Is Nothing Then
            Throw New ArgumentNullException(NameOf(stream))
        End If
        ' Unseekable streams are left where they are without an error; only a null stream throws.
        If stream.CanSeek AndAlso stream.Position <> 0L Then
            stream.Position = 0L
        End If
    End Sub

    ''' <summary>
    ''' Tries to set the position of stream to the beginning.
    ''' </summary>
    ''' <param name="stream">The stream.</param>
    ''' <returns><c>True</c>, if succeeded; otherwise <c>False</c>.</returns>
    Public Shared Function TryResetPosition(stream As System.IO.Stream) As Boolean
        ' Never throws: null, unseekable streams and any failure while setting Position all yield
        ' False.
        If stream Is Nothing OrElse Not stream.CanSeek Then Return False
        Try
            If stream.Position <> 0L Then
                stream.Position = 0L
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Gets the stream length.
    ''' </summary>
    ''' <param name="source">The <see cref="System.IO.Stream" /> which length shall been accessed.</param>
    ''' <returns>The length of original stream.</returns>
    Private Shared Function GetStreamLength(source As System.IO.Stream) As Long
        Dim exceptions As New List(Of Exception)
        Try
            Return source.Length
        Catch ex As NotSupportedException
            exceptions.Add(ex)
            ' Only a DeflateStream gets a second chance here, through the length of its
            ' BaseStream. For any other type GetStreamLengthCore returns Nothing, the inner
            ' overload adds no exception, and the original NotSupportedException is rethrown.
            Dim length = GetStreamLength(GetStreamLengthCore(source), exceptions)
            If Not length.HasValue Then
                ' A bare Throw rethrows the caught exception with its stack trace. With two
                ' entries, the outer failure and the BaseStream failure are reported together in
                ' the AggregateException.
                If exceptions.Count = 1 Then Throw
                Throw New AggregateException(exceptions)
            End If
            Return length.GetValueOrDefault
        End Try
    End Function

    ''' <summary>
    ''' Gets the stream length.
    ''' </summary>
    ''' <param name="source">The <see cref="System.IO.Stream" /> which length shall been accessed.</param>
    ''' <returns>Stream length or null.</returns>
    Private Shared Function GetStreamLength(source As System.IO.Stream, exceptions As IList(Of Exception)) As Long?
        ' A missing inner stream yields Nothing without adding an exception, which is how the
        ' caller tells "no fallback" apart from "fallback failed".
        If source Is Nothing Then Return Nothing
        Try
            Return source.Length
        Catch ex As NotSupportedException
            exceptions.Add(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Gets inner stream which reports the correct length of stream or if not, returns <c>null</c>.
    ''' </summary>
    ''' <param name="source">Stream to analyze</param>
    ''' <returns>inner stream which reports the correct length of stream</returns>
    Private Shared Function GetStreamLengthCore(source As System.IO.Stream) As System.IO.Stream
        ' Only DeflateStream and types derived from it expose an inner stream here.
        Dim compressStream = TryCast(source, DeflateStream)
        If Not compressStream Is Nothing Then
            Return compressStream.BaseStream
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' preprocess stream before copy
    ''' </summary>
    ''' <param name="source">The <see cref="System.IO.Stream" /> which contains the data.</param>
    ''' <param name="destination">Destination stream</param>
    ''' <param name="copyStreamOptions">Options for copy operations.</param>
    Private Shared Sub CopyPreProcessing(source As System.IO.Stream, destination As System.IO.Stream, copyStreamOptions As ICopyStreamOptions)
        If source Is Nothing Then Throw New ArgumentNullException(NameOf(source))
        If destination Is Nothing Then Throw New ArgumentNullException(NameOf(destination))
        ' Options must not be null; they are dereferenced here without a check. The reset comes
        ' before any write, so a seekable source is then read from its first byte; without it,
        ' copying starts at the current position.
        If copyStreamOptions.ResetSourcePositionBeforeCopy Then ResetPosition(source)
    End Sub

    ''' <summary>
    ''' Default implementation of copy postprocessing steps
    ''' </summary>
    ''' <param name="source">The source.</param>
    ''' <param name="target">The target.</param>
    ''' <param name="copyOptions">The copy options.</param>
    Private Shared Sub CopyPostProcessing(source As System.IO.Stream, target As System.IO.Stream, copyOptions As ICopyStreamOptions)
        ' TryResetPosition is used after the copy so that an unseekable or failing stream cannot
        ' turn a completed copy into an exception.
        If copyOptions.ResetSourcePositionAfterCopy Then TryResetPosition(source)
        If copyOptions.ResetTargetPositionAfterCopy Then TryResetPosition(target)
    End Sub

    ''' <summary>
    ''' Copies the current stream to a destination stream.
    ''' </summary>
    ''' <param name="source">The source.</param>
    ''' <param name="destination">The destination.</param>
    ''' <exception cref="ArgumentNullException">
    ''' <paramref name="source" /> or <paramref name="destination" /> is <c>null</c>.
    ''' </exception>
    Public Shared Sub Copy(source As System.IO.Stream, destination As System.IO.Stream)
        Dim copyOptions As New CopyStreamOptions
        Copy(source, destination, copyOptions)
    End Sub

    ''' <summary>
    ''' Copies the current stream to a destination stream.
    ''' </summary>
    ''' <param name="source">The source.</param>
    ''' <param name="destination">The destination.</param>
    ''' <param name="copyStreamOptions">The copy options.</param>
    ''' <exception cref="ArgumentNullException">
    ''' <paramref name="source" /> or <paramref name="destination" /> is <c>null</c>.
    ''' </exception>
    Public Shared Sub Copy(source As System.IO.Stream, destination As System.IO.Stream, copyStreamOptions As ICopyStreamOptions)
        ' The length is read before CopyCore runs, so it covers the whole source regardless of its
        ' current position. A stream whose length cannot be found fails here, before anything is
        ' written.
        If source Is Nothing Then Throw New ArgumentNullException(NameOf(source))
        Dim validator As New MemoryAllocationValidator(GetStreamLength(source))
        validator.Run(AddressOf CopyCore, source, destination, copyStreamOptions)
    End Sub

    ''' <summary>
    ''' Default steps for copy operations.
    ''' </summary>
    ''' <param name="source">The source.</param>
    ''' <param name="destination">The destination.</param>
    ''' <param name="copyOptions">The copy options.</param>
    Private Shared Sub CopyCore(source As System.IO.Stream, destination As System.IO.Stream, copyOptions As ICopyStreamOptions)
        CopyPreProcessing(source, destination, copyOptions)
        Dim preamble = copyOptions.Preamble
        ' The preamble goes to the destination before any source bytes, at the destination's
        ' current position.
        If Not preamble.IsNullOrEmpty Then
            destination.Write(preamble, 0, preamble.Length)
        End If
        ' This uses the framework's own default buffer; the asynchronous path passes
        ' DefaultCopyBufferSize explicitly.
        source.CopyTo(destination)
        ' Post-processing is skipped when the copy throws, so positions are then left wherever the
        ' failure stopped them.
        CopyPostProcessing(source, destination, copyOptions)
    End Sub

    ''' <summary>
    ''' Copies the specified data stream.
    ''' </summary>
    ''' <param name="source">The source.</param>
    ''' <returns>Stream.</returns>
    ''' <exception cref="ArgumentNullException">
    ''' <paramref name="source" /> is <c>null</c>.
    ''' </exception>
    Public Shared Function Copy(source As System.IO.Stream) As System.IO.Stream
        Dim copyOptions As New CopyStreamOptions
        Return Copy(source, copyOptions)
    End Function

    ''' <summary>Copies the specified data stream.</summary>
    ''' <param name="source">The <see cref="System.IO.Stream" /> which contains the data.</param>
    ''' <param name="copyOptions">Options for copy operations.</param>
    ''' <returns>Copy of the source stream.</returns>
    Public Shared Function Copy(source As System.IO.Stream, copyOptions As ICopyStreamOptions) As System.IO.Stream
        If source Is Nothing Then Throw New ArgumentNullException(NameOf(source))
        Dim copyFunc As Func(Of System.IO.Stream) =
            Function()
                ' The destination is created inside the delegate, so it is allocated only when the
                ' validator invokes it. The caller owns the returned stream.
                Dim destination = CreateCopyStream(source)
                Try
                    CopyCore(source, destination, copyOptions)
                Catch
                    destination.Dispose()
                    Throw
                End Try
                Return destination
            End Function
        Dim validator As New MemoryAllocationValidator(GetStreamLength(source))
        Return validator.Run(Of System.IO.Stream)(copyFunc)
    End Function

    ''' <summary>
    ''' Creates an instance of <see cref="System.IO.Stream" /> suitable for a copy
    ''' </summary>
    ''' <param name="source">The source.</param>
    ''' <returns>Stream.</returns>
    Private Shared Function CreateCopyStream(source As System.IO.Stream) As System.IO.Stream
        Dim streamLength = GetStreamLength(source)
        ' Lengths up to Integer.MaxValue (2,147,483,647 bytes) fit a MemoryStream. Its capacity is
        ' preset to the source length, e.g. 10,485,760 for a 10 MB source, so copying the source
        ' does not regrow the buffer. A preamble is not counted in that capacity.
        If streamLength <= Integer.MaxValue Then
            Return New MemoryStream(Convert.ToInt32(streamLength))
        End If
        ' The message, including the size conversion, is only built when Confirm returns a logger,
        ' because the null-conditional call skips argument evaluation otherwise.
        Logger.GetOrCreateLogger.Confirm(LogLevel.Warning)?.Log(
            $"Creating file stream for a size of {File.GetFileSize(streamLength, FileSizeUnit.MegaByte)} MB")
        ' Anything larger spills to a temporary file whose length is reserved up front. Writing
        ' starts at position 0 inside the reserved space.
        Dim tempFileStream As New TemporaryFileStream
        tempFileStream.SetLength(streamLength)
        Return tempFileStream
    End Function

    ''' <summary>
    ''' Gets the path of <see cref="System.IO.Stream" /> which points to a file.
    ''' </summary>
    ''' <param name="stream">The <see cref="System.IO.Stream" />.</param>
    ''' <returns>Path or exception.</returns>
    Public Shared Function GetPath(stream As System.IO.Stream) As String
        Return StreamExtensions.StreamExtensions.GetPath(stream)
    End Function

    ''' <summary>
    ''' Gets the path of <see cref="System.IO.Stream" /> which points to a file.
    ''' </summary>
    ''' <param name="stream">The <see cref="System.IO.Stream" />.</param>
    ''' <param name="path">[out] Path of file.</param>
    ''' <returns>Path or exception.</returns>
    Public Shared Function TryGetPath(stream As System.IO.Stream, ByRef path As String) As Boolean
        Return StreamExtensions.StreamExtensions.TryGetPath(stream, path)
    End Function

    ''' <summary>
    ''' Gets the MIME type for current stream.
    ''' </summary>
    ''' <param name="stream">The stream.</param>
    ''' <returns>The mime type or <c>null</c>.</returns>
    Public Shared Function GetMimeType(stream As System.IO.Stream) As String
        Return GetMimeType(stream, "application/octet-stream")
    End Function

    ''' <summary>
    ''' Gets the MIME type for current stream or the given fallback.
    ''' </summary>
    ''' <param name="stream">The stream.</param>
    ''' <param name="fallbackMimeType">The mime type which uses if <c>null</c> occured.</param>
    ''' <returns>The mime type.</returns>
    Public Shared Function GetMimeType(stream As System.IO.Stream, fallbackMimeType As String) As String
        Dim sourceFileStream = TryCast(stream, FileStream)
        If Not sourceFileStream Is Nothing Then
            ' For a FileStream the name lookup's result is returned as is, even if empty; the
            ' fallback applies only to other streams.
            Return Types.GetMimeTypeByFileName(sourceFileStream.Name, False)
        End If
        Dim sourceFile = TryCast(stream, IFile)
        If Not sourceFile Is Nothing Then
            ' An explicit MimeType on an IFile wins over a lookup from its path; empty strings
            ' count as absent.
            If Not String.IsNullOrEmpty(sourceFile.MimeType) Then
                Return sourceFile.MimeType
            End If
            If Not String.IsNullOrEmpty(sourceFile.Path) Then
                Return Types.GetMimeTypeByFileName(sourceFile.Path, False)
            End If
        End If
        Return fallbackMimeType
    End Function

    ''' <summary>
    ''' Gets the MIME type for current stream and writes it to the given parameter.
    ''' </summary>
    ''' <param name="stream">The stream.</param>
    ''' <param name="mimeType">The mime type.</param>
    ''' <returns><c>True</c> if successful; otherwise <c>False</c>.</returns>
    Public Shared Function TryGetMimeType(stream As System.IO.Stream, ByRef mimeType As String) As Boolean
        Dim memberMimeType = GetMimeType(stream)
        ' With the octet-stream fallback, this returns False only when a file name lookup yields
        ' null or empty. On False, mimeType keeps its prior value.
        If String.IsNullOrEmpty(memberMimeType) Then Return False
        mimeType = memberMimeType
        Return True
    End Function

    ''' <summary>
    ''' Tries to get the preferred encoding.
    ''' </summary>
    ''' <param name="stream">The source stream.</param>
    ''' <returns>Preferred encoding or null.</returns>
    Public Shared Function TryGetPreferredEncoding(stream As System.IO.Stream) As Encoding
        ' Starts as Nothing, so the result is Nothing whenever no provider encoding exists.
        Dim preferredEncoding As Encoding = Nothing
        TryGetPreferredEncoding(stream, preferredEncoding)
        Return preferredEncoding
    End Function

    ''' <summary>
    ''' Tries to get the preferred encoding.
    ''' </summary>
    ''' <param name="stream">The source stream.</param>
    ''' <param name="encoding">[out] The preferred encoding or null.</param>
    ''' <returns>Preferred encoding or null.</returns>
    Public Shared Function TryGetPreferredEncoding(stream As System.IO.Stream, ByRef encoding As Encoding) As Boolean
        Dim encodingProvider = TryCast(stream, IEncodingProvider)
        ' Only streams implementing IEncodingProvider can supply an encoding. On False the ByRef
        ' argument is left untouched.
        If encodingProvider?.Encoding Is Nothing Then Return False
        encoding = encodingProvider.Encoding
        Return True
    End Function

    ''' <summary>
    ''' Converts stream to string by use of Base64FormattingOptions.None.
    ''' </summary>
    ''' <param name="stream">The <see cref="System.IO.Stream" /> which contains the data.</param>
    ''' <returns>Base64 <seealso cref="System.String" />.</returns>
    Public Shared Function ToBase64String(stream As System.IO.Stream) As String
        ' ResetPosition throws for a null stream. A seekable stream is encoded from its start, an
        ' unseekable one from its current position, and the source is left at its end.
        ResetPosition(stream)
        Using bufferStream As New MemoryStream
            stream.CopyTo(bufferStream)
            ' bufferStream is typed MemoryStream, so this binds to the MemoryStream overload
            ' rather than recursing.
            Return ToBase64String(bufferStream)
        End Using
    End Function

    ''' <summary>
    ''' Converts stream to string by use of Base64FormattingOptions.None.
    ''' </summary>
    ''' <param name="stream">The <see cref="MemoryStream" /> which contains the data.</param>
    ''' <returns>Base64 <seealso cref="System.String" />.</returns>
    Public Shared Function ToBase64String(stream As MemoryStream) As String
        ' ToArray takes the whole buffer regardless of Position; stream must not be null.
        Return Convert.ToBase64String(stream.ToArray)
    End Function

    ''' <summary>
    ''' Converts a base 64 encoded string in an instance of <see cref="System.IO.Stream" />.
    ''' </summary>
    ''' <param name="streamString">The stream string.</param>
    ''' <returns>IO.Stream.</returns>
    Public Shared Function FromBase64String(streamString As String) As System.IO.Stream
        ' Null or empty input gives an empty stream, never Nothing. Malformed input throws
        ' FormatException from Convert.
        If String.IsNullOrEmpty(streamString) Then Return New MemoryStream
        Dim data = Convert.FromBase64String(streamString)
        If data Is Nothing Then Return Nothing
        ' The stream wraps the decoded array, so it cannot grow beyond that array's length.
        Return New MemoryStream(data)
    End Function

    ''' <summary>
    ''' Converts a stream's <c>byte()</c> into a <c>byte()</c>.
    ''' </summary>
    ''' <param name="stream">The stream.</param>
    ''' <returns>Stream's <c>byte()</c>.</returns>
    Public Shared Function ToArray(stream As System.IO.Stream) As Byte()
        ' Null returns Nothing rather than throwing.
        If stream Is Nothing Then Return Nothing
        Dim bufferStream = TryCast(stream, MemoryStream)
        If bufferStream Is Nothing Then
            Try
                bufferStream = New MemoryStream
                ' Other streams go through Copy, including its allocation check. The buffer is
                ' disposed in Finally, which does not affect the array already returned.
                Copy(stream, bufferStream)
                Return bufferStream.ToArray
            Finally
                bufferStream?.Dispose()
            End Try
        Else
            ' A MemoryStream is read directly: its whole content is returned regardless of
            ' Position and without the allocation check.
            Return bufferStream.ToArray
        End If
    End Function

    ''' <summary>
    ''' Asynchronously reads the bytes from the current stream and writes them to the destination stream.
    ''' </summary>
    ''' <param name="source">
    ''' The source stream.
    ''' </param>
    ''' <param name="destination">
    ''' The stream to which the contents of the current stream will be copied.
    ''' </param>
    ''' <returns>
    ''' The task object representing the asynchronous operation.
    ''' </returns>
    Public Shared Async Function CopyAsync(source As System.IO.Stream, destination As System.IO.Stream) As Task
        Await CopyAsync(source, destination, CancellationToken.None)
    End Function

    ''' <summary>
    ''' Asynchronously reads the bytes from the current stream and writes them to the destination stream.
    ''' </summary>
    ''' <param name="source">
    ''' The source stream.
    ''' </param>
    ''' <param name="destination">
    ''' The stream to which the contents of the current stream will be copied.
    ''' </param>
    ''' <param name="cancellationToken">
    ''' The token to monitor for cancellation requests. The default value is <see cref="CancellationToken.None"/>.
    ''' </param>
    ''' <returns>
    ''' The task object representing the asynchronous operation.
    ''' </returns>
    ''' <exception cref="ArgumentNullException"><paramref name="destination"/> is null.</exception>
    ''' <exception cref="InvalidOperationException">The stream does not support reading.-or-<paramref name="destination"/> does not support writing.</exception>
    ''' <exception cref="NotSupportedException">Either the current stream or <paramref name="destination"/>  is disposed.-or-The current stream does not support reading.-or-<paramref name="destination"/> does not support writing.</exception>
    Public Shared Async Function CopyAsync(source As System.IO.Stream, destination As System.IO.Stream, cancellationToken As CancellationToken) As Task
        Await CopyAsync(source, destination, New CopyStreamOptions, cancellationToken)
    End Function

    ''' <summary>
    ''' Asynchronously reads the bytes from the current stream and writes them to the destination stream.
    ''' </summary>
    ''' <param name="source">
    ''' The source stream.
    ''' </param>
    ''' <param name="destination">
    ''' The stream to which the contents of the current stream will be copied.
    ''' </param>
    ''' <param name="copyOptions">Copy options for current stream.</param>
    ''' <param name="cancellationToken">
    ''' The token to monitor for cancellation requests. The default value is <see cref="CancellationToken.None"/>.
    ''' </param>
    ''' <returns>
    ''' The task object representing the asynchronous operation.
    ''' </returns>
    ''' <exception cref="ArgumentNullException"><paramref name="destination"/> or <paramref name="copyOptions"/> is null.</exception>
    ''' <exception cref="InvalidOperationException">The stream does not support reading.-or-<paramref name="destination"/> does not support writing.</exception>
    ''' <exception cref="NotSupportedException">Either the current stream or <paramref name="destination"/>  is disposed.-or-The current stream does not support reading.-or-<paramref name="destination"/> does not support writing.</exception>
    Public Shared Async Function CopyAsync(source As System.IO.Stream, destination As System.IO.Stream,
                                           copyOptions As ICopyStreamOptions,
                                           cancellationToken As CancellationToken) As Task
        Dim validator As New MemoryAllocationValidator(GetStreamLength(source))
        Await validator.RunAsync(AddressOf CopyCoreAsync, source, destination, copyOptions, cancellationToken)
    End Function

    ''' <summary>
    ''' Core function for copy operations.
    ''' </summary>
    ''' <param name="source">The source.</param>
    ''' <param name="destination">The destination.</param>
    ''' <param name="copyOptions">The copy options.</param>
    ''' <param name="cancellationToken">The cancellation token (e.g. set by timeout).</param>
    ''' <returns>Task.</returns>
    Private Shared Async Function CopyCoreAsync(source As System.IO.Stream, destination As System.IO.Stream,
                                                copyOptions As ICopyStreamOptions,
                                                cancellationToken As CancellationToken) As Task
        CopyPreProcessing(source, destination, copyOptions)
        Dim preamble = copyOptions.Preamble
        If Not preamble.IsNullOrEmpty Then
            Await destination.WriteAsync(preamble, 0, preamble.Length, cancellationToken)
        End If
        ' The token reaches both the preamble write and the copy, and the copy uses
        ' DefaultCopyBufferSize.
        Await source.CopyToAsync(destination, DefaultCopyBufferSize, cancellationToken)
        ' Reached only if writing and copying complete; cancellation or a failure propagates and
        ' skips the position resets.
        CopyPostProcessing(source, destination, copyOptions)
    End Function


    ''' <summary>
    ''' Asynchronously copies the specified data stream
    ''' </summary>
    ''' <param name="source">The <see cref="System.IO.Stream" /> which contains the data.</param>
    Public Shared Async Function CopyAsync(source As System.IO.Stream) As Task(Of System.IO.Stream)
        Return Await CopyAsync(source, CancellationToken.None)
    End Function

    ''' <summary>
    ''' Asynchronously copies the specified data stream
    ''' </summary>
    ''' <param name="source">The <see cref="System.IO.Stream" /> which contains the data.</param>
    ''' <param name="cancellationToken">The cancellation token (e.g. set by timeout).</param>
    Public Shared Async Function CopyAsync(source As System.IO.Stream, cancellationToken As CancellationToken) As Task(Of System.IO.Stream)
        Dim copyOptions As New CopyStreamOptions
        Return Await CopyAsync(source, copyOptions, cancellationToken)
    End Function

    ''' <summary>
    ''' Asynchronously copies the specified data stream.
    ''' </summary>
    ''' <param name="source">The <see cref="System.IO.Stream" /> which contains the data.</param>
    ''' <param name="copyOptions">Options for copy operations.</param>
    ''' <param name="cancellationToken">The cancellation token (e.g. set by timeout).</param>
    Public Shared Async Function CopyAsync(source As System.IO.Stream, copyOptions As ICopyStreamOptions, cancellationToken As CancellationToken) As Task(Of System.IO.Stream)
        Dim copyFunc As Func(Of Task(Of System.IO.Stream)) =
            Async Function() As Task(Of System.IO.Stream)
                ' As in the synchronous version, the destination is allocated only when the
                ' validator invokes the delegate, and the caller owns the result.
                Dim destination = CreateCopyStream(source)
                Try
                    Await CopyCoreAsync(source, destination, copyOptions, cancellationToken)
                Catch
                    destination.Dispose()
                    Throw
                End Try
                Return destination
            End Function

        Dim validator As New MemoryAllocationValidator(GetStreamLength(source))
        ' The token goes both to the validator and, through the delegate, to the copy itself.
        Return Await validator.RunAsync(Of System.IO.Stream)(copyFunc, cancellationToken)
    End Function

#End Region

End Class
