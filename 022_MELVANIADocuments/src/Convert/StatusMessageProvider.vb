' Turns a Status.Attribute into a message, looked up in the resources by the value's name and
' formatted with args.
Namespace Convert
Public NotInheritable Class StatusMessageProvider
    Private Sub New()

    End Sub

    Public Shared Function GetMessage(ByVal status As Status.Attribute, ByVal ParamArray args As String()) As String
        ' UnhandledException skips the resources; with args a and b it gives "(UnhandledException)
        ' a; b".
        If status <> MELVANIA.Documents.Convert.Status.Attribute.UnhandledException Then
            Dim resourceString As String = My.Resources.ResourceManager.GetString(status.ToString)

            If String.IsNullOrEmpty(resourceString) = False Then
                ' Without args, the resource text is returned unformatted.
                If args.Count = 0 Then
                    Return resourceString
                Else
                    Return String.Format(resourceString, args)
                End If
            End If
        Else
            If args.Count <> 0 Then
                Return "(" + status.ToString + ") " + String.Join("; ", args)
            End If
        End If

        ' Fallback when no resource text exists or UnhandledException comes without args.
        Return status.ToString
    End Function
End Class
End Namespace
