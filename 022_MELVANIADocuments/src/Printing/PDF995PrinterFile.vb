' Sends output to a temporary PDF path when the target path contains any character listed in
' PDF995.Umlaute, compared ignoring case; otherwise the base class's working path stays.
Imports System.IO

Namespace Printing

    Public Class PDF995PrinterFile
        Inherits PrinterFile

        Public Sub New(sourcePath As String, targetPath As String, saveOptions As Saving.ISaveOptions)
            MyBase.New(sourcePath, targetPath, saveOptions)
            Dim umlaute = PDF995.Umlaute
            If targetPath.ToList.Exists(Function(c) umlaute.Contains(c.ToString, StringComparer.OrdinalIgnoreCase)) Then
                WorkingTargetPath = IO.Path.GetTempFilePathByMimeType("application/pdf")
            End If
        End Sub

    End Class

End Namespace
