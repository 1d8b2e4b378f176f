''' <summary>
''' The value repeats the member name exactly, in upper case with underscores.
''' </summary>
Public Class SLMIds
    ' The name of the Object Type that is used for SLM User Rights concerning the Outlook Add-In functionality
    Public Const OUTLOOK_ADDIN_MANAGE_MAILS As String = "OUTLOOK_ADDIN_MANAGE_MAILS"
End Class
