' Pairs a display value with an optional export value, and collects such pairs with an Add
' overload that builds the pair from two strings.
Namespace Pdf.Forms

    Public Structure [Option]
        Public Sub New(displayValue As String)
            Me.DisplayValue = displayValue
        End Sub

        Public Sub New(displayValue As String, exportValue As String)
            ' Chains to the one-argument constructor, so DisplayValue is set before ExportValue.
            Me.New(displayValue)
            Me.ExportValue = exportValue
        End Sub

        Public Property DisplayValue As String
        Public Property ExportValue As String
    End Structure

    Public Class OptionCollection
        Inherits System.Collections.ObjectModel.Collection(Of [Option])

        Public Overloads Sub Add(displayValue As String, exportValue As String)
            MyBase.Add(New [Option](displayValue, exportValue))
        End Sub
    End Class

End Namespace
