Namespace Printing
''' <summary>
''' The Adobe PDF printer settings of Acrobat 9 (and 10, which keeps its layout): the byte offsets of the three dialog flags in
''' the driver's private part of the DEVMODE kept under HKCU\Printers\DevModePerUser. Adobe does
''' not publish this layout; the offsets are to be checked against a settings dump of the version.
''' </summary>
Public Class AdobePdfSettings9
    Inherits AdobePdfSettings

    ''' <summary>
    ''' Friend, so it can only be created inside this assembly.
    ''' </summary>
    Friend Sub New()
    End Sub

    Friend Overrides ReadOnly Property ShowFileDialogIndex As Integer
        Get
            Return 1332
        End Get
    End Property

    Friend Overrides ReadOnly Property ShowFileOnCompletionIndex As Integer
        Get
            Return 1324
        End Get
    End Property

    Friend Overrides ReadOnly Property ShowOverwriteFileDialogIndex As Integer
        Get
            Return 1336
        End Get
    End Property

End Class
End Namespace
