' Reads address-building options for a firm from its P6 environment through the data provider. The
' lookup runs on every property access. Each property takes the firm as an argument, and the
' Boolean ones fall back to False when the environment is missing.
Imports CytaRia.Contracts

Namespace P6.Adrs.AddressBuilder
Public Class Settings
    Private _firm As Object
    Private _dataProvider As IDataProvider

    Public Sub New(ByVal firm As String,
                   ByVal dataProvider As IDataProvider)
        _dataProvider = dataProvider
        _firm = firm
    End Sub

    ''' <summary>
    ''' The default property, so `settings(firm)` yields this value; it is Nothing when no
    ''' environment exists.
    ''' </summary>
    Default Public ReadOnly Property LanguageCountry(ByVal firm As String) As String
        Get
            Return _dataProvider.GetP6Environment(firm)?.AdrAufbLndSpr
        End Get
    End Property

    Public ReadOnly Property IncludeCountry(ByVal firm As String) As Boolean
        Get
            Return If(_dataProvider.GetP6Environment(firm)?.AdrAufbMitLd, False)
        End Get
    End Property

    Public ReadOnly Property UpperCity(ByVal firm As String) As Boolean
        Get
            Return If(_dataProvider.GetP6Environment(firm)?.AdrAufbOrtUCase, False)
        End Get
    End Property

    Public ReadOnly Property UpperCountry(ByVal firm As String) As Boolean
        Get
            Return If(_dataProvider.GetP6Environment(firm)?.AdrAufbLdUCase, False)
        End Get
    End Property
End Class
End Namespace
