' Extends File with a thread-safe set of alternative renditions of the same content, one per MIME
' type. Each constructor runs the base constructor and then creates the map, so renditions are
' keyed by the MIME type that each IFile reports. AddRendition and AddRenditions refuse
' duplicates, while AddOrUpdateRendition replaces an existing entry and can dispose the one it
' replaces. Disposing the file passes the map to DisposeAndClear and then drops it.
Imports System.Collections.Concurrent

Public Class RenditionFile
    Inherits File
    Implements IRenditionFile

    ''' <summary>
    ''' Returns the live dictionary, not a copy, so changes made by callers go straight to the
    ''' stored renditions. After disposal it returns Nothing.
    ''' </summary>
    Public ReadOnly Property Renditions As IDictionary(Of String, IFile) Implements IRenditionFile.Renditions
        Get
            Return _renditions
        End Get
    End Property

    ''' <summary>
    ''' Supplies disposeOnUpdate for the one-argument AddOrUpdateRendition overload. False leaves a
    ''' replaced rendition undisposed.
    ''' </summary>
    Public Shared ReadOnly DefaultAddOrUpdateRenditionDisposeOnUpdateValue As Boolean = False


    ''' <summary>
    ''' Keys are MIME types compared with OrdinalIgnoreCase, so "image/PNG" and "image/png" share
    ''' one slot.
    ''' </summary>
    Private _renditions As ConcurrentDictionary(Of String, IFile)

    Private disposedValue As Boolean

    ''' <summary>
    ''' The disposedValue guard keeps the renditions from being cleared twice, but the base Dispose
    ''' still runs on every call.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                MELVANIA.Core.Collections.Dictionary.DisposeAndClear(Me.Renditions)
            End If
            _renditions = Nothing
        End If
        Me.disposedValue = True

        MyBase.Dispose(disposing)
    End Sub

    Public Sub New(path As String)
        MyBase.New(path)
        Initialize()
    End Sub
    Public Sub New(path As String, mimeType As String)
        MyBase.New(path, mimeType)
        Initialize()
    End Sub
    Public Sub New(stream As System.IO.Stream, mimeType As String)
        MyBase.New(stream, mimeType)
        Initialize()
    End Sub
    Public Sub New(file As IFile)
        MyBase.New(file)
        Initialize()
    End Sub

    Private Sub Initialize()
        ' Every constructor calls this after its base constructor, so the map exists before any
        ' rendition can be added.
        _renditions = New ConcurrentDictionary(Of String, IFile)(StringComparer.OrdinalIgnoreCase)
    End Sub

    Public Function AddRendition(file As IFile) As Boolean
        If file Is Nothing Then
            Throw New ArgumentNullException("file")
        End If
        ' A blank MIME type cannot serve as a key, so such a file is rejected before the map is
        ' touched.
        If String.IsNullOrWhiteSpace(file.MimeType) Then
            Throw New InvalidOperationException(String.Format("Value of {0}.{1} may not be empty!", GetType(IFile).Name, NameOf(IMimeTypeProvider.MimeType)))
        End If

        ' TryAdd returns False when a rendition of the same type, ignoring case, already exists,
        ' and it keeps the first one.
        Return _renditions.TryAdd(file.MimeType, file)
    End Function
    Public Function AddRenditions(files As IEnumerable(Of IFile)) As Boolean
        If files Is Nothing OrElse Not files.Any() Then
            'Nothing to do but signal success
            Return True
        Else
            ' All stops at the first False, so files after a duplicate are never added. For
            ' example, with png, PNG, jpg the jpg is never tried and the result is False.
            Return files.All(AddressOf AddRendition)
        End If
    End Function

    Public Sub AddOrUpdateRendition(file As IFile)
        AddOrUpdateRendition(file, DefaultAddOrUpdateRenditionDisposeOnUpdateValue)
    End Sub
    Public Sub AddOrUpdateRendition(file As IFile, disposeOnUpdate As Boolean)
        ' A new key stores file directly; the lambda runs only when a rendition for that MIME type
        ' already exists.
        _renditions.AddOrUpdate(file.MimeType, file, Function(key, previous)
                                                         If disposeOnUpdate AndAlso previous IsNot Nothing Then
                                                             previous.Dispose()
                                                         End If
                                                         Return file
                                                     End Function)
    End Sub

End Class
