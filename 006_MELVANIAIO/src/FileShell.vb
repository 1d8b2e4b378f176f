' Leaves the path, stream, MIME type and cleanup to subclasses, giving an abstract IFile base.
Imports System.IO

Public MustInherit Class FileShell
    Implements IFile

#Region " Disposable "

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only ever passes True, so overrides see disposing set on every call made through here.
        Dispose(disposing:=True)
    End Sub

    Protected MustOverride Sub Dispose(disposing As Boolean)

#End Region

    Public MustOverride ReadOnly Property Path As String Implements IPathProvider.Path
    Public MustOverride ReadOnly Property Stream As Global.System.IO.Stream Implements IStreamProvider.Stream
    Public MustOverride ReadOnly Property MimeType As String Implements IMimeTypeProvider.MimeType

End Class
