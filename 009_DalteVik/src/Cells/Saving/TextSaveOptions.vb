' Plain-text save settings backed by an Aspose.Cells.TxtSaveOptions instance that is created in
' the constructor and handed out as is by ConvertSaveOptions.
Imports MELVANIA.Documents.Saving

Namespace Cells.Saving
  Public Class TextSaveOptions
    Inherits SaveOptions

    Public Sub New()
      ' The default writes CSV with the semicolon separator.
      Me.New(DefaultSeparator, New Aspose.Cells.TxtSaveOptions(Aspose.Cells.SaveFormat.CSV))
    End Sub
    Private Sub New(separator As String, asposeSaveOptions As Aspose.Cells.TxtSaveOptions)
      MyBase.New(SaveFormat.Text)
      If asposeSaveOptions Is Nothing Then Throw New ArgumentNullException("asposeSaveOptions")
      _asposeSaveOptions = asposeSaveOptions
      ' The String separator is narrowed to its first character when it is assigned to the Aspose
      ' Char property.
      _asposeSaveOptions.Separator = separator
    End Sub

    ''' <summary>
    ''' Each read builds a new instance that writes tab-delimited output with values never quoted,
    ''' and the separator is then set to a space.
    ''' </summary>
    Public Shared ReadOnly Property BlankTextSaveOptions As TextSaveOptions
      Get
        Dim asposeSaveOptions = New Aspose.Cells.TxtSaveOptions(Aspose.Cells.SaveFormat.TabDelimited)
        asposeSaveOptions.QuoteType = Aspose.Cells.TxtValueQuoteType.Never
        Return New TextSaveOptions(" ", asposeSaveOptions)
      End Get
    End Property

    Public Const DefaultSeparator As String = ";"
    Private _asposeSaveOptions As Aspose.Cells.TxtSaveOptions
    Protected Overrides Function ConvertSaveOptions() As Object
      Return _asposeSaveOptions
    End Function

    Public Property Separator As Char
      Get
        Return _asposeSaveOptions?.Separator
      End Get
      Set
        If _asposeSaveOptions IsNot Nothing Then _asposeSaveOptions.Separator = Value
      End Set
    End Property
  End Class
End Namespace
