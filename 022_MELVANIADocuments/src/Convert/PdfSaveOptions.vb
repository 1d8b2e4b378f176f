' Obsolete PdfConverterSaveOptions subclass that only sets Converter; the stationery constructor
' also passes the stationery and True to the base constructor.
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Stationeries
Imports MELVANIA.Documents.Converting

Namespace Convert
<Obsolete("2022-04-27 xyz: Use MELVANIA.Documents.Saving.PdfConverterSaveOptions instead!")>
Public Class PdfSaveOptions
    Inherits PdfConverterSaveOptions

    Public Sub New(ByVal converter As Converter)
        Me.Converter = converter
    End Sub

    Public Sub New(ByVal converter As Converter, ByVal stationery As IStationery)
        MyBase.New(stationery, True)
        Me.Converter = converter
    End Sub
End Class
End Namespace
