' Holds one static, non-instantiable factory that maps a Converter value to the IFilePrinter
' implementation that drives that converter's printer.
Namespace Printing

    Public NotInheritable Class FilePrinterFactory

#Region "Constructors"

        Private Sub New()
        End Sub

#End Region

        Public Overloads Shared Function Create(ByVal converter As Converting.Converter) As IFilePrinter
            ' Only four converter values have a printer implementation. Any other value, including
            ' the one that bypasses printer checks, throws NotSupportedException naming the enum
            ' value both by name and by its numeric "d" format.
            Select Case converter
                Case Converting.Converter.Amyuni
                    Return New Amyuni()

                Case Converting.Converter.PDF995
                    Return New PDF995()

                Case Converting.Converter.AdobePDF
                    Return New AdobePDF()

                Case Converting.Converter.UniversalPdfPrinter
                    Return New UniversalPdfPrinter()

                Case Else
                    Throw New NotSupportedException(String.Format("Creating a {0} from the converter {1}({2}) is not supported.",
                                                                                                                 GetType(IFilePrinter).FullName,
                                                                                                                 converter.ToString(),
                                                                                                                 converter.ToString("d")))
            End Select
        End Function

    End Class

End Namespace
