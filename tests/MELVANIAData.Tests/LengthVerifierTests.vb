Imports System.ComponentModel.DataAnnotations
Imports MELVANIA.Data.Verification
Imports Xunit

Public Class LengthVerifierTests

    Public Class Sample
        <MaxLength(5)>
        Public Property Name As String
        Public Property Free As String
    End Class

    <Fact>
    Public Sub ValuesWithinTheLimitOrWithoutOneAreLeftAlone()
        Dim verifier As New LengthVerifier(GetType(Sample))
        Dim verified As String = "unchanged"
        Assert.False(verifier.TryVerifyValue("abcde", NameOf(Sample.Name), verified))
        Assert.False(verifier.TryVerifyValue("abcdefgh", NameOf(Sample.Free), verified))
        Assert.Equal("unchanged", verified)
    End Sub

End Class
