' Base for save-options factories: it picks a creation hook by MIME type and throws when the
' chosen hook yields nothing. Every hook returns Nothing here, so a subclass must override the
' ones for the formats it supports. It should also override GetSupportedSaveFormats, which feeds
' the exception.
Imports MELVANIA.Documents.Saving.SaveOptionsFactoryExtensions
Imports MELVANIA.Documents.Saving

Namespace Saving
Public MustInherit Class SaveOptionsFactoryBase
    Implements ISaveOptionsFactory

#Region "Implementation --------------------------------------------------------------------------"

#Region "constructors"

    Protected Sub New()
    End Sub


#End Region

#Region "methods"

    Private Function ISaveOptionsFactory_Create(mimeType As String) As ISaveOptions _
            Implements ISaveOptionsFactory.Create

        Dim saveOptions As ISaveOptions
        ' Matching ignores case. Since both Html and Mhtml formats map to "text/html", both arrive
        ' at CreateHtmlSaveOptions.
        If StringComparer.OrdinalIgnoreCase.Equals(mimeType, "application/pdf") Then
            saveOptions = CreatePdfSaveOptions()
        ElseIf StringComparer.OrdinalIgnoreCase.Equals(mimeType, "text/html") Then
            saveOptions = CreateHtmlSaveOptions()
        Else
            ' Every other MIME type, including "multipart/related", goes to the generic hook.
            saveOptions = Create(mimeType)
        End If
        If saveOptions Is Nothing Then

            ' The list comes from GetSupportedSaveFormats, which is empty unless overridden.
            Throw New SaveFormatNotSupportedException(mimeType, GetSupportedSaveFormats().ToArray())

        End If
        Return saveOptions

    End Function


    Protected Overridable Function CreatePdfSaveOptions() As IPdfSaveOptions
        Return Nothing
    End Function

    Protected Overridable Function CreateHtmlSaveOptions() As IHtmlSaveOptions
        Return Nothing
    End Function

    Protected Overridable Function Create(mimeType As String) As ISaveOptions
        Return Nothing
    End Function

#End Region 'methods

    Protected Overridable Function GetSupportedSaveFormats() As IEnumerable(Of SaveFormat)
        Return Enumerable.Empty(Of SaveFormat)()
    End Function

#End Region 'Implementation

End Class
End Namespace
