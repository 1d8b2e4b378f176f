' Collects the column names, value-type codes, parameter IDs, data-source identifiers and a view
' control name for BIBL as nested constant classes. Each value is a compile-time string constant,
' so it is inlined where it is used and no state is kept.
Namespace ContextSpecific
Public Class BIBL
    ' ValStr
    Public Const csColValStr As String = "VALSTR"

    Public Const csColID As String = "ID"

    Public Const csValType As String = "VALTYPE"

    'Valtypen:
    Public Class ValType
        ''' <summary>
        ''' The three type codes are one character each and all differ from one another.
        ''' </summary>
        Public Const csString As String = "S"
        Public Const csDate As String = "D"
        Public Const csNumber As String = "N"
    End Class

    'IDs aus der XParam-Tabelle
    Public Class ID
        'Publikations-Info Ports 
        Public Const csPA As String = "PA"                  ' ID für Priorität Anmelden
        Public Const csIC As String = "IC"                  ' ID für Patent-Id
        Public Const csPR As String = "PR"                  ' ID für Priorität Publikationsnummer
        Public Const csPRN As String = "PRN"                ' ID für Priormitätsnummer
    End Class

    Public Class BiblDataSource
        Public Const csOPS As String = "OPS"
        Public Const csPatBot As String = "PATBOT"
        Public Const csDeparom As String = "DEPAROM"
        Public Const csManual As String = "MANUAL"
        Public Const csDelphion As String = "DELPHION"
    End Class

    Public Class View
        Public Const ctrRepositoryMemoEdit = "repItemMemoEdit"

    End Class

End Class 'BIBL
End Namespace
