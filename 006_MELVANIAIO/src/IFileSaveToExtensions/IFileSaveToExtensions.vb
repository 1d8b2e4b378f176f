Imports System.IO
Imports System.Threading

Namespace IFileSaveToExtensions
''' <summary>
''' <see cref="IFileSaveToExtensions"/> - File Save To Disk Extension Methods
''' </summary>
Public Module IFileSaveToExtensions

#Region " Helper Methods: CreateFileFactory()  IsSaveToDiskRequired()  CanWrite() "

    ''' <summary>
    ''' <see cref="IFileSaveToExtensions.CreateFileFactory()"/> Helper Methods: Create a File Factory
    ''' </summary>
    Private Function CreateFileFactory() As IFileFactory
        ' This is the default factory for overloads that take no factory; it wraps the stream,
        ' MIME type and path in a MemoryFile.
        Return New TemporaryFileFactory()
    End Function

    ''' <summary> CheckIfSaveToDiskIsRequired() </summary>
    Private Function IsSaveToDiskRequired(file As IFile) As Boolean?
        ' File.Exists returns False without throwing for a null, empty or invalid path and when
        ' access is denied, so all of those count as needing a save.
        Return Not System.IO.File.Exists(file.Path)
    End Function

    ''' <summary> CanWrite() </summary>
    Private Function CanWrite(file As IFile) As Boolean
        ' This returns True only when the stream is not Nothing and the path is not null, empty
        ' or whitespace; either one missing gives False.
        Return file.Stream IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(file.Path)
    End Function
#End Region

#Region " SaveToDisk "

    ''' <summary>
    ''' <see cref="SaveToDisk(IFile)"/> - Save a <see cref="IFile"/> to disk
    ''' </summary>
    ''' <param name="file">
    ''' Value to <see cref="Stream"/> that is to be written to <see cref="IFile.Path"/>. <br/>
    ''' </param>
    ''' <returns>False if the <paramref name="file"/> could not be written, otherwise True</returns>
    <Extension> Public Function SaveToDisk(file As IFile) As Boolean

        ''If file is not saved to disk
        If IsSaveToDiskRequired(file) Then

            ''If we have no way to save this file, exit the method
            If Not CanWrite(file) Then Return False

            ''Save the stream to disk
            Global.MELVANIA.IO.File.Write(file.Stream, file.Path)

        End If

        ''Operation Successful
        Return True

    End Function

    ''' <summary>
    ''' <see cref="SaveToDisk"/> - Save a <see cref="IFile"/> to disk
    ''' </summary>
    ''' <param name="fileSavedCallback">
    ''' 1. A method that will be called on save to disk, giving the user the first and second file objects. <br/>
    ''' </param>
    ''' <returns>False if the <paramref name="file"/> could not be written, otherwise True</returns>
    <Extension> Public Function SaveToDisk(file As IFile, fileSavedCallback As Action(Of IFile, IFile)) As Boolean
        ' This uses the default factory. The callback gets the original file first and the
        ' factory's result second, and it runs only when nothing exists at Path yet.
        Return SaveToDisk(file, CreateFileFactory(), fileSavedCallback)
    End Function

    ''' <summary>
    ''' <see cref="SaveToDisk"/> - Save a <see cref="IFile"/> to disk
    ''' </summary>
    ''' <param name="file">
    ''' A <see cref="IFile"/> object to be saved to disk
    ''' </param>
    ''' <param name="fileFactory">
    ''' 1. The <see cref="IFileFactory"/> value that creates the file object to be saved. <br/>
    ''' 2. A method that will be called on save to disk, giving the user the first and second file objects. <br/>
    ''' </param>
    ''' <returns>False if the <paramref name="file"/> could not be written, otherwise True</returns>
    <Extension> Public Function SaveToDisk(file As IFile,
                               fileFactory As IFileFactory,
                               fileSavedCallback As Action(Of IFile, IFile)) As Boolean

        ''If file is not saved to disk
        If IsSaveToDiskRequired(file) Then

            ''If we have no way to save this file, exit the method (the factory needs no path)
            If file.Stream Is Nothing Then Return False

            ''Save the stream to disk
            Dim savedfile = fileFactory.Create(file.Stream,
                                               file.MimeType,
                                               file.Path)

            ''Invoke the file saved callback method
            fileSavedCallback.Invoke(file, savedfile)

        End If

        ''Operation Successful
        Return True

    End Function

    ''' <summary>
    ''' <see cref="SaveToDiskAsync"/> - Save a <see cref="IFile"/> to disk
    ''' </summary>
    ''' <param name="file">
    ''' 1. A <see cref="IFile"/> object to be saved to disk <br/>
    ''' 2. Value to <see cref="Stream"/> that is to be written to <see cref="IFile.Path"/>. <br/>
    ''' </param>
    ''' <returns></returns>
    <Extension> Public Async Function SaveToDiskAsync(file As IFile) As Task(Of Boolean)
        ' CancellationToken.None means this call cannot be cancelled.
        Return Await SaveToDiskAsync(file, CancellationToken.None)
    End Function

    ''' <summary>
    ''' <see cref="SaveToDiskAsync"/> - Save a <see cref="IFile"/> to disk
    ''' </summary>
    ''' <param name="file">
    ''' 1. A <see cref="IFile"/> object to be saved to disk <br/>
    ''' 2. Value to <see cref="Stream"/> that is to be written to <see cref="IFile.Path"/>. <br/>
    ''' </param>
    ''' <param name="cancellationToken">
    ''' Asynchronous operation cancellation callback
    ''' </param>
    ''' <returns></returns>
    <Extension> Public Async Function SaveToDiskAsync(file As IFile, cancellationToken As CancellationToken) As Task(Of Boolean)
        ' An existing file at Path is never overwritten; the method then returns True without
        ' reading the stream.
        If IsSaveToDiskRequired(file) Then
            ' False is the only failure result; any exception thrown while writing, including
            ' cancellation, is not caught here and reaches the caller.
            If Not CanWrite(file) Then Return False
            ' A LazyFileStreamReader first reads its own file when Stream is accessed here.
            Await Global.MELVANIA.IO.File.WriteAsync(file.Stream, file.Path, cancellationToken)
        End If
        ' True covers both a write and a file that already existed, so callers cannot tell the two
        ' apart.
        Return True
    End Function

    ''' <summary>
    ''' <see cref="SaveToDiskAsync"/> - Save a <see cref="IFile"/> to disk
    ''' </summary>
    ''' <param name="file">
    ''' 1. A <see cref="IFile"/> object to be saved to disk <br/>
    ''' 2. Value to <see cref="Stream"/> that is to be written to <see cref="IFile.Path"/>. <br/>
    ''' </param>
    ''' <param name="fileSavedCallback">
    ''' 1. A method that will be called on save to disk, giving the user the first and second file objects. <br/>
    ''' </param>
    ''' <returns></returns>
    <Extension> Public Async Function SaveToDiskAsync(file As IFile,
                                          fileSavedCallback As Action(Of IFile, IFile)) As Task(Of Boolean)
        ' This behaves like the four-argument overload with the default factory and no
        ' cancellation.
        Return Await SaveToDiskAsync(file, fileSavedCallback, CancellationToken.None)
    End Function

    ''' <summary>
    ''' <see cref="SaveToDiskAsync"/> - Save a <see cref="IFile"/> to disk
    ''' </summary>
    ''' <param name="file">
    ''' 1. A <see cref="IFile"/> object to be saved to disk <br/>
    ''' 2. Value to <see cref="Stream"/> that is to be written to <see cref="IFile.Path"/>. <br/>
    ''' </param>
    ''' <param name="fileSavedCallback">
    ''' 1. A method that will be called on save to disk, giving the user the first and second file objects. <br/>
    ''' </param>
    ''' <param name="cancellationToken">
    ''' Asynchronous operation cancellation callback
    ''' </param>
    ''' <returns></returns>
    <Extension> Public Async Function SaveToDiskAsync(file As IFile,
                                          fileSavedCallback As Action(Of IFile, IFile),
                                          cancellationToken As CancellationToken) As Task(Of Boolean)
        ' The default factory completes synchronously and ignores the token, and this method never
        ' checks it, so the token only matters to factories that honour it.
        Return Await SaveToDiskAsync(file,
                                     CreateFileFactory(),
                                     fileSavedCallback,
                                     cancellationToken)
    End Function

    ''' <summary>
    ''' <see cref="SaveToDiskAsync"/> - Save a <see cref="IFile"/> to disk
    ''' </summary>
    ''' <param name="file">
    ''' 1. A <see cref="IFile"/> object to be saved to disk <br/>
    ''' 2. Value to <see cref="Stream"/> that is to be written to <see cref="IFile.Path"/>. <br/>
    ''' </param>
    ''' <param name="fileFactory">
    ''' 1. The <see cref="IFileFactory"/> value that creates the file object to be saved. <br/>
    ''' 2. A method that will be called on save to disk, giving the user the first and second file objects. <br/>
    ''' </param>
    <Extension> Public Async Function SaveToDiskAsync(file As IFile,
                                          fileFactory As IFileFactory,
                                          fileSavedCallback As Action(Of IFile, IFile)) As Task(Of Boolean)
        ' The same rules apply as in the cancellable overload: an existing file is skipped, and
        ' the callback runs only when the path is missing.
        Return Await SaveToDiskAsync(file,
                                     fileFactory,
                                     fileSavedCallback,
                                     CancellationToken.None)
    End Function

    ''' <summary>
    ''' <see cref="SaveToDiskAsync"/> - Save a <see cref="IFile"/> to disk
    ''' </summary>
    ''' <param name="file">
    ''' 1. A <see cref="IFile"/> object to be saved to disk <br/>
    ''' 2. Value to <see cref="Stream"/> that is to be written to <see cref="IFile.Path"/>. <br/>
    ''' </param>
    ''' <param name="fileFactory">
    ''' 1. The <see cref="IFileFactory"/> value that creates the file object to be saved. <br/>
    ''' 2. A method that will be called on save to disk, giving the user the first and second file objects. <br/>
    ''' </param>
    ''' <param name="cancellationToken">
    ''' Asynchronous operation cancellation callback
    ''' </param>
    <Extension> Public Async Function SaveToDiskAsync(file As IFile,
                                          fileFactory As IFileFactory,
                                          fileSavedCallback As Action(Of IFile, IFile),
                                          cancellationToken As CancellationToken) As Task(Of Boolean)

        '' If file is not saved to disk
        If IsSaveToDiskRequired(file) Then


            '' If we have no way to save this file, exit the method (the factory needs no path)
            If file.Stream Is Nothing Then Return False


            ''Save the stream to disk
            Dim savedfile = Await fileFactory.CreateAsync(file.Stream,
                                                          file.MimeType,
                                                          file.Path,
                                                          cancellationToken)


            ''Invoke the file saved callback method
            fileSavedCallback.Invoke(file, savedfile)

        End If

        ''Operation Successful
        Return True

    End Function

#End Region

End Module
End Namespace
