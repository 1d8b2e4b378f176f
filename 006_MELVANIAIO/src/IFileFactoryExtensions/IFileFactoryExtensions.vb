Imports System.Threading

Namespace IFileFactoryExtensions
''' <summary>
''' <see cref="IFileFactoryExtensions"/> - File Factory Extension Methods
''' </summary>
Public Module IFileFactoryExtensions

#Region " IFileFactoryExtensions - Create File Duplicate "

    ''' <summary>
    ''' Create a new file object by copying an existing file object and giving it a new path ( Create File Duplicate )
    ''' </summary>
    ''' <param name="file">An existing <see cref="IFile"/> that creates a copy of a different <see cref="IFile"/> object</param>
    <Extension> Public Function Create(fileFactory As IFileFactory, file As IFile) As IFile
        ' The source's own Stream, MimeType and Path are passed on unchanged; no new path is set
        ' here.
        Return fileFactory.Create(file.Stream, file.MimeType, file.Path)
    End Function

    ''' <summary>
    ''' Create a new file object by copying an existing file object and giving it a new path ( Create File Duplicate ) <br/>
    ''' </summary>
    ''' <param name="file">An existing <see cref="IFile"/> that creates a copy of a different <see cref="IFile"/> object</param>
    <Extension> Public Async Function CreateAsync(fileFactory As IFileFactory, file As IFile, cancellationToken As CancellationToken) As Task(Of IFile)
        ' When the source is a LazyFileStreamReader, reading file.Stream here triggers its
        ' one-time read of Path before the factory runs.
        Return Await fileFactory _
            .CreateAsync(file.Stream,
                         file.MimeType,
                         file.Path,
                         cancellationToken)
    End Function

#End Region

End Module
End Namespace
