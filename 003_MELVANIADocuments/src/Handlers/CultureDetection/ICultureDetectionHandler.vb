Namespace Handlers.CultureDetection
  Public Interface ICultureDetectionHandler
    ''' <summary>
    ''' Inspects text content under the given options and returns culture detection information.
    ''' </summary>
    Function DetectCulture(content As String, cultureDetectionOptions As ICultureDetectionOptions) As ICultureDetectionInfo
  End Interface
End Namespace
