' Builds a new Words document and appends text to it paragraph by paragraph through an Aspose
' DocumentBuilder.
Imports Aspose.Words
Namespace Words
    Public Class DocumentBuilder
        Inherits Document

        Private _documentBuilder As Aspose.Words.DocumentBuilder

        ''' <summary>
        ''' Runs once per type, before first use, so the Words license is applied before any
        ''' document is built.
        ''' </summary>
        Shared Sub New()
            License.SetLicense(License.LicenseType.Words)
        End Sub

        Public Sub New()
            MyBase.New(New Aspose.Words.Document)
            _documentBuilder = New Aspose.Words.DocumentBuilder(Document)
        End Sub

        Public Overloads Sub AppendLine()
            _documentBuilder.Writeln()
        End Sub

        Public Overloads Sub AppendLine(content As String)
            _documentBuilder.Writeln(content)
        End Sub
    End Class
End Namespace
