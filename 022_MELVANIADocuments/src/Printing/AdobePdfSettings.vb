' Loads the Adobe PDF printer's per-user device-mode bytes from the registry and exposes three
' dialog-related flags as single bytes at offsets each subclass supplies. The constructor reads
' the registry value and, when there is none, falls back to GetDefaultSettings.
' UpdateSettingsRequired and UpdateSettings test and clear those flags on the in-memory array, and
' Save writes the array back to the registry.
Imports Microsoft.Win32

Namespace Printing
Public MustInherit Class AdobePdfSettings
    Implements IDisposable

    Private disposedValue As Boolean ' Dient zur Erkennung redundanter Aufrufe

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            ' Only the array reference is dropped and nothing is written back, so changes are lost
            ' unless Save is called before disposing.
            Settings = Nothing
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
    End Sub

    Public Shared Function GetSettings() As Byte()
        Return MELVANIA.Documents.Utils.RegHlp.GetKeyValBytes("HKEY_CURRENT_USER\Printers\DevModePerUser\Adobe PDF")
    End Function

    Protected Friend Settings() As Byte
    Protected Sub New()
        Settings = GetSettings()

        If Settings Is Nothing Then
            Settings = GetDefaultSettings()
        End If
    End Sub

    Public Property ShowFileDialog As Boolean
        Get
            ' A flag reads true only when its byte is exactly 1; any other value, such as 2, reads
            ' false, while the setter always writes 1 or 0.
            Return Settings(ShowFileDialogIndex) = 1
        End Get
        Set(value As Boolean)
            Settings(ShowFileDialogIndex) = If(value, CByte(1), CByte(0))
        End Set
    End Property

    Public Property ShowFileOnCompletion As Boolean
        Get
            Return Settings(ShowFileOnCompletionIndex) = 1
        End Get
        Set(value As Boolean)
            Settings(ShowFileOnCompletionIndex) = If(value, CByte(1), CByte(0))
        End Set
    End Property

    Public Property ShowOverwriteFileDialog As Boolean
        Get
            Return Settings(ShowOverwriteFileDialogIndex) = 1
        End Get
        Set(value As Boolean)
            Settings(ShowOverwriteFileDialogIndex) = If(value, CByte(1), CByte(0))
        End Set
    End Property

    ''' <summary>
    ''' Byte offsets into Settings; an offset at or past the array length makes the matching
    ''' property throw IndexOutOfRangeException.
    ''' </summary>
    Friend MustOverride ReadOnly Property ShowFileDialogIndex As Integer
    Friend MustOverride ReadOnly Property ShowFileOnCompletionIndex As Integer
    Friend MustOverride ReadOnly Property ShowOverwriteFileDialogIndex As Integer

    ''' <summary>
    ''' True when at least one of the three flags is set, which is exactly when UpdateSettings would
    ''' change a byte.
    ''' </summary>
    Friend Function UpdateSettingsRequired() As Boolean
        Return ShowFileOnCompletion OrElse ShowFileDialog OrElse ShowOverwriteFileDialog
    End Function

    Friend Sub UpdateSettings()
        If ShowFileOnCompletion Then
            ShowFileOnCompletion = False
        End If

        If ShowFileDialog Then
            ShowFileDialog = False
        End If

        If ShowOverwriteFileDialog Then
            ShowOverwriteFileDialog = False
        End If
    End Sub

    Public Sub Save()
        Save(Settings)
    End Sub

    ''' <summary>
    ''' The same array is stored as the "Adobe PDF" binary value under both DevModePerUser and
    ''' DevModes2, and both subkeys must already exist under HKEY_CURRENT_USER.
    ''' </summary>
    Public Shared Sub Save(settings() As Byte)
        Using key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Printers\DevModePerUser", True)
            key.SetValue("Adobe PDF", settings, RegistryValueKind.Binary)
        End Using

        Using key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Printers\DevModes2", True)
            key.SetValue("Adobe PDF", settings, RegistryValueKind.Binary)
        End Using
    End Sub

    ''' <summary>
    ''' With no registry value and no override, Settings stays Nothing and every flag property then
    ''' throws.
    ''' </summary>
    Friend Overridable Function GetDefaultSettings() As Byte()
        Return Nothing
    End Function
End Class
End Namespace
