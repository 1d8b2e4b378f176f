Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions
Imports DalteVik.Mails
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics
Imports BS.Extensions.System.String

Namespace Mails

	''' <summary>
	''' Maps a MAPI message's body content type onto the platform's BodyType. Any content type other
	''' than plain text, HTML or RTF throws instead of falling back to a default.
	''' </summary>
	Public Class BodyTypeDetector

		Public Function DetectBodyType(path As String) As MELVANIA.Documents.Mails.BodyType
			' Only the MapiMessage is disposed when the Using block ends, so nothing loaded here
			' outlives the call.
			Using mailMessage = Aspose.Email.Mapi.MapiMessage.FromFile(path)
				Return DetectBodyType(mailMessage)
			End Using
		End Function

		Public Function DetectBodyType(stream As Global.System.IO.Stream) As MELVANIA.Documents.Mails.BodyType
			' The Using block disposes the message, not the stream, so the caller still owns the
			' stream.
			Using mailMessage = Aspose.Email.Mapi.MapiMessage.FromStream(stream)
				Return DetectBodyType(mailMessage)
			End Using
		End Function

		Private Function DetectBodyType(mailMessage As Aspose.Email.Mapi.MapiMessage) As MELVANIA.Documents.Mails.BodyType

			Dim bodyTypeValue = mailMessage.BodyType

			Select Case bodyTypeValue
				Case Aspose.Email.Mapi.BodyContentType.PlainText
					Return MELVANIA.Documents.Mails.BodyType.Plain
				Case Aspose.Email.Mapi.BodyContentType.Html
					Return MELVANIA.Documents.Mails.BodyType.Html
				Case Aspose.Email.Mapi.BodyContentType.Rtf
					Return MELVANIA.Documents.Mails.BodyType.Rtf
				Case Else
					Throw New NotImplementedException($"The body type {Convert.ToString(bodyTypeValue)} is not yet implemented!")
			End Select
		End Function
	End Class

	' https://tools.ietf.org/html/rfc5322#section-2.2
	Public NotInheritable Class Header

		Public Const User As String = "X-BS.User"

		Public Const OpenMailDraftOnAdd As String = "X-BS.Office.Mails.Drafts.OpenOnAdd"
		Public Const OpenMailDraftLegacyProcessing As String = "X-BS.Office.Mails.Drafts.LegacyProcessing"

		' Key := "Subject"
		Public Shared ReadOnly HeaderPatternKeyGroupName As String = "Key" ' "key"

		' Value := "Message Subject <P><A href="""">Message Subject"
		Public Shared ReadOnly HeaderPatternValueGroupName As String = "Value" ' "value"

		''' <summary>
		''' {{0}} escapes to a literal {0} inside the interpolated string, so the result stays a
		''' String.Format slot for the field name. For example, "Subject" gives
		''' "(?&lt;Key&gt;Subject)".
		''' </summary>
		Private Shared ReadOnly HeaderKeyPatternTemplate As String = $"(?<{HeaderPatternKeyGroupName}>{{0}})"

		''' <summary>
		''' A field name is one or more characters from 0x21 to 0x7E, leaving out 0x3A. That
		''' excluded character is the colon that ends the name.
		''' </summary>
		Private Shared ReadOnly HeaderKeyPattern As String = String.Format(HeaderKeyPatternTemplate, $"[\x21-\x39\x3B-\x7E]+")
		''' <summary>
		''' The value is the rest of the line plus any folded lines, meaning a line break followed
		''' by whitespace. "Subject: a\r\n b" gives the Value "a\r\n b", and the inner line break is
		''' kept.
		''' </summary>
		Private Shared ReadOnly HeaderValuePattern As String = $"(?<{HeaderPatternValueGroupName}>[^\r\n]+(?:\r?\n\s[^\r\n]+)*)"

		' c.f. http://tools.ietf.org/html/rfc5322#section-3.6
		'
		' The PRINTABLE CHARACTERS (from https://tools.ietf.org/html/rfc5322#section-1.3) :=
		' character code  CTL       Graphic char.  A - Z, a - z, 0 - 9
		'      0      1   2   3   4   5   6   7   8   9  10  11  12  13
		'     14  15  16  17  18  19  20  21  22  23  24  25  26  27  28
		'   29  30  31  32!  33" 34# 35$ 36% 37& 38' 39( 40) 41* 42+ 43,


		' Regex = R"  := ^FIELDNAME:(?:[ \t]|\r?\n[ \t])*FIELDBODY
		'        := ^FIELDNAME:(?:[ \t]|\r?\n[ \t])*VALUE
		'        := ^FIELDNAME:(?:[ \t]|\r?\n[ \t])*(?<value>VALUE)
		' FIELDNAME := "subject"
		' FIELDBODY := (?<value>BODY)
		' BODY - single line := "Message Subject"
		' BODY - multi  line := "Message Subject <P><A href="""">Message Subject"
		' Regex := "^subject:(?:[ \t]|\r?\n[ \t])*(?<value>Message Subject <P><A href="""">Message Subject)"
		Private Shared ReadOnly HeaderPatternTemplate As String = "^{0}:(?:[ \t]|\r?\n[ \t])*" & HeaderValuePattern

		' Pattern for the entire HeaderField
		Public Shared ReadOnly HeaderPattern As String = String.Format(HeaderPatternTemplate, HeaderKeyPattern)

		''' <summary>
		''' The class only holds constants and shared members, so it cannot be instantiated.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' The name is placed into the pattern as it is, so regex characters in it act as pattern
		''' syntax; the dots in the X-BS names match any character. Multiline lets ^ match at the
		''' start of any line, and only the first match is used. The match is case-sensitive. On a
		''' miss, value is not written and a debug entry is logged.
		''' </summary>
		Public Shared Function TryGetValue(header As String, name As String, ByRef value As String) As Boolean

			Dim regex As Regex = New Regex(String.Format(HeaderPatternTemplate, String.Format(HeaderKeyPatternTemplate, name)), RegexOptions.Multiline)
			Dim match = regex.Match(header)

			Dim result = TryGetValue(match, value)

			If result = False Then
				LogNameNotFoundOnParse(header, name, regex.ToString(), match)
			End If

			Return result

		End Function

		''' <summary>
		''' Returns False without touching value when the Value group did not take part. A found
		''' value is trimmed at both ends only, so folded line breaks inside it stay.
		''' </summary>
		Friend Shared Function TryGetValue(match As Match, ByRef value As String) As Boolean
			Dim group = match.Groups(HeaderPatternValueGroupName)

			If group.Success Then
				value = group.Value?.Trim()
				Return True
			End If

			Return False
		End Function

		Friend Shared Sub LogNameNotFoundOnParse(header As String, name As String, pattern As String, Optional match As Match = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath()> Optional callerFilePath As String = Nothing, <CallerLineNumber()> Optional callerLineNumber As Integer = Nothing)

			' The builder would copy the whole header text, so all of that work is skipped unless
			' debug logging is on.
			If Logging.Logger.LogLevel > Logging.LogLevel.Debug Then
				'we must not create the string-builder in these case
				Return
			End If

			Dim builder As Global.System.Text.StringBuilder = New Global.System.Text.StringBuilder()
			builder.AppendLine("Header pattern:")
			builder.AppendLine(pattern)
			builder.AppendLine()

			builder.AppendLine("Header content:")
			builder.AppendLine(header)
			builder.AppendLine()

			' Only a match that actually has content is dumped.
			If match IsNot Nothing AndAlso match IsNot Match.Empty Then
				builder.AppendLine("Match content:")
				builder.AppendLine(match.ToString())
				builder.AppendLine()
			End If

			builder.AppendLine("See: https://tools.ietf.org/html/rfc5322#section-2.2")
			' The entry is logged under HeaderCollection's name, even when Header is the caller.
			' The caller's file and line are filled in at the call site through the optional
			' parameters.
			Logging.Logger.Log(New Logging.LogEntry($"Unable to find the field body for the field name '{name}'.", builder.ToString(), Logging.LogLevel.Debug, Logging.LogCallerFactory.Create(NameOf(HeaderCollection), NameOf(LogNameNotFoundOnParse), callerFilePath, callerLineNumber)))
		End Sub

	End Class

	''' <summary>
	''' Wraps the Aspose.Email header collection. Every member goes through Invoker, so library
	''' errors surface as AsposeException, while system and application exceptions pass through
	''' unchanged.
	''' </summary>
	Public Class HeaderCollection : Implements ICollection(Of String)

		Friend Headers As Aspose.Email.Mime.HeaderCollection

		Friend Sub New()
			Headers = New Aspose.Email.Mime.HeaderCollection()
		End Sub

		Friend Sub New(mail As MailMessage)
			Headers = mail.GetInternalAsposeDocument().Headers
		End Sub


		#Region "ICollection<String> implementation"
		''' <summary>
		'''	 Gets the number of headers stored in the collection.
		''' </summary>
		Public ReadOnly Property Count As Integer Implements ICollection(Of String).Count
			Get
				Return Invoker.Invoke(Function()
										  Return Headers.Count
									  End Function)
			End Get
		End Property

		''' <summary>
		''' Determines whether the collection is readonly.
		''' </summary>
		Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of String).IsReadOnly
			Get
				' Unlike the other members, a failure here reports False instead of throwing.
				Try
					Return Invoker.Invoke(Function()
											  Return Headers.IsReadOnly
										  End Function)
				Catch ex As Exception
					Return False
				End Try
			End Get
		End Property

		Public ReadOnly Property Keys() As IReadOnlyCollection(Of String)
			Get
				Return Invoker.Invoke(Function()
										  Return Headers.Keys
									  End Function)
			End Get
		End Property

		Default Public ReadOnly Property Item(index As Integer) As String
			Get
				Return Invoker.Invoke(Function()
										  Return Headers.Item(index)
									  End Function)
			End Get
		End Property

		Default Public Property Item(name As String) As String
			Get
				Return Invoker.Invoke(Function()
										  Return Headers.Item(name)
									  End Function)
			End Get
			Set(value As String)
				Invoker.Invoke(Sub()
								   Headers.Item(name) = value
							   End Sub)
			End Set
		End Property

		''' <summary>
		''' Adds a header to the collection.
		''' </summary>
		''' <param name="name">The header name.</param>
		Sub Add(name As String) Implements ICollection(Of String).Add
			Invoker.Invoke(Sub()
							   Headers.Add(name)
						   End Sub)
		End Sub

		''' <summary>
		''' Adds a header to the collection.
		''' </summary>
		''' <param name="name">The header name.</param>
		''' <param name="value">The header value.</param>
		Public Sub Add(ByVal name As String, ByVal value As String)
			' A Nothing value goes through the indexer setter; only non-null values reach
			' Headers.Add.
			If value Is Nothing Then
				Me(name) = value
			Else
				Invoker.Invoke(Sub()
								   Headers.Add(name, value)
							   End Sub)
			End If
		End Sub

		''' <summary>
		''' Gets the decoded value of a header of given name.
		''' </summary>
		''' <param name="name">The header name.</param>
		''' <returns>The decoded header value if found, null otherwise.</returns>
		Public Function GetDecoded(ByVal name As String) As String
			Return Invoker.Invoke(Function()
									  Return Headers.GetDecodedValue(name)
								  End Function)
		End Function

		''' <summary>
		''' Gets the entire header key value pair of a header which is located at a particular index.
		''' </summary>
		''' <param name="index">The header index</param>
		''' <returns>The key of the header or Empty if the index is out of range.</returns>
		Public Function GetKey(ByVal index As Integer) As String
			Return Invoker.Invoke(Function()
									  Return Headers.GetKey(index)
								  End Function)
		End Function

		''' <summary>
		'''  Gets a array of strings of values for the specified header key
		''' </summary>
		''' <param name="name">The header name.</param>
		''' <returns>An array of string containing values for the specified name.</returns>
		Public Function GetValues(ByVal name As String) As IEnumerable(Of String)
			Return Invoker.Invoke(Function()
									  Return Headers.GetValues(name)
								  End Function)
		End Function

		''' <summary>
		''' Tries to get the header's value.
		''' </summary>
		''' <param name="name">The header name.</param>
		''' <param name="value">The output parameter that will contain the header's value. Contains null if the header is not found.</param>
		''' <returns>True if the header is found, false otherwise.</returns>
		Public Function TryGetValue(ByVal name As String, ByRef value As String) As Boolean
			' Contains and Item run inside one Invoke, so an error from either one is wrapped the
			' same way.
			Dim tuple = Invoker.Invoke(Function()
										Dim result = Headers.Contains(name)

										If result Then
											Return (Headers.Item(name), result)
										Else
											Return (String.Empty, result)
										End If
									End Function)

			' value is written only when the header exists; on a miss the caller's variable keeps
			' what it held before.
			If tuple.Item2 Then
				value = tuple.Item1
			End If

			Return tuple.Item2
		End Function

		Public Shadows Function Remove(ByVal name As String) As Boolean Implements ICollection(Of String).Remove
			Return Invoker.Invoke(Function()
									  Return Headers.Remove(name)
								  End Function)
		End Function

		''' <summary>
		''' Removes all headers from the collection.
		''' </summary>
		Public Sub Clear() Implements ICollection(Of String).Clear
			Invoker.Invoke(Sub()
							   Headers.Clear()
						   End Sub)
		End Sub

		Public Shadows Function Contains(ByVal name As String) As Boolean Implements ICollection(Of String).Contains
			Return Invoker.Invoke(Function()
									  Return Headers.Contains(name)
								  End Function)
		End Function

		''' <summary>
		''' Copies the header to the header array.
		''' </summary>
		''' <param name="array">The array to copy the header to.</param>
		''' <param name="arrayIndex">The array start index.</param>
		Public Sub CopyTo(ByVal array() As String, ByVal arrayIndex As Integer) Implements ICollection(Of String).CopyTo
			Invoker.Invoke(Sub()
							   Headers.CopyTo(array, arrayIndex)
						   End Sub)
		End Sub
#End Region

		Public Shadows Function GetEnumerator() As IEnumerator(Of String) Implements IEnumerable(Of String).GetEnumerator
			Return Invoker.Invoke(Function()
									  Return Headers.GetEnumerator()
								  End Function)
		End Function

		Private Shadows Function GetEnumeratorIEnumerable() As IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
			Return Invoker.Invoke(Function()
									  Return CType(Headers, System.Collections.IEnumerable).GetEnumerator()
								  End Function)
		End Function

		''' <summary>
		''' Text that HeaderPattern does not match, such as a line without a colon, is skipped
		''' without notice. An empty string gives an empty collection, and Nothing makes
		''' Regex.Matches throw.
		''' </summary>
		Public Shared Function Parse(header As String) As HeaderCollection

			Dim collection As HeaderCollection = New HeaderCollection()


			' Key : <space><space>Value<space>Value
			Dim regexFullHeaderFields = New System.Text.RegularExpressions.Regex(Mails.Header.HeaderPattern, RegexOptions.Multiline)

			Dim value As String = Nothing
			For Each match As Match In regexFullHeaderFields.Matches(header)
				' Reset so a field never carries over the previous field's value.
				value = Nothing

				Dim group = match.Groups(Mails.Header.HeaderPatternKeyGroupName)

				If (group.Success) Then

					If Mails.Header.TryGetValue(match, value) Then
						collection.Add(group.Value, value.Trim())
					Else
						Mails.Header.LogNameNotFoundOnParse(header, group.Value, Mails.Header.HeaderPattern, match)
					End If
				End If
			Next

			Return collection
		End Function

		Public Shared Function TryParse(header As String, ByRef value As HeaderCollection) As Boolean
			' Null, empty or whitespace-only input returns False without parsing or logging.
			If String.IsNullOrWhiteSpace(header) Then
				Return False
			End If

			Try
				Dim collection As HeaderCollection = Parse(header)

				' Parse as shown never returns Nothing, so success depends only on it not
				' throwing. Its exceptions are logged at Debug level and swallowed.
				If collection IsNot Nothing Then
					value = collection
					Return True
				End If
			Catch ex As Exception
				Logging.Logger.Log(ex, Logging.LogLevel.Debug)
			End Try

			Return False
		End Function
	End Class

End Namespace
