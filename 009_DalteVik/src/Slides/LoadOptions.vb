' Slides load options that keep a MIME type and a LoadFormat together. Each constructor derives
' whichever of the two it is not given from the other. Convert then turns them into
' Aspose.Slides.LoadOptions for opening a presentation.
Imports MELVANIA.Documents.Loading

Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.Security



Namespace Slides

	Public Class LoadOptions
		Inherits ConvertableLoadOptions(Of Aspose.Slides.LoadOptions)

#Region " Ctor "

		Public Sub New(loadFormat As LoadFormat)
			Me.New(LoadFormatConverter.ConvertToMimeType(loadFormat), loadFormat)
		End Sub

		Public Sub New(mimeType As String)
			Me.New(mimeType, LoadFormatConverter.ConvertFromMimeType(mimeType))
		End Sub

		Public Sub New(loadOptions As ILoadOptions)
			MyBase.New(loadOptions)
			_LoadFormat = LoadFormatConverter.ConvertFromMimeType(Me.MimeType)
		End Sub

		Public Sub New(mimeType As String, loadFormat As LoadFormat)
			MyBase.New(mimeType)
			_LoadFormat = loadFormat
		End Sub

#End Region

#Region " LoadFormat "

		Private _LoadFormat As LoadFormat

		Public ReadOnly Property LoadFormat As LoadFormat
			Get
				Return _LoadFormat
			End Get
		End Property

#End Region

		Protected Overrides Function Convert() As Aspose.Slides.LoadOptions
			Dim convertedLoadOptions As New Aspose.Slides.LoadOptions(LoadFormatConverter.ConvertToSlides(Me.LoadFormat))
			' The password is copied as a plain string only when one is set; otherwise the Aspose
			' options keep their own value.
			If Me.Password IsNot Nothing Then convertedLoadOptions.Password = SecureString.ConvertToString(Me.Password)
			Return convertedLoadOptions
		End Function

	End Class

End Namespace
