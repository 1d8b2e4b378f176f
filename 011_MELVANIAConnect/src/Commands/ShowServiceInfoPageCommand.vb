' Implements an ICommand that opens a web page for a server connector. Execute takes the Connector
' from the command parameter and reads its server info text. It finds the line holding the
' subclass's key and starts the value after the colon as an http or https URL. Each failure path
' is logged instead of thrown.
Imports System.Windows.Input
Imports Lib02.Communication.ThinClient
Imports MELVANIA.Diagnostics.Logging

Namespace Commands


    Public MustInherit Class ShowServiceInfoPageCommand
        Implements ICommand

        Public MustOverride ReadOnly Property ServerInfoKeyName As String

        ''' <summary>
        ''' Splits the server info text into lines and takes the first line that contains the key
        ''' anywhere in it, ignoring case.
        ''' </summary>
        Private Function GetServerInfoValue(serverConnector As Connector, key As String) As String
            Dim list = serverConnector.Connection.GetServerInfo(Nothing).Split(Environment.NewLine)
            Dim serverInfoLine = list.FirstOrDefault(Function(line) line.IndexOf(key, StringComparison.OrdinalIgnoreCase) <> -1)
            Return serverInfoLine?.Substring(serverInfoLine.IndexOf(":") + 1)?.Trim()
        End Function


        Public Event CanExecuteChanged As EventHandler Implements ICommand.CanExecuteChanged


        Public Sub Execute(parameter As Object) Implements ICommand.Execute
            Try
                Dim selectedConnector = TryCast(parameter, Connector)
                If selectedConnector IsNot Nothing Then
                    Dim value = GetServerInfoValue(selectedConnector, ServerInfoKeyName)
                    ' Both a missing key and an empty value end in a warning, with no page opened.
                    If String.IsNullOrEmpty(value) Then
                        Logger.Log($"{NameOf(selectedConnector.Connection.GetServerInfo)} did not return an information for the '{ServerInfoKeyName}' key!", LogLevel.Warn, NameOf(ShowServiceInfoPageCommand))
                    Else
                        Dim targetUri As System.Uri = Nothing
                        ' Only absolute URIs with an http or https scheme reach Process.Start. Any
                        ' other value, such as a file path, is logged instead.
                        If System.Uri.TryCreate(value, UriKind.Absolute, targetUri) AndAlso (targetUri.Scheme = System.Uri.UriSchemeHttp OrElse targetUri.Scheme = System.Uri.UriSchemeHttps) Then
                            Process.Start(value)
                        Else
                            Logger.Log($"Unable to create an url out of '{value}!", LogLevel.Warn, NameOf(ShowServiceInfoPageCommand))
                        End If
                    End If
                Else
                    Logger.Log($"The parameter must be of type {GetType(Connector).FullName}!", LogLevel.Error, NameOf(ShowServiceInfoPageCommand))
                End If
            Catch ex As Exception
                Logger.Log(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Always enabled, so the parameter type is checked only in Execute.
        ''' </summary>
        Public Function CanExecute(parameter As Object) As Boolean Implements ICommand.CanExecute
            Return True
        End Function
    End Class

End Namespace
