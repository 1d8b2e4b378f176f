''' <summary>
''' Training, classification of a path, and XDoc or Dove stream lookup by pKey.
''' </summary>
Public Interface IDocl
    Function Train() As CytaRia.P6.DOCL.TrainResult
    Function DetermineClassification(path As String) As CytaRia.P6.DOCL.DetermineResult
    Function GetXDocOrDoveStream(pKey As String) As MELVANIA.IO.IFile
End Interface
