Imports System.Collections.ObjectModel
Imports System.IO

Imports MELVANIA.Core.Collections
Imports MELVANIA.Documents.Mapping.FileTypes.Types
Imports MELVANIA.IO.Interfaces

''' <summary>
''' Represents a collection of <see cref="IFile" />
''' </summary>
Public Class FileCollection
    Inherits FileCollection(Of IFile)

End Class

''' <summary>
''' Represents a collection of <see cref="IFile" />
''' </summary>
Public Class FileCollection(Of T As IFile)
    Inherits DisposableCollection(Of T)

    ''' <summary>
    ''' Adds a file to the <see cref="FileCollection(Of T)" /> defined by its path.
    ''' </summary>
    ''' <param name="path">The path of the file to add.</param>
    ''' <returns>The added file.</returns>
    ''' <exception cref="ArgumentNullException"><paramref name="path" /> is null.</exception>
    Public Function Add([path] As String) As T
        ' The MIME type is derived from the path's file name rather than supplied by the
        ' caller.
        Return Add([path], GetMimeTypeByFileName([path], False))
    End Function

    ''' <summary>
    ''' Adds a file to the <see cref="FileCollection(Of T)" /> defined by its path.
    ''' </summary>
    ''' <param name="path">The path of the file to add.</param>
    ''' <param name="mimeType">The mimetype of the file to add.</param>
    ''' <returns>The added file.</returns>
    ''' <exception cref="ArgumentNullException"><paramref name="path" /> is null.</exception>
    Public Function Add([path] As String,
                        mimeType As String) As T
        ' An empty path is also rejected, with ArgumentNullException rather than
        ' ArgumentException.
        If String.IsNullOrEmpty([path]) Then Throw New ArgumentNullException(NameOf([path]))

        Return AddCore(CreateFile([path], mimeType))
    End Function

    ''' <summary>
    ''' Adds new files to the <see cref="FileCollection" /> defined by their paths.
    ''' </summary>
    ''' <param name="paths">The paths of the files to add.</param>
    ''' <returns>The added files.</returns>
    ''' <exception cref="ArgumentNullException"><paramref name="paths" /> is null.</exception>
    Public Function Add(paths As IEnumerable(Of String)) As IEnumerable(Of T)
        If paths Is Nothing Then Throw New ArgumentNullException(NameOf(paths))

        ' Count enumerates the sequence once to size the queue, and the loop enumerates it
        ' again. A lazy sequence is therefore evaluated twice.
        Dim result As New Queue(Of T)(paths.Count)

        ' Results keep input order. If one path throws, files added before it stay in the
        ' collection.
        For Each currentPath As String In paths
            result.Enqueue(Me.Add(currentPath))
        Next

        Return result
    End Function

    Protected Overridable Function CreateFile([path] As String,
                                              mimeType As String) As T
        ' CTypeDynamic converts at run time and throws InvalidCastException when T cannot take
        ' this reader. A narrower T needs this method overridden.
        Return CTypeDynamic(Of T)(New LazyFileStreamReader([path], mimeType))
    End Function

    ''' <summary>
    ''' Adds a file to the <see cref="FileCollection(Of T)" /> defined by its <see cref="Stream" />.
    ''' </summary>
    ''' <param name="stream">The file to add.</param>
    ''' <param name="mimeType">The mimetype of the file to add.</param>
    ''' <returns>The added file.</returns>
    Public Function Add([stream] As Global.System.IO.Stream,
                        mimeType As String) As T
        ' Only the stream is checked. mimeType is passed on unchecked.
        If [stream] Is Nothing Then Throw New ArgumentNullException(NameOf([stream]))

        Return AddCore(CreateFile([stream], mimeType))
    End Function

    Protected Overridable Function CreateFile([stream] As Global.System.IO.Stream,
                                              mimeType As String) As T
        ' Same run-time conversion as the path overload. Override this when T cannot take an
        ' UnboundMemoryStream.
        Return CTypeDynamic(Of T)(New UnboundMemoryStream([stream], mimeType))
    End Function

    Private Function AddCore(item As T) As T
        MyBase.Add(item)

        Return item
    End Function

End Class
