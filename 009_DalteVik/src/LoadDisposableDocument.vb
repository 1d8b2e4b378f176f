Imports MELVANIA.Core

''' <summary>
''' Loads the PDF document that post-processing works on from a path or a stream; the result
''' says whether disposing it also disposes the document.
''' </summary>
Friend Delegate Function LoadDisposableDocument(Of T)(source As T) As Disposable(Of DalteVik.Pdf.Document)
