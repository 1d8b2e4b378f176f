' Prepares a printer file whose working copies live in a Printing/AdobePDF temp folder, where each
' job gets a unique source name.
Imports MELVANIA.Documents.Saving

Namespace Printing

    Public Class AdobePdfPrinterFile
        Inherits PrinterFile

        Private ReadOnly _workingDirectory As String = System.IO.Path.Combine(MELVANIA.IO.Path.GetTempPath(), "Printing", "AdobePDF")

        Public Sub New(sourcePath As String, targetPath As String, saveOptions As ISaveOptions)
            MyBase.New(sourcePath, targetPath, saveOptions)
            SetWorkingSourcePath(System.IO.Path.Combine(_workingDirectory, Guid.NewGuid().ToString() & System.IO.Path.GetExtension(sourcePath)))
            ' The target keeps the GUID name, so report.docx works as {guid}.docx and becomes
            ' {guid}.pdf.
            WorkingTargetPath = System.IO.Path.ChangeExtension(WorkingSourcePath, ".pdf")
        End Sub
    End Class
End Namespace
