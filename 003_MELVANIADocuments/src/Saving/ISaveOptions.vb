' Disposable save options that also provide a save format and metadata, a page range by start
' index and count, a password, post-save hooks for a path or a stream, and conversion to an
' untyped object.
Imports System.IO
Imports System.Security

Namespace Saving

    Public Interface ISaveOptions
        Inherits IDisposable, ISaveFormatProvider, IDocumentMetadataProvider



#Region "PageCount"
        Property PageIndex As Integer
        Property PageCount As Integer
#End Region

        Sub PostSave(path As String)

        Sub PostSave(stream As Stream)

        Property Password As SecureString

        Function ConvertSaveOptions() As Object

    End Interface

End Namespace
