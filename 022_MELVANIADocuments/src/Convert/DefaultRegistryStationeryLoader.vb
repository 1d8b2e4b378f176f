Imports MELVANIA.Documents.Stationeries

Namespace Convert

    ''' <summary>
    ''' Loads the TelteRia stationery: the paths for the first and the other pages are read from the
    ''' TelteRia PDF converter's registry key (values StationeryFirst and StationeryOther).
    ''' </summary>
    Public Class DefaultRegistryStationeryLoader
        Inherits RegistryStationeryLoader

        Friend Const FirstStationeryRegistryKey As String = "HKEY_CURRENT_USER\Software\TALDENO\TelteRia\PDFConverter\StationeryFirst"
        Friend Const OtherStationeryRegistryKey As String = "HKEY_CURRENT_USER\Software\TALDENO\TelteRia\PDFConverter\StationeryOther"

        Public Sub New()
            MyBase.New(FirstStationeryRegistryKey, OtherStationeryRegistryKey)
        End Sub

    End Class

End Namespace
