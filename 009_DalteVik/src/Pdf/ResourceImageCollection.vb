' Read-only view over the given list of images; later changes to that list show through.
Namespace Pdf
    Public Class ResourceImageCollection
        Inherits ObjectModel.ReadOnlyCollection(Of ResourceImage)

        Sub New(ByVal list As IList(Of ResourceImage))
            MyBase.New(list)
        End Sub

    End Class
End Namespace
