' Integer codes 0 to 3 choosing whether and how PDF conversion uses stationery.
Namespace P6.DOVE
Public Class PdfConvertOptions

    Public Const NoConvert = 0
    Public Const ConvertWithoutStationery = 1
    Public Const ConvertWithStationeryOnFirstPage = 3
    Public Const ConvertWithStationery = 2

End Class
End Namespace
