' Supplies hyphenation dictionaries on demand by mapping a language tag to an embedded resource
' name and adding that resource's bytes to Dictionary under the requested tag. The shared table is
' filled once, and its bare tags fall back to a regional variant ("de" loads hyph_de_DE, "en"
' loads hyph_en_US).
Imports System.Collections.Generic
Imports System.IO
Imports System.Resources
Imports Aspose.Words
Imports MELVANIA.Diagnostics.Logging

Namespace Words

	Public Class Hypenation
		Implements IHyphenationCallback

		Private Shared _supportedLanguages As New Dictionary(Of String, String)()

		Shared Sub New()
			With _supportedLanguages
				.Add("de-DE", "hyph_de_DE")
				.Add("de-AT", "hyph_de_AT")
				.Add("de-CH", "hyph_de_CH")
				.Add("de", "hyph_de_DE")
				.Add("en-US", "hyph_en_US")
				.Add("en-GB", "hyph_en_GB")
				.Add("en", "hyph_en_US")
				.Add("fr-FR", "hyph_fr_FR")
				.Add("fr", "hyph_fr_FR")
			End With
		End Sub

		Public Sub RequestDictionary(language As String) Implements IHyphenationCallback.RequestDictionary
			Try

				' The key lookup is exact, so an unlisted tag such as "it-IT" does nothing; a
				' language already in Dictionary is not loaded twice. Resource and null-argument
				' failures are logged, and any other exception is swallowed without logging.
				If _supportedLanguages.ContainsKey(language) Then
					If Dictionary.Contains(language) Then
						Return
					End If

					Using dictionaryStream As New MemoryStream(DirectCast(My.Resources.ResourceManager.GetObject(_supportedLanguages(language)), Byte()))
						Dictionary.Add(language, dictionaryStream)
					End Using
				End If

			Catch ex As MissingManifestResourceException
				Logger.Log(ex)
			Catch ex As ArgumentNullException
				Logger.Log(ex)
			Catch
			End Try
		End Sub
	End Class
End Namespace
