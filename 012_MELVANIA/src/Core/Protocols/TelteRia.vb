Imports MELVANIA.Diagnostics.Logging
Imports System.Windows.Controls

Namespace Core.Protocols
   ''' <summary>
   ''' Protokoll zum Öffnen von Kontexten in TelteRia.
   ''' </summary>
   Public Class TelteRia
      ''' <summary>
      ''' TelteRia Protokolldefinition als Pattern verfügbar mit erster Platzhalter = {0} = Kontext, zweiter Platzhalter = {1} = ID, Dritter Platzhalter = {2} = Source.
      ''' </summary>
      Public Const ProtocolPattern As String = "telteria://{0}/?Where=PKEY='{1}'&firm={2}&QuickExit=True"

      ''' <summary>
      ''' Enthält die Kontextarten.
      ''' </summary>
      Public Enum Context
         ''' <summary>
         ''' Für den Kontext Akte.
         ''' </summary>
         [Case]
         ''' <summary>
         ''' Für den Kontext Person.
         ''' </summary>
         Person
         ''' <summary>
         ''' Für den Kontext Dokument.
         ''' </summary>
         Document
      End Enum

      ''' <summary>
      ''' Maps each context to the key used in the URL. Any value outside the enum, such as a cast
      ''' integer, raises NotSupportedException.
      ''' </summary>
      Private Shared Function GetContext(contextKind As Context) As String
         Select Case contextKind
            Case Context.[Case]
               Return "AKTE"
            Case Context.Person
               Return "ADRS"
            Case Context.Document
               Return "DOVE"
            Case Else
               Throw New NotSupportedException(String.Format("Context '{0}' is not supported!", contextKind))
         End Select
      End Function

      ''' <summary>
      ''' Retourniert den Kontext für den übergebenen Kontextbuchstaben.
      ''' </summary>
      ''' <param name="contextChar">Der Kontextschlüssel.</param>
      ''' <returns>Der Kontext.</returns>
      Public Shared Function GetContextByContextChar(contextChar As Char) As String
         ' The comparison is case-sensitive: only uppercase C, P and D are accepted, so "c"
         ' throws.
         If contextChar.Equals("C"c) Then
            Return GetContext(Context.[Case])
         ElseIf contextChar.Equals("P"c) Then
            Return GetContext(Context.Person)
         ElseIf contextChar.Equals("D"c) Then
            Return GetContext(Context.Document)
         Else
            Throw New NotSupportedException(String.Format("Context char '{0}' is not supported!", contextChar))
         End If
      End Function

      Private Shared Sub Validate(source As String, id As String)
         ' Empty strings are rejected just like Nothing, and both raise ArgumentNullException.
         If String.IsNullOrEmpty(source) Then Throw New ArgumentNullException(NameOf(source))
         If String.IsNullOrEmpty(id) Then Throw New ArgumentNullException(NameOf(id))
      End Sub

      Private Shared Sub Validate(context As String, source As String, id As String)
         If String.IsNullOrEmpty(context) Then Throw New ArgumentNullException(NameOf(context))
         Validate(source, id)
      End Sub

      ''' <summary>
      ''' Öffnet einen Kontext aus TelteRia.
      ''' </summary>
      ''' <param name="context">Der Kontext.</param>
      ''' <param name="source">Die Source.</param>
      ''' <param name="id">Die ID.</param>
      ''' <returns>DAs Ergebnis der Öffnung, true = Erfolg, false = Kein Erfolg.</returns>
      Public Shared Function Open(context As Context, source As String, id As String) As Boolean
         ' Context needs no check here, because GetContext throws for any value outside the enum.
         Validate(source, id)
         Return OpenCore(GetContext(context), source, id)
      End Function

      ''' <summary>
      ''' Öffnet einen Kontext aus TelteRia.
      ''' </summary>
      ''' <param name="context">Der Kontext.</param>
      ''' <param name="source">Die Source.</param>
      ''' <param name="id">Die ID.</param>
      ''' <returns>Das Ergebnis der Öffnung, true = Erfolg, false = Kein Erfolg.</returns>
      Public Shared Function Open(context As String, source As String, id As String) As Boolean
         Validate(context, source, id)
         Return OpenCore(context, source, id)
      End Function

      Private Shared Function OpenCore(context As String, source As String, id As String) As Boolean
         Try
            ' Assigning Source makes the browser navigate to the telteria URL, which hands it to the
            ' registered protocol handler. True therefore means only that no exception was raised,
            ' not that the record opened.
            Using browser = New WebBrowser()
               browser.Source = New Uri(CreateCore(context, source, id))
            End Using
         Catch ex As Exception
            Logger.Log(ex)
            Return False
         End Try
         Return True
      End Function

      ''' <summary>
      ''' Erstellt den Kontext für das Protokoll.
      ''' </summary>
      ''' <param name="context">Der Kontext.</param>
      ''' <param name="source">Die Source.</param>
      ''' <param name="id">Die ID.</param>
      ''' <returns>Der Kontext, beispielsweise "telteria://ADRS/?Where=PKEY='1234'&amp;firm=ABC".</returns>
      Public Shared Function Create(context As Context, source As String, id As String) As String
         Validate(source, id)
         Return CreateCore(GetContext(context), source, id)
      End Function

      ''' <summary>
      ''' Erstellt den Kontext für das Protokoll.
      ''' </summary>
      ''' <param name="context">Der Kontext.</param>
      ''' <param name="source">Die Source.</param>
      ''' <param name="id">Die ID.</param>
      ''' <returns>Der Kontext, beispielsweise "telteria://ADRS/?Where=PKEY='1234'&amp;firm=ABC".</returns>
      Public Shared Function Create(context As String, source As String, id As String) As String
         Validate(context, source, id)
         Return CreateCore(context, source, id)
      End Function

      Private Shared Function CreateCore(context As String, source As String, id As String) As String
         Return String.Format(ProtocolPattern, context, id.Replace("'", "''"), source)
      End Function
   End Class
End Namespace
