' Declares the file-printing contracts. IFilePrinter builds an IPrinterFile from source path,
' target path and save options, and takes it through pre-print, print and post-print steps. It
' also stores, writes and restores printer settings. IPrinterFile keeps original and working paths
' apart, and only the working target can be set.
Namespace Printing

    Public Enum AdobeVersion

        ''' <summary>
        ''' As the first member, NotSupported is 0 and is the default of an unset AdobeVersion.
        ''' </summary>
        NotSupported
        Version9
        Version10
        Version2017

    End Enum

#Region "Interface"

    Public Interface IPrinterFile

        ReadOnly Property OriginalSourcePath() As String
        ReadOnly Property OriginalTargetPath() As String

        ReadOnly Property WorkingSourcePath() As String
        Property WorkingTargetPath() As String

        ReadOnly Property SaveOptions() As Saving.ISaveOptions


    End Interface

    Public Interface IFilePrinter

        Function CreatePrinterFile(ByVal sourcePath As String, ByVal targetPath As String, ByVal saveOptions As Saving.ISaveOptions) As IPrinterFile

        Sub PrePrint(ByVal printerFile As IPrinterFile)
        Sub Print(ByVal printerFile As IPrinterFile)
        Sub PostPrint(ByVal printerFile As IPrinterFile)

        Sub StoreSettings()

        Sub WriteSettings(ByVal printerFile As IPrinterFile)
        Sub RestoreSettings(ByVal printerFile As IPrinterFile)


    End Interface

#End Region


End Namespace
