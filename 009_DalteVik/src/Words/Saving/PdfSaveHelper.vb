' Saves an Aspose.Words document through a pre-process, render and post-process pipeline. PreSave
' checks the held properties to decide whether form handling applies. If it does, PreSave swaps
' shapes whose alt text is TALDENOSubmit for placeholder runs; in every case it strips TALDENO
' properties. SaveCore(Of T) renders into memory, reopens the result as a DalteVik PDF document,
' and runs PostSave, which writes TALDENO properties as XMP metadata and builds submit buttons,
' radio groups and validation. If pre-processing throws, a clone taken beforehand is rendered
' instead.
Imports DalteVik.Pdf.Forms
Imports DalteVik.Pdf.Forms.Arguments
Imports MELVANIA.Core
Imports MELVANIA.Core.Collections
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Pdf.IDocumentMetadataExtensions

Namespace Words.Saving
  Friend Class PdfSaveHelper
    Implements IDisposable

    ''' <summary>
    ''' Properties given at construction; they decide whether form handling runs and supply
    ''' captions, radio groups, patterns and metadata, and the helper disposes them.
    ''' </summary>
    Private ReadOnly _documentProperties As Properties

    ''' <summary>
    ''' Carries state from PreSave to PostSave: the document to render, whether form handling
    ''' applies and succeeded, and the collected submit-button placeholders.
    ''' </summary>
    Friend Class PreProcessingResult
      Implements IDisposable

      Friend Property HasRelevantProperties As Boolean
      ''' <summary>
      ''' Starts True, so a run without form handling counts as successful.
      ''' </summary>
      Friend Property IsPreSaveSucceed As Boolean = True
      Friend Property Document As Aspose.Words.Document
      Friend Property ButtonShapes As New List(Of CreateSumbitButtonFromShapeArguments)

#Region "IDisposable Support"
      Private disposedValue As Boolean ' To detect redundant calls

      ' IDisposable
      Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
          If disposing Then
            ' The button arguments are released only on an explicit Dispose call.
            ButtonShapes.DisposeAndClear()
          End If

          ' Document is only dereferenced, not disposed, because it may be the caller's own
          ' document.
          Me.Document = Nothing
          Me.ButtonShapes = Nothing
        End If
        Me.disposedValue = True
      End Sub

      Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
      End Sub
#End Region

    End Class

#Region "IDisposable Support"
    ''' <summary>
    ''' The flag is set even when disposing is False, so later calls do nothing.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
      If Not Me.disposedValue Then
        If disposing Then
          Me._documentProperties?.Dispose()
        End If
      End If
      Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' The Friend Dispose lets internal code call it directly, while the private interface method
    ''' keeps Using working.
    ''' </summary>
    Friend Sub Dispose()
      ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
      Dispose(True)
      GC.SuppressFinalize(Me)
    End Sub

    Private Sub IDisposable_Dispose() Implements IDisposable.Dispose
      Me.Dispose()
    End Sub
#End Region

    Friend Sub New(ByVal dp As Properties)
      Me._documentProperties = dp
    End Sub

    ''' <summary>
    ''' Form handling applies only when a relevant custom property exists and the target is Pdf;
    ''' only then is a clone taken and the PDF options switched to keep form fields and export
    ''' custom properties as metadata.
    ''' </summary>
    Private Function PreSave(ByVal doc As Aspose.Words.Document, saveOptions As MELVANIA.Documents.Saving.ISaveOptions) As PreProcessingResult
      Dim result As New PreProcessingResult
      result.HasRelevantProperties =
        Me.ContainsRelevantExtendedProperties AndAlso
        saveOptions.SaveFormat = MELVANIA.Documents.Saving.SaveFormat.Pdf
      ' Edits made here, such as placeholder runs and removed properties, land on the caller's
      ' document unless the fallback swaps in the clone.
      result.Document = doc
      Dim docClone As Aspose.Words.Document = Nothing
      If result.HasRelevantProperties Then
        ' The clone is made before PreSaveForSubmitButton edits doc, so a failure still leaves an
        ' unchanged copy.
        docClone = doc.Clone()
        Me.UpdateSaveOptions(saveOptions)
      End If
      If Not PreSave(result.Document, result) Then
        result.IsPreSaveSucceed = False
        ' The inner PreSave can only return False when HasRelevantProperties is True, so docClone
        ' is always set here.
        result.Document = docClone
        Logger.Log("Document pre-processing for form fields failed. " +
          "PDF convert will be performed without form-field pre-/post processing.")
      End If
      ' Runs after any fallback so it strips TALDENO-prefixed properties from whichever document is
      ' kept; their values reach the PDF as metadata in PostSave instead.
      Me.RemoveDocumentProperties(result.Document, Constants.TALDENO_PREFIX)

      Return result
    End Function

    ''' <summary>
    ''' Exceptions from button preparation are logged and turned into False rather than thrown, so
    ''' the save can go on with the clone.
    ''' </summary>
    Private Function PreSave(ByVal doc As Aspose.Words.Document, ByVal preProcessing As PreProcessingResult) As Boolean
      Dim result As Boolean = True
      Try
        If preProcessing.HasRelevantProperties Then
          Me.PreSaveForSubmitButton(doc, preProcessing.ButtonShapes)
        End If
      Catch ex As Exception
        result = False
        Logger.Log(ex)
      End Try
      Return result
    End Function

    Private Sub PreSaveForSubmitButton(ByVal doc As Aspose.Words.Document, ByVal buttonShapes As ICollection(Of CreateSumbitButtonFromShapeArguments))
      ' Buttons are prepared only if a submit target or subject is set; a caption that is missing
      ' falls back to a resource default, and every matched shape gets the same captions.
      If Me._documentProperties.ContainsName(Constants.CUSTOM_PROPERTY_SUBMIT_TO) OrElse
        Me._documentProperties.ContainsName(Constants.CUSTOM_PROPERTY_SUBMIT_SUBJECT) Then

        Dim submitButtonCaption As String
        Dim finalizeButtonCaption As String

        submitButtonCaption = String.Empty
        finalizeButtonCaption = String.Empty
        If Me._documentProperties.ContainsName(Constants.CUSTOM_PROPERTY_SUBMIT_CAPTION) Then
          submitButtonCaption = CStr(_documentProperties(Constants.CUSTOM_PROPERTY_SUBMIT_CAPTION).Value)
        Else
          submitButtonCaption = My.Resources.strPdfFormSubmitDefaultCaption
        End If
        If Me._documentProperties.ContainsName(Constants.CUSTOM_PROPERTY_FINALIZE_CAPTION) Then
          finalizeButtonCaption = CStr(_documentProperties(Constants.CUSTOM_PROPERTY_FINALIZE_CAPTION).Value)
        Else
          finalizeButtonCaption = My.Resources.strPdfFormFinalizeDefaultCaption
        End If

        ' ToList takes a snapshot first, because the loop removes shapes from the tree.
        For Each sh As Aspose.Words.Drawing.Shape In doc.GetChildNodes(Aspose.Words.NodeType.Shape, True).Cast(Of Aspose.Words.Drawing.Shape)().ToList()
          ' The match ignores case, surrounding whitespace and line breaks, so "TALDENO" followed
          ' by a newline and then "submit " matches.
          If Not String.IsNullOrWhiteSpace(sh.AlternativeText) AndAlso
            String.Equals(sh.AlternativeText.Replace(Environment.NewLine, String.Empty).Trim(), "TALDENOSubmit", StringComparison.OrdinalIgnoreCase) Then

            ' The GUID text gives a unique marker at the shape's old position; it travels with the
            ' removed shape in the arguments that PostSave uses.
            Dim r As New Aspose.Words.Run(doc, Guid.NewGuid().ToString())
            sh.ParentNode.InsertAfter(r, sh)
            sh.Remove()

            buttonShapes.Add(New CreateSumbitButtonFromShapeArguments(r.Text, sh, submitButtonCaption, finalizeButtonCaption))
          End If
        Next
      End If
    End Sub

    ''' <summary>
    ''' Relevant means a name with CUSTOM_PROPERTY_PREFIX but not TALDENO_PREFIX. Null properties give
    ''' False, and errors are logged and read as False.
    ''' </summary>
    Private Function ContainsRelevantExtendedProperties() As Boolean
      Dim result As Boolean
      Try
        ' Exists stops at the first matching name; CBool turns the Nothing from a null properties
        ' object into False.
        result = CBool(Me._documentProperties?.Names.Exists(Function(name) name.StartsWith(Constants.CUSTOM_PROPERTY_PREFIX, StringComparison.OrdinalIgnoreCase) AndAlso
                                        Not name.StartsWith(Constants.TALDENO_PREFIX, StringComparison.OrdinalIgnoreCase)
                       ))

      Catch ex As Exception
        ex.Log(NameOf(PdfSaveHelper))
      End Try
      Return result
    End Function

    Private Sub UpdateSaveOptions(saveOptions As MELVANIA.Documents.Saving.ISaveOptions)
      ' Only PdfSaveOptions are changed; other option types pass through as they are.
      Dim pdfSaveOptions = TryCast(saveOptions, PdfSaveOptions)
      If pdfSaveOptions IsNot Nothing Then
        pdfSaveOptions.PreserveFormFields = True
        pdfSaveOptions.CustomPropertiesExport = DalteVik.Saving.CustomPropertiesExport.Metadata
      End If
    End Sub

    Private Sub RemoveDocumentProperties(doc As Aspose.Words.Document, prefix As String)
      ' Names are collected into a list before removal, because the collection changes inside the
      ' loop; the prefix test ignores case.
      For Each propertyName As String In doc.CustomDocumentProperties.
        Cast(Of Aspose.Words.Properties.DocumentProperty).
        Where(Function(prop) prop.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase)).
        Select(Function(prop) prop.Name).
        ToList()
        doc.CustomDocumentProperties.Remove(propertyName)
      Next
    End Sub

#Region "Save"

    ''' <summary>
    ''' Both public Save overloads go through the generic SaveCore; the lambda does the final write
    ''' of the processed PDF to the stream or path.
    ''' </summary>
    Friend Sub Save(doc As Aspose.Words.Document, saveOptions As MELVANIA.Documents.Saving.ISaveOptions, destination As Global.System.IO.Stream)
      Me.SaveCore(
          doc,
          saveOptions,
          destination,
          Sub(documentArg, saveOptionsArg, destinationArg) documentArg.Save(destinationArg, saveOptionsArg)
       )
    End Sub

    ''' <summary>
    ''' Renders with the options converted by the options object itself; the pipeline calls this
    ''' overload with its MemoryStream.
    ''' </summary>
    Private Sub SaveCore(doc As Aspose.Words.Document, saveOptions As MELVANIA.Documents.Saving.ISaveOptions, result As Global.System.IO.Stream)
      doc.Save(result, DirectCast(saveOptions.ConvertSaveOptions(), Aspose.Words.Saving.SaveOptions))
    End Sub

    Friend Sub Save(doc As Aspose.Words.Document, saveOptions As MELVANIA.Documents.Saving.ISaveOptions, destination As String)
      Me.SaveCore(
          doc,
          saveOptions,
          destination,
          Sub(documentArg, saveOptionsArg, destinationArg) documentArg.Save(destinationArg, saveOptionsArg)
       )
    End Sub

    Private Sub SaveCore(doc As Aspose.Words.Document, saveOptions As MELVANIA.Documents.Saving.ISaveOptions, result As String)
      doc.Save(result, DirectCast(saveOptions.ConvertSaveOptions(), Aspose.Words.Saving.SaveOptions))
    End Sub

#End Region

    Private Sub SaveCore(Of T)(
        ByVal doc As Aspose.Words.Document,
        saveOptions As MELVANIA.Documents.Saving.ISaveOptions,
        ByVal destination As T,
        postSaveCallback As Action(Of DalteVik.Pdf.Document, MELVANIA.Documents.Saving.ISaveOptions, T)
        )
      ' Order matters: pre-processing picks the document, which is rendered to memory, reopened as
      ' a PDF, post-processed and then written. The Using blocks release the PDF, the stream and
      ' the result in reverse order.
      Using preProcessingResult As PreProcessingResult = Me.PreSave(doc, saveOptions)
        Using mstr As New System.IO.MemoryStream
          Me.SaveCore(preProcessingResult.Document, saveOptions, mstr)
          Using pdf As New DalteVik.Pdf.Document(mstr)
            Dim clonedSaveOptions As Disposable(Of MELVANIA.Documents.Saving.IPdfSaveOptions) = Nothing
            Try
              ' The wrapper holds cloned PDF options; Finally disposes it even if post-processing
              ' or the write throws, and ?. covers a throw before the assignment.
              clonedSaveOptions = pdf.VerifySaveOptionsForInteractiveForms(saveOptions)
              ' Optimize is True whenever form post-processing was attempted, even if it then
              ' failed and was logged.
              clonedSaveOptions.Item.Optimize = Me.PostSave(pdf, preProcessingResult)
              postSaveCallback.Invoke(pdf, clonedSaveOptions.Item, destination)
            Finally
              clonedSaveOptions?.Dispose()
            End Try
          End Using
        End Using
      End Using
    End Sub

    ''' <summary>
    ''' TALDENO metadata is added before the early return, so it reaches the PDF even when form
    ''' processing is skipped.
    ''' </summary>
    Private Function PostSave(ByVal pdf As DalteVik.Pdf.Document, ByVal preProcessingResult As PreProcessingResult) As Boolean
      ' Each property starting with TALDENO_PREFIX becomes a metadata entry under the default
      ' extension schema's prefix and namespace.
      Call Me.AddDocumentPropertiesToSpecificMetadata(
        pdf,
        Constants.TALDENO_PREFIX,
        MELVANIA.Documents.Pdf.Xmp.PdfA.DefaultExtensionSchemaDescriptions.RalsaliaSoftware.Prefix,
        MELVANIA.Documents.Pdf.Xmp.PdfA.DefaultExtensionSchemaDescriptions.RalsaliaSoftware.Namespace)

      ' Without form handling, or after a pre-processing failure, the PDF has no placeholders to
      ' work on, so False is returned and Optimize stays off.
      If Not preProcessingResult.HasRelevantProperties OrElse
         Not preProcessingResult.IsPreSaveSucceed Then

        Return False
      End If

      Try
        ' The steps run in this order on one form: submit buttons from the placeholders, extended
        ' properties, radio groups, regex validation from FormFieldRegPattern properties, and
        ' checkbox border colour.
        Using iform As New InteractiveForm(pdf)
          iform.CreateSumbitButtonFromShape(preProcessingResult.ButtonShapes)
          iform.AcceptExtendedProperties()
          iform.ConvertToRadioButton(_documentProperties.GetRadioButtonGroups())
          iform.SetFieldRegPatternValidation(Me._documentProperties.OfType(Of FormProperty).
                                             Where(Function(p) p.PropertyType = FormPropertyType.FormFieldRegPattern))
          iform.SetCheckBoxBorderColor()
        End Using
      Catch ex As Exception
        ' Errors are logged and swallowed; the PDF keeps any changes made before the failure, and
        ' True is still returned.
        Logger.Log("Document post processing failed. " +
                    "PDF convert was performed again without form-field pre-/post processing.", ex)
      End Try
      Return True
    End Function

    Private Sub AddDocumentPropertiesToSpecificMetadata(pdfDoc As DalteVik.Pdf.Document,
          propertyPrefix As String, specificPrefix As String, specificNamespace As String)
      For Each prop As DocumentProperty In From p In Me._documentProperties
                                           Where p.Name.StartsWith(propertyPrefix, StringComparison.OrdinalIgnoreCase)
                                           Select p
        ' The key drops the prefix: with a four-character prefix, a property named "ABCDId" is
        ' stored as "Id" with its value unchanged.
        pdfDoc.DocumentMetadata.Add(specificPrefix, prop.Name.Substring(propertyPrefix.Length), prop.Value, specificNamespace)
      Next
    End Sub
  End Class
End Namespace
