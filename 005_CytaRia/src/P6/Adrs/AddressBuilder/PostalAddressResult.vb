' Outcome of `PostalAddressHandler.Extract`; `State` is filled only on the US path.
Namespace P6.Adrs.AddressBuilder
Public Class PostalAddressResult
    Public Property IsInValid As Boolean
    Public Property Location As String
    Public Property PostalCode As String
    Public Property State As String
End Class
End Namespace
