Imports PatConstants

Public Class OpenConnectionErrorCallback
    Implements IOpenConnectionErrorCallback


    ''' <summary>
    ''' Returns True only for a version-mismatch code while version info is still in use; every
    ''' other result returns False.
    ''' </summary>
    Public Overridable Function [Error](connector As Connector, result As PatConstants.enumReturnCode) As Boolean Implements IOpenConnectionErrorCallback.Error
        If connector.UseVersionOnThinClientCreation Then
            If result = enumReturnCode.ThinClientVersionMismatchNoError OrElse result = enumReturnCode.ThinClientVersionMismatch Then
                LogVersionMismatch(result)
                ' Clearing the flag before returning True makes a repeated mismatch return
                ' False, so this path runs at most once until the flag is set again.
                connector.UseVersionOnThinClientCreation = False
                Return True
            End If
            Return False
        End If
        Return False
    End Function

    ' The message converter is a WPF IValueConverter: kept out of Error so that Mono, which has no
    ' PresentationFramework, can still run Error for every other result.
    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Shared Sub LogVersionMismatch(result As PatConstants.enumReturnCode)
        MELVANIA.Diagnostics.Logging.Logger.Log($"{MELVANIA.Connect.Converter.ReturnCodeToMessageConverter.Convert(result)} Reconnecting without version info!", MELVANIA.Diagnostics.Logging.LogLevel.Warning, NameOf(OpenConnectionErrorCallback))
    End Sub

End Class
