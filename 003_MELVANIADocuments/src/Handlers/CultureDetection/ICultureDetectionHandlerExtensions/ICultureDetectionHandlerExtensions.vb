' Adds a one-argument Detect to culture detection handlers. It fills in default options and then
' calls DetectCulture.
Imports System.Runtime.CompilerServices

Namespace Handlers.CultureDetection.ICultureDetectionHandlerExtensions

  Public Module ICultureDetectionHandlerExtensions

    <Extension()>
    Public Function Detect(ByVal cultureDetectionHandler As ICultureDetectionHandler, ByVal content As String) As ICultureDetectionInfo

      ' The fallback date format is the current UI culture's short date pattern, for example
      ' M/d/yyyy under en-US.
      Dim options As ICultureDetectionOptions = New CultureDetectionOptions() With {
          .DefaultDateFormat = System.Globalization.CultureInfo.CurrentUICulture.DateTimeFormat.ShortDatePattern
        }

      Return cultureDetectionHandler.DetectCulture(content, options)

    End Function

  End Module

End Namespace
