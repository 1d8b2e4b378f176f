' Input for `PostalAddressHandler`: the address text, algorithm name, country code and expected
' postal-code length.
Namespace P6.Adrs.AddressBuilder
Public Class PostalAddress
    Public Property Address As String
    Public Property AddressAlgorithm As String
    Public Property CountryCode As String
    Public Property PostalCodeLength As Integer
End Class
End Namespace
