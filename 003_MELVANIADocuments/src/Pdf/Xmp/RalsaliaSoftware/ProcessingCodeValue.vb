Namespace Pdf.Xmp.RalsaliaSoftware
Public Class ProcessingCodeValue
    Inherits XmpStringValueBase

    ''' <summary>
    ''' Yields the name "ProcessingCode" under the RalsaliaSoftware prefix.
    ''' </summary>
    Public Sub New(processingCode As String)

        MyBase.New("ProcessingCode", processingCode)

    End Sub

End Class
End Namespace
