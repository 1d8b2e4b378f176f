' Runs one print job through an IFilePrinter in a fixed order while holding a VirtualPrinterQueue
' for the chosen converter.
Imports MELVANIA.Documents.Converting

Namespace Printing
Public Module FilePrinterExtensions

    <System.Runtime.CompilerServices.Extension>
    Public Sub PrintFile(filePrinter As IFilePrinter, sourcePath As String, targetPath As String, saveOptions As Saving.ISaveOptions, converter As Converter)
        Using queue = New VirtualPrinterQueue(converter)
            ' When WaitOne returns False, nothing is printed and no error is raised.
            If queue.WaitOne() Then
                Dim printerFile = filePrinter.CreatePrinterFile(sourcePath, targetPath, saveOptions)
                ' StoreSettings runs before the Try, so RestoreSettings runs after any failure
                ' from WriteSettings through PostPrint, but not when StoreSettings itself throws.
                filePrinter.StoreSettings()
                Try
                    filePrinter.WriteSettings(printerFile)
                    filePrinter.PrePrint(printerFile)
                    filePrinter.Print(printerFile)
                    filePrinter.PostPrint(printerFile)
                Finally
                    filePrinter.RestoreSettings(printerFile)
                End Try
            End If
        End Using
    End Sub

End Module
End Namespace
