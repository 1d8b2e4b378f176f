Imports MELVANIA.Documents.Saving

Namespace Pdf

#Region " PDFMerger "

    ''' <summary>
    ''' All merge behaviour is inherited. This class only fixes the item type to MergerItem.
    ''' </summary>
    Public Class Merger
        Inherits Merger(Of MergerItem)

        Public Sub New()

        End Sub
        Protected Sub New(ByVal saveOptions As IPdfSaveOptions)
            MyBase.New(saveOptions)
        End Sub

    End Class

#End Region

End Namespace
