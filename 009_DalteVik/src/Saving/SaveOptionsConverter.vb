' Turns the program's ISaveOptions into the save options class of each document family: Words,
' Cells, Slides, Mails, Pdf and Imaging. Each To method switches on SaveFormat. Pdf, and for most
' families Html and Mhtml, get a fresh typed options object that Copy fills from the source
' settings. Any other format either goes to that family's SaveOptionsFactory.Create, which is
' given only the format, or throws NotSupportedException for Mails and Pdf.
Imports MELVANIA.Documents.Saving

Namespace Saving
Friend Class SaveOptionsConverter

  ''' <summary>
  ''' Returns the same target instance after filling it, so callers can create and populate the
  ''' options in one expression. T has no constraint, so a target that does not implement
  ''' ISaveOptions fails at the DirectCast with InvalidCastException.
  ''' </summary>
  Private Shared Function Copy(Of T)(source As ISaveOptions, target As T) As T
    MELVANIA.Documents.Saving.SaveOptions.Copy(source, DirectCast(target, ISaveOptions))
    Return target
  End Function


#Region " ToWordSaveOptions "

  Friend Shared Function ToWordSaveOptions(saveOptions As ISaveOptions) As Words.Saving.SaveOptions

    ' A Nothing saveOptions throws NullReferenceException when SaveFormat is read. The same holds
    ' for every To method below.
    Select Case saveOptions.SaveFormat
      Case MELVANIA.Documents.Saving.SaveFormat.Pdf
        Return Copy(saveOptions, New Words.Saving.PdfSaveOptions())

      ' Html and Mhtml share the same target options type.
      Case MELVANIA.Documents.Saving.SaveFormat.Html, MELVANIA.Documents.Saving.SaveFormat.Mhtml
        Return Copy(saveOptions, New Words.Saving.HtmlSaveOptions())

      Case Else
        ' Only the format reaches the factory, so other settings on saveOptions are not carried
        ' into, for example, a Docx result.
        Return Words.Saving.SaveOptionsFactory.Create(saveOptions.SaveFormat)

    End Select
  End Function

#End Region


#Region " ToCellsSaveOptions "

  Friend Shared Function ToCellsSaveOptions(saveOptions As ISaveOptions) As Cells.Saving.SaveOptions

    Select Case saveOptions.SaveFormat
      Case MELVANIA.Documents.Saving.SaveFormat.Pdf
        Return Copy(saveOptions, New Cells.Saving.PdfSaveOptions())

      Case MELVANIA.Documents.Saving.SaveFormat.Html, MELVANIA.Documents.Saving.SaveFormat.Mhtml
        Return Copy(saveOptions, New Cells.Saving.HtmlSaveOptions())

      Case Else
        Return Cells.Saving.SaveOptionsFactory.Create(saveOptions.SaveFormat)

    End Select
  End Function

#End Region


#Region " ToSlidesSaveOptions "

  Friend Shared Function ToSlidesSaveOptions(saveOptions As ISaveOptions) As Slides.Saving.SaveOptions

    Select Case saveOptions.SaveFormat
      Case MELVANIA.Documents.Saving.SaveFormat.Pdf
        Return Copy(saveOptions, New Slides.Saving.PdfSaveOptions())

      Case MELVANIA.Documents.Saving.SaveFormat.Html, MELVANIA.Documents.Saving.SaveFormat.Mhtml
        Return Copy(saveOptions, New Slides.Saving.HtmlSaveOptions())

      Case Else
        Return Slides.Saving.SaveOptionsFactory.Create(saveOptions.SaveFormat)

    End Select
  End Function

#End Region


#Region " ToMailsSaveOptions "

  Friend Shared Function ToMailsSaveOptions(saveOptions As ISaveOptions) As Mails.Saving.SaveOptions

    Select Case saveOptions.SaveFormat
      Case MELVANIA.Documents.Saving.SaveFormat.Pdf
        Return Copy(saveOptions, New Mails.Saving.PdfSaveOptions())

      Case MELVANIA.Documents.Saving.SaveFormat.Html, MELVANIA.Documents.Saving.SaveFormat.Mhtml
        Return Copy(saveOptions, New Mails.Saving.HtmlSaveOptions())

      Case Else
        ' Mails support only Pdf, Html and Mhtml. The message names the runtime type of the
        ' options object, not the requested format.
        Throw New NotSupportedException($"SaveOptions for the context '{saveOptions.[GetType]().FullName}' can not be used for converting Mails")

    End Select
  End Function

#End Region


#Region " ToPdfSaveOptions "

  Friend Shared Function ToPdfSaveOptions(saveOptions As ISaveOptions) As Pdf.Saving.SaveOptions

    Select Case saveOptions.SaveFormat
      Case MELVANIA.Documents.Saving.SaveFormat.Pdf
        Return Copy(saveOptions, New Pdf.Saving.PdfSaveOptions())

      Case Else
        ' Only Pdf output is accepted for Pdf sources; any other format throws.
        Throw New NotSupportedException($"SaveOptions for the context '{saveOptions.[GetType]().FullName}' can not be used for converting Pdf.")

    End Select
  End Function

#End Region

#Region "ToImagingSaveOptions"

  ''' <summary>
  ''' Unlike the other families, Imaging also gives Jpeg and Png their own typed options with copied
  ''' settings. Everything else goes to the Imaging factory.
  ''' </summary>
  Friend Shared Function ToImagingSaveOptions(saveOptions As ISaveOptions) As Imaging.Saving.SaveOptions

    Select Case saveOptions.SaveFormat
      Case MELVANIA.Documents.Saving.SaveFormat.Pdf
        Return Copy(saveOptions, New Imaging.Saving.PdfSaveOptions())
      Case MELVANIA.Documents.Saving.SaveFormat.Jpeg
        Return Copy(saveOptions, New Imaging.Saving.JpegSaveOptions())
      Case MELVANIA.Documents.Saving.SaveFormat.Png
        Return Copy(saveOptions, New Imaging.Saving.PngSaveOptions())
      Case Else
        Return Imaging.Saving.SaveOptionsFactory.Create(saveOptions.SaveFormat)
    End Select
  End Function

#End Region


End Class
End Namespace
