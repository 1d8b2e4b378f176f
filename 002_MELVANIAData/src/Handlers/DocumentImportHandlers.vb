' Plain container implementing IDocumentImportHandlers; callers assign the document hash handler,
' which stays Nothing until set.
Imports System.ComponentModel.Design
Imports MELVANIA.Handlers

Namespace Handlers

    Public Class DocumentImportHandlers
        Implements IDocumentImportHandlers


#Region " Properties "

        Public Property ApplyDocumentHashHandler As IApplyDocumentHashHandler Implements IDocumentImportHandlers.ApplyDocumentHashHandler

#End Region

    End Class

End Namespace
