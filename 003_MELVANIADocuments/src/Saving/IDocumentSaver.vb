' Saves a file with given save options, either synchronously or as a cancellable task.
Imports System.Threading
Imports System.Threading.Tasks
Imports MELVANIA.IO

Namespace Saving

    Public Interface IDocumentSaver

        Sub Save(file As IFile, saveOptions As ISaveOptions)

        Function SaveAsync(file As IFile, saveOptions As ISaveOptions, cancellationToken As CancellationToken) As Task

    End Interface

End Namespace
