Imports CytaRia.P6.Adrs
Imports CytaRia.P6.Adrs.AddressBuilder
Imports Xunit

Public Class AddressTests

    <Fact>
    Public Sub GroupSalutationBuilder_JoinsByLastCharacterOfThePreviousSalutation()
        Dim builder As New GroupSalutationBuilder()
        builder.Append("Sehr geehrte Frau Meier:")
        builder.Append("Sehr geehrter Herr Huber")
        builder.Append("Liebe Anna.")
        builder.Append("Hallo Ben")
        builder.Append(Nothing)
        Dim nl = Environment.NewLine
        Assert.Equal("Sehr geehrte Frau Meier," & nl & "sehr geehrter Herr Huber," & nl & "liebe Anna.", builder.ToString())
    End Sub

    <Fact>
    Public Sub PostalAddressHandler_FindsCodeAndCity()
        Dim handler As New PostalAddressHandler(New PostalAddress() With {.AddressAlgorithm = "CH", .PostalCodeLength = 4})
        Dim result = handler.Handle("Hauptstr. 1" & vbLf & "8000 Zürich")
        Assert.False(result.IsInValid)
        Assert.Equal("8000", result.PostalCode)
        Assert.Equal("Zürich", result.Location)
    End Sub

    <Fact>
    Public Sub PostalAddressHandler_US_ReadsCityAndStateBeforeTheCode()
        Dim handler As New PostalAddressHandler(New PostalAddress() With {.AddressAlgorithm = "US", .PostalCodeLength = 5})
        Dim result = handler.Handle("1 Main St" & vbLf & "Springfield, IL 62704")
        Assert.Equal("62704", result.PostalCode)
        Assert.Equal("IL", result.State)
        Assert.Equal("Springfield", result.Location)
    End Sub

    <Fact>
    Public Sub PostalAddressHandler_US_SingleLine()
        Dim handler As New PostalAddressHandler(New PostalAddress() With {.AddressAlgorithm = "US", .PostalCodeLength = 5})
        Dim result = handler.Handle("Springfield, IL 62704")
        Assert.Equal("IL", result.State)
        Assert.Equal("Springfield", result.Location)
    End Sub

    <Fact>
    Public Sub PostalAddressHandler_InvalidSettingsOrNoCode()
        Assert.True(New PostalAddressHandler(New PostalAddress() With {.AddressAlgorithm = "CH"}).Handle("8000 Zürich").IsInValid)
        Dim none = New PostalAddressHandler(New PostalAddress() With {.AddressAlgorithm = "CH", .PostalCodeLength = 4}).Handle("no code here")
        Assert.False(none.IsInValid)
        Assert.Null(none.PostalCode)
    End Sub

End Class
