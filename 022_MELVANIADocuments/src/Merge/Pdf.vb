' PDF merger that can add text recognition to each saved result. After the base class saves a
' processed file, the shared OCR step runs on it when UseTextRecognition is set. The export Pdf
' class reuses the same shared step.
Imports DalteVik
Imports DalteVik.Pdf
Imports MELVANIA.IO
Imports MELVANIA.Documents.OmniPageHlp
Imports MELVANIA.Diagnostics.Logging

Namespace Merge
Public Class Pdf(Of T As MergerItem)
    Inherits Merger(Of T)

    Public Property UseTextRecognition As Boolean

    Sub New()
        MyBase.New()
    End Sub

    Sub New(saveOptions As MELVANIA.Documents.Saving.IPdfSaveOptions)
        MyBase.New(saveOptions)
    End Sub

    Protected Overrides Sub SaveProcessedFile(ByVal item As T, ByVal pdf As DalteVik.Pdf.Document)
        MyBase.SaveProcessedFile(item, pdf)
        If UseTextRecognition Then
            SaveProcessedFileWithOcr(item, pdf)
        End If
    End Sub

    Friend Shared Sub SaveProcessedFileWithOcr(ByVal item As T, ByVal pdf As DalteVik.Pdf.Document)
        ' Does nothing when the OCR engine is not installed, so turning on recognition without it
        ' yields the plain output with no warning.
        If OmniPage.GetInstance.Installed Then
            Dim fn As String = MELVANIA.IO.File.GetPath(item.ProcessedFile)

            If System.IO.File.Exists(fn) Then
                MELVANIA.Documents.Legacy.OCR.Include(fn, MELVANIA.Documents.Legacy.OCR.Engine.Auto)
            Else
                Logger.Log("Including OCR is currently only supported over a valid file path!", LogLevel.Warning)
            End If

        End If
    End Sub
End Class
End Namespace
