Imports System.IO
Imports Ude

Public Class ContentTypeDetector

	''' <summary>
	''' Detects Text-Encoding in stream using mozilla's paralell universal character encoding detector (uchardet).
	''' </summary>
	''' <param name="stream">Stream to detect encoding from.</param>
	''' <returns>Returns detected TextEncoding or String.Empty if couldn't detect encoding.</returns>
	Public Shared Function DetectCurrentEncoding(stream As Stream) As String
		Dim cdet = New CharsetDetector()
		' DataEnd must follow the last Feed, or Charset is read before the detector has
		' finished.
		cdet.Feed(stream)
		cdet.DataEnd()
		' A null or empty charset becomes String.Empty, so callers never get Nothing.
		If Not String.IsNullOrEmpty(cdet.Charset) Then
			Return cdet.Charset
		End If
		Return String.Empty
	End Function

	''' <summary>
	''' Detects Text-Encoding from file using uchardet.
	''' </summary>
	''' <param name="path">File to get encoding from.</param>
	''' <returns>Returns detected TextEncoding or String.Empty if couldn't detected.</returns>
	Public Shared Function DetectCurrentEncoding(path As String) As String
		' The file stream is closed as soon as detection returns.
		Using stream = MELVANIA.IO.File.ReadFile(path)
			Return DetectCurrentEncoding(stream)
		End Using
	End Function

End Class
