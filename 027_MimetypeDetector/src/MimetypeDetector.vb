' Finds the MIME types of a file by its extension (the MediaTypeMap.Core map) and by its content (the magic numbers of Mime-Detective).
Imports System.IO

''' <summary>
''' Detects MIME types by file extension and by the leading bytes of a file's content.
''' </summary>
Public Class MimetypeDetector
    Implements IDisposable

    ''' <summary>The type the extension map gives for an extension it does not know.</summary>
    Private Const csUnknown As String = "application/octet-stream"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The MIME types of an extension, with or without its dot (".pdf" or "pdf"), ignoring case.
    ''' Nothing when the extension is unknown.
    ''' </summary>
    Public Function GetMimeTypesByExtension(ByVal ext As String) As List(Of MimeType)
        If String.IsNullOrWhiteSpace(ext) Then Return Nothing
        ext = ext.Trim()
        If Not ext.StartsWith(".") Then ext = "." & ext
        Dim mime = Global.MimeTypes.MimeTypeMap.GetMimeType(ext.ToLowerInvariant())
        If String.IsNullOrEmpty(mime) OrElse mime = csUnknown Then Return Nothing
        Return New List(Of MimeType) From {New MimeType(mime)}
    End Function

    ''' <summary>
    ''' The MIME types of the file at path: with checkContent, first the type its leading bytes
    ''' show, then the types of its extension; without, the types of its extension only. An empty
    ''' list when none is known. A missing or unreadable file throws.
    ''' </summary>
    Public Function DetectMimeTypes(ByVal path As String, ByVal checkContent As Boolean) As List(Of MimeType)
        Dim result As New List(Of MimeType)
        If checkContent Then
            Dim fileType = Global.MimeDetective.FileInfoExtensions.GetFileType(New FileInfo(path))
            If fileType IsNot Nothing AndAlso Not String.IsNullOrEmpty(fileType.Mime) Then result.Add(New MimeType(fileType.Mime))
        End If
        Dim byExtension = GetMimeTypesByExtension(System.IO.Path.GetExtension(path))
        If byExtension IsNot Nothing Then
            result.AddRange(byExtension.Where(Function(e) Not result.Any(Function(r) String.Equals(r.Mimetype, e.Mimetype, StringComparison.OrdinalIgnoreCase))))
        End If
        Return result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
