' Load options for spreadsheets that carry a LoadFormat alongside the MIME type held by the base
' class, and that convert both, plus the password, into Aspose.Cells.LoadOptions.
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Security

Namespace Cells
  Public Class LoadOptions
    Inherits ConvertableLoadOptions(Of Aspose.Cells.LoadOptions)

    Public Sub New(loadFormat As LoadFormat)
      MyBase.New(LoadFormatConverter.ConvertToMimeType(loadFormat))
      _LoadFormat = loadFormat
    End Sub
    Public Sub New(mimeType As String, loadFormat As LoadFormat)
      MyBase.New(mimeType)
      _LoadFormat = loadFormat
    End Sub
    Friend Sub New(loadOptions As MELVANIA.Documents.Loading.ILoadOptions)
      MyBase.New(loadOptions)
      ' When generic options are wrapped, the format is derived from their MIME type, so a MIME
      ' type whose file type has no mapping gives Auto.
      _LoadFormat = LoadFormatConverter.ConvertFromMimeType(Me.MimeType)
    End Sub

    Public ReadOnly Property LoadFormat As LoadFormat

#Region "Converting to Aspose Objects"
    Protected Overrides Function Convert() As Aspose.Cells.LoadOptions
      Return New Aspose.Cells.LoadOptions(LoadFormatConverter.ConvertToCells(Me.LoadFormat)) _
        With {.Password = SecureString.ConvertToString(Me.Password)}
    End Function
#End Region
  End Class
End Namespace
