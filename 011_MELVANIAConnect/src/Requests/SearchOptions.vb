' Bit flags selecting search record kinds; values combine bitwise, so CasePerson equals 2 Or 4,
' which is 6.
Imports MELVANIA.Connect.Responses

Namespace Requests

    <Flags()> _
    Public Enum SearchOptions
        [Default] = 0
        Document = 1
        [Case] = 2
        Person = 4

        ' Kombinationen
        CasePerson = [Case] Or Person
    End Enum


End Namespace
