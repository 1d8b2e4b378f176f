' Static helpers for the document library: charset detection of streams and files, byte/string
' conversion by raw copying of char memory, mapping System.Drawing image formats to file
' extensions, and an abstract file-type base. That base accepts a file by its extension first and
' by its detected MIME type otherwise. Url and part of Convert only forward to MELVANIA.IO or
' Mapping.FileTypes and are marked obsolete. The classes share no state.
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.IO

Namespace Utils

    ''' <summary>
    ''' The constructor stores nothing, so the string passed to the attribute cannot be read back.
    ''' </summary>
    Friend Class TALDENOThreadSafe
        Inherits Attribute

        Public Sub New(taldenoAddedUser As String)

        End Sub

    End Class

    ''' <summary>
    ''' Contains useful functions
    ''' </summary>
    Public Class ContentTypeDetector

        ''' <summary>
        ''' Returns the charset name that Ude guesses after reading the whole stream, or
        ''' String.Empty when it makes no guess.
        ''' </summary>
        Public Shared Function DetectCurrentEncoding(stream As System.IO.Stream) As String
            Dim detector As New Ude.CharsetDetector()

            Try
                ' The stream goes through MELVANIA.IO.Stream.TryResetPosition before Feed, because
                ' Feed reads from the stream's current position onward.
                MELVANIA.IO.Stream.TryResetPosition(stream)

                detector.Feed(stream)
                detector.DataEnd()

                If Not String.IsNullOrEmpty(detector.Charset) Then
                    Return detector.Charset
                Else
                    Return String.Empty
                End If

            Finally
                ' The detector is reset whether detection succeeds or throws.
                detector.Reset()
            End Try
        End Function

        Public Shared Function DetectCurrentEncoding(path As String) As String
            ' FileMode.Open throws when the file does not exist, and the Using block closes the
            ' file after the result is returned.
            Using fs As New System.IO.FileStream(path, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Return DetectCurrentEncoding(fs)
            End Using
        End Function

    End Class

    Public Class Convert

        ''' <summary>
        ''' Konvertiert String in ByteArray
        ''' </summary>
        ''' <param name="str"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function ToByteArray(str As String) _
                                           As Byte()

            ' Nothing is treated as an empty string, which yields a zero-length array.
            If String.IsNullOrEmpty(str) Then str = String.Empty

            ' The array gets two bytes per char: "AB" gives an upper bound of 3, so four bytes.
            Dim bytes((str.Length * 2) - 1) As Byte

            ' Copies the raw memory of the UTF-16 chars, in the machine's byte order and without a
            ' byte-order mark; ToString reverses this copy.
            Buffer.BlockCopy(str.ToCharArray(), 0, bytes, 0, bytes.Length)

            Return bytes

        End Function

        ''' <summary>
        ''' Konvertiert Bytes in String
        ''' </summary>
        ''' <param name="bytes"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function ToString(bytes() As Byte) _
                                        As String

            ' The char count is half the byte count by integer division: 4 bytes give chars(1),
            ' which holds two chars.
            Dim chars((bytes.Length \ 2) - 1) As Char

            Buffer.BlockCopy(bytes, 0, chars, 0, bytes.Length)

            Return New String(chars)

        End Function

        ''' <summary>
        ''' 27.02.2019: Use MELVANIA.IO.StreamFactory.CreateFromString(..)!
        ''' </summary>
        ''' <param name="s"></param>
        ''' <returns></returns>
        <Obsolete("xyz 27.02.2019: Use MELVANIA.IO.StreamFactory.CreateFromString(..)!")>
        Public Shared Function ToStream(s As String) _
                                        As System.IO.Stream

            ' Only forwards to StreamFactory.CreateFromString.
            Return StreamFactory.CreateFromString(s)

        End Function

    End Class

    Namespace FileType

        Public Class Image

            Public Shared Function ImageFormatGuidToImageFormat(guid As System.Guid) _
                                                                As System.Drawing.Imaging.ImageFormat

                ' Compares Guids, not object identity, so any ImageFormat built from the same Guid
                ' matches its well-known counterpart.
                If System.Drawing.Imaging.ImageFormat.Png.Guid = guid Then
                    Return System.Drawing.Imaging.ImageFormat.Png
                ElseIf System.Drawing.Imaging.ImageFormat.Jpeg.Guid = guid Then
                    Return System.Drawing.Imaging.ImageFormat.Jpeg
                ElseIf System.Drawing.Imaging.ImageFormat.Bmp.Guid = guid Then
                    Return System.Drawing.Imaging.ImageFormat.Bmp
                ElseIf System.Drawing.Imaging.ImageFormat.MemoryBmp.Guid = guid Then
                    Return System.Drawing.Imaging.ImageFormat.MemoryBmp
                ElseIf System.Drawing.Imaging.ImageFormat.Gif.Guid = guid Then
                    Return System.Drawing.Imaging.ImageFormat.Gif
                ElseIf System.Drawing.Imaging.ImageFormat.Exif.Guid = guid Then
                    Return System.Drawing.Imaging.ImageFormat.Exif
                ElseIf System.Drawing.Imaging.ImageFormat.Icon.Guid = guid Then
                    Return System.Drawing.Imaging.ImageFormat.Icon
                ElseIf System.Drawing.Imaging.ImageFormat.Tiff.Guid = guid Then
                    Return System.Drawing.Imaging.ImageFormat.Tiff
                ElseIf System.Drawing.Imaging.ImageFormat.Emf.Guid = guid Then
                    Return System.Drawing.Imaging.ImageFormat.Emf
                ElseIf System.Drawing.Imaging.ImageFormat.Wmf.Guid = guid Then
                    Return System.Drawing.Imaging.ImageFormat.Wmf
                Else
                    ' A Guid that matches none of the well-known formats returns Nothing.
                    Return Nothing
                End If

            End Function

            Public Shared Function GetExtension(imageFormat As System.Drawing.Imaging.ImageFormat) _
                                                As String

                ' A null format returns String.Empty, but an unrecognised format falls through to
                ' Nothing at the end, so callers can see either result.
                If IsNothing(imageFormat) Then Return String.Empty
                Dim itm As FileTypeItem = Nothing
                Select Case imageFormat.Guid
                    Case System.Drawing.Imaging.ImageFormat.Png.Guid
                        itm = Types.GetFileTypeItem(MELVANIA.Documents.Mapping.FileTypes.FileType.Png)
                    Case System.Drawing.Imaging.ImageFormat.Jpeg.Guid
                        itm = Types.GetFileTypeItem(MELVANIA.Documents.Mapping.FileTypes.FileType.Jpeg)
                    ' MemoryBmp has no file form of its own and maps to the Bmp extension.
                    Case System.Drawing.Imaging.ImageFormat.Bmp.Guid,
                         System.Drawing.Imaging.ImageFormat.MemoryBmp.Guid
                        itm = Types.GetFileTypeItem(MELVANIA.Documents.Mapping.FileTypes.FileType.Bmp)
                    Case System.Drawing.Imaging.ImageFormat.Gif.Guid
                        itm = Types.GetFileTypeItem(MELVANIA.Documents.Mapping.FileTypes.FileType.Gif)
                    Case System.Drawing.Imaging.ImageFormat.Exif.Guid
                        itm = Types.GetFileTypeItem(MELVANIA.Documents.Mapping.FileTypes.FileType.Exif)
                    Case System.Drawing.Imaging.ImageFormat.Icon.Guid
                        itm = Types.GetFileTypeItem(MELVANIA.Documents.Mapping.FileTypes.FileType.Icon)
                    Case System.Drawing.Imaging.ImageFormat.Tiff.Guid
                        itm = Types.GetFileTypeItem(MELVANIA.Documents.Mapping.FileTypes.FileType.Tiff)
                    Case System.Drawing.Imaging.ImageFormat.Emf.Guid
                        itm = Types.GetFileTypeItem(MELVANIA.Documents.Mapping.FileTypes.FileType.Emf)
                    Case System.Drawing.Imaging.ImageFormat.Wmf.Guid
                        itm = Types.GetFileTypeItem(MELVANIA.Documents.Mapping.FileTypes.FileType.Wmf)
                End Select
                Return If(itm Is Nothing, Nothing, itm.Extension)
            End Function

        End Class

        ''' <summary>
        ''' Subclasses supply the accepted extensions and MIME types, and Validate and
        ''' ValidateMimeType check files and type strings against those lists.
        ''' </summary>
        Friend MustInherit Class TypeBase

            Friend MustOverride ReadOnly Property Extensions() _
                                                  As Generic.IEnumerable(Of String)

            Friend MustOverride ReadOnly Property ExtensionDefault() _
                                                        As String

            Friend MustOverride ReadOnly Property MimeTypes() _
                                                  As Generic.IEnumerable(Of String)

            Friend Function Validate(fp As String) _
                                     As Boolean

                Dim result As Boolean = False
                Dim oMime As MimetypeDetector.MimetypeDetector = Nothing

                Try

                    ' The extension is upper-cased before the lookup, so Extensions must hold
                    ' upper-case entries with a leading dot; "report.Pdf" is looked up as ".PDF".
                    If Extensions.Contains(
                            System.IO.Path.GetExtension(fp).ToUpper()) Then

                        ' The early return still runs the Finally block, but oMime is still
                        ' Nothing at this point, so nothing is disposed.
                        Return True

                    Else

                        oMime = New MimetypeDetector.MimetypeDetector

                        ' Files whose extension is not listed are checked by their content
                        ' instead.
                        Dim detectedTypes As List(Of MimetypeDetector.MimeType) = oMime.DetectMimeTypes(fp, True)

                        If detectedTypes IsNot Nothing AndAlso detectedTypes.Count > 0 Then
                            result = ValidateMimeType(detectedTypes.Select(Function(dmt) dmt.Mimetype).ToList)
                        End If

                    End If

                Catch ex As Exception
                    ' Any failure during the extension or content check counts as not valid rather
                    ' than propagating.
                    result = False

                Finally

                    ' The detector is disposed on success and on failure alike.
                    If oMime IsNot Nothing Then
                        oMime.Dispose()
                    End If

                End Try

                Return result

            End Function

            Friend Function ValidateMimeType(mt As String) _
                                             As Boolean
                ' Wraps the single type in a one-item list so that both overloads share one rule.
                Return ValidateMimeType(New List(Of String)({mt}))
            End Function

            Friend Function ValidateMimeType(mt As List(Of String)) _
                                             As Boolean

                If mt Is Nothing OrElse MimeTypes Is Nothing Then Return False
                ' Returns True when any candidate appears in MimeTypes, matched exactly; for
                ' example, {"application/octet-stream","application/pdf"} passes if MimeTypes
                ' contains "application/pdf".
                Return mt.Exists(Function(item) MimeTypes.Contains(item))

            End Function

        End Class

    End Namespace

    Public Class Url

        <Obsolete("01.03.2018 xyz: MELVANIA.Documents.Mapping.FileTypes.Types.IsHttp(..) verwenden!")>
        Public Shared Function IsHttpScheme(uri As String) _
                                            As Boolean

            ' Only forwards to Mapping.FileTypes.Types.IsHttp.
            Return Mapping.FileTypes.Types.IsHttp(uri)

        End Function

        ''' <summary>
        ''' 01.03.2018: MELVANIA.IO.ShortcutFile.GetUrl(..) verwenden!
        ''' </summary>
        ''' <param name="stream"></param>
        ''' <returns></returns>
        <Obsolete("01.03.2018 xyz: MELVANIA.IO.ShortCutfile.GetUrl(..) verwenden!")>
        Public Shared Function GetUrlFromShortcut(stream As System.IO.Stream) _
                                                  As String

            ' Only forwards to MELVANIA.IO.ShortcutFile.GetUrl.
            Return MELVANIA.IO.ShortcutFile.GetUrl(stream)

        End Function


    End Class

End Namespace
