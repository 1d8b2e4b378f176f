' Selects EML output by returning Aspose's default EML save options unchanged.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Mails.Saving
    Public Class EmlSaveOptions
        Inherits SaveOptions

        Protected Overrides Function ConvertSaveOptions() As Object
            Return Aspose.Email.SaveOptions.DefaultEml
        End Function

    End Class
End Namespace
