' Holds per-inventor case data: a numeric link value, three string slots, a share and three share
' factors, plus a pairing of two identifier strings.
Imports CytaRia.P6.CommonSubClasses

Namespace P6.Akte.CaseSubClasses
    Public Class InventorsData
        Inherits IdAndValue

        Public Property Value As Single  ' VerfLink
        Public Property MultiPurposeValue As String() = New String(2) {}  ' verflink1-3
        Public Property Share As Single ' Anteil
        Public Property ShareFactor As Single() = New Single(2) {}

    End Class

    Public Class PersonInChargeAssignment
        Public K067ID As String
        Public BEAROLLENID As String
    End Class

End Namespace
