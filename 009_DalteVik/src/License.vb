' Licenses one Aspose product per call from an embedded licence resource. Each call wraps the
' resource bytes in a new MemoryStream, passes it to that product's License.SetLicense and
' disposes the stream afterwards, so callers repeat the call for each product.
Imports System.IO
Imports DalteVik.My

Friend Class License

	Friend Enum LicenseType
		Words
		Web
		Cells
		Slides
		Imaging
		PDF
		EMail
		Html
	End Enum

	Friend Shared Sub SetLicense(ByVal setLicenseFor As LicenseType)

		Using licStream = New MemoryStream(Resources.Aspose_Total)
			Select Case setLicenseFor

				' Words and Web both license Aspose.Words.
				Case LicenseType.Words, LicenseType.Web
					Dim asposeLicense = New Aspose.Words.License()
					asposeLicense.SetLicense(licStream)
				Case LicenseType.Cells
					Dim asposeLicense = New Aspose.Cells.License()
					asposeLicense.SetLicense(licStream)
				Case LicenseType.Slides
					Dim asposeLicense = New Aspose.Slides.License()
					asposeLicense.SetLicense(licStream)
				Case LicenseType.Imaging
					Dim asposeLicense = New Aspose.Imaging.License()
					asposeLicense.SetLicense(licStream)
				Case LicenseType.EMail
					Dim asposeLicense = New Aspose.Email.License()
					asposeLicense.SetLicense(licStream)
				Case LicenseType.Html
					Dim asposeLicense = New Aspose.Html.License()
					asposeLicense.SetLicense(licStream)
				Case LicenseType.PDF
					Dim asposeLicense = New Aspose.Pdf.License()
					asposeLicense.SetLicense(licStream)
				' Every enum member is handled above, so only an out-of-range cast value lands
				' here, and nothing is licensed.
				Case Else
			End Select
		End Using
	End Sub
End Class
