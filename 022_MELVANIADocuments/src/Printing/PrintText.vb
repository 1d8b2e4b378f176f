' Prints a string over as many pages as it needs. Print stores the text and starts the document.
' Each PrintPage event draws what fits inside the margins, cuts that part off and asks for another
' page while text remains. EndPrint then clears the stored text.
Imports System.Drawing.Printing

Namespace Printing
    Public Class PrintText

        Private WithEvents _printDocument As New PrintDocument
        ''' <summary>
        ''' Holds the text still to print. Each page shortens it.
        ''' </summary>
        Private _printContent As String
        Friend Property Font As New Font("Consolas", 12)

        Friend Sub Print(text As String)
            _printContent = text
            _printDocument.Print()
        End Sub

        Private Sub _printDocument_EndPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles _printDocument.EndPrint
            _printContent = String.Empty
        End Sub

        Private Sub _printDocument_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles _printDocument.PrintPage

            Dim charactersOnPage As Integer = 0
            Dim linesPerPage As Integer = 0

            ' Measuring with the same font, size and format as DrawString gives the number of
            ' characters that fit. For example, 5000 characters with 3200 fitting leaves 1800 for
            ' the next page.
            e.Graphics.MeasureString(_printContent,
                                        Me.Font,
                                        e.MarginBounds.Size,
                                        StringFormat.GenericTypographic,
                                        charactersOnPage,
                                        linesPerPage)

            ' Draws the string within the bounds of the page
            e.Graphics.DrawString(_printContent,
                Me.Font,
                Brushes.Black,
                e.MarginBounds,
                StringFormat.GenericTypographic)

            ' Remove the portion of the string that has been printed.
            _printContent = _printContent.Substring(charactersOnPage)

            ' Check to see if more pages are to be printed.
            e.HasMorePages = (_printContent.Length > 0)
        End Sub

    End Class
End Namespace
