' Holds this library's load settings (format, base URI, encoding and the inherited password) and
' turns them into Aspose.Words LoadOptions through Convert. Each constructor keeps the format and
' the MIME type consistent by deriving one from the other through LoadFormatConverter.
Imports System.ComponentModel
Imports System.Text
Imports Asp = Aspose.Words
Imports Aspose.Words.Loading
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Security

Namespace Words

	Public Class LoadOptions
		Inherits ConvertableLoadOptions(Of Asp.Loading.LoadOptions)

		Private disposedValue As Boolean ' To detect redundant calls

		Private _LoadFormat As LoadFormat

		' IDisposable
		Protected Overrides Sub Dispose(disposing As Boolean)
			If disposedValue Then
				Return
			End If

			' Fields are reset before the base class is disposed, and disposedValue makes repeated
			' calls no-ops.
			_LoadFormat = DalteVik.Words.LoadFormat.Auto
			BaseUri = Nothing
			Encoding = Nothing

			MyBase.Dispose(disposing)
			disposedValue = True
		End Sub

		Public Sub New(loadFormat As LoadFormat)
			' Building from Auto passes an empty MIME type, since ConvertToMimeType has no MIME
			' type for it.
			MyBase.New(LoadFormatConverter.ConvertToMimeType(loadFormat))
			_LoadFormat = loadFormat
		End Sub

		Public Sub New(mimeType As String)
			MyBase.New(mimeType)
			' An unrecognised MIME type yields Auto, so loading falls back to format detection.
			_LoadFormat = LoadFormatConverter.ConvertFromMimeType(mimeType)
		End Sub

		Public Sub New(loadOptions As ILoadOptions)
			MyBase.New(loadOptions)
			_LoadFormat = LoadFormatConverter.ConvertFromMimeType(loadOptions.MimeType)
		End Sub

		Public ReadOnly Property LoadFormat As LoadFormat
			Get
				Return _LoadFormat
			End Get
		End Property

		Private _BaseUri As String

		Public Property BaseUri As String
			Get
				Return _BaseUri
			End Get
			Set(ByVal value As String)
				_BaseUri = value
			End Set
		End Property

		Private _Encoding As Encoding

		Public Property Encoding As Encoding
			Get
				Return _Encoding
			End Get
			Set(ByVal value As Encoding)
				_Encoding = value
			End Set
		End Property

		Protected Overrides Function Convert() As Asp.Loading.LoadOptions
			' Builds a new Aspose.Words object on each call; the password is converted from its
			' secure form to a plain string here.
			Return New Asp.Loading.LoadOptions() With {
				  .LoadFormat = LoadFormatConverter.ConvertToWords(Me.LoadFormat),
				  .BaseUri = BaseUri,
				  .Password = SecureString.ConvertToString(Me.Password),
				  .Encoding = Encoding
			}
		End Function
	End Class
End Namespace
