' Lets an IFileFactory build files directly from attachments, in blocking and asynchronous forms.
' Both extension methods pass the attachment's stream and MIME type through unchanged and derive
' the file name with GetFileName.
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports MELVANIA.IO

Namespace IFileFactoryExtensions

  ''' <summary>
  ''' Helper methods for the IFileFactory interface. </summary>
  ''' <remarks>
  ''' These methods extend the functionality beyond <see cref="IFileFactory.Create(System.IO.Stream, 
  ''' String, String)"/> by using the supplied IAttachment object as argument.</remarks>
  Public Module IFileFactoryExtensions

    Private Function GetFileName(attachment As IAttachment) As String
      Dim name As String = Path.RemoveInvalidChars(attachment.Name)
      Dim nameExt As String = System.IO.Path.GetExtension(name)
      Dim mimeExt As String = Mapping.FileTypes.Types.GetExtensionByMimeType(attachment.MimeType)
      ' The MIME-derived extension is appended only when it exists and differs, ignoring case,
      ' from the name's own; for a name "scan" whose MIME type maps to ".pdf" the result is
      ' "scan.pdf", while "scan.PDF" stays as it is.
      If Not String.IsNullOrEmpty(mimeExt) AndAlso Not StringComparer.OrdinalIgnoreCase.Equals(nameExt, mimeExt) Then
        Return name & mimeExt
      Else
        Return name
      End If
    End Function

    <Extension()>
    Public Function Create(fileFactory As IFileFactory, attachment As IAttachment) As IFile
      Return fileFactory.Create(attachment.Stream, attachment.MimeType, GetFileName(attachment))
    End Function

    <Extension()>
    Public Async Function CreateAsync(fileFactory As IFileFactory, attachment As IAttachment, cancellationToken As CancellationToken) As Task(Of IFile)
      Return Await fileFactory.CreateAsync(attachment.Stream, attachment.MimeType, GetFileName(attachment), cancellationToken)
    End Function

  End Module

End Namespace
