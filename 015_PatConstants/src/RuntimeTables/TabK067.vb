Namespace RuntimeTables
    Public Class TabK067
        ''' <summary>REIN-Schlüssel für die NamingConvention</summary>
        ''' <remarks>näheres zu den REINs unter: Projekt Re-Input</remarks>
        Public Const csColREINPKey As String = "REINPKEY"

        ''' <summary>Vertreter</summary>
        Public Const csColVertreter As String = "VERTRETER"

        ''' <summary>Flag, der angibt, ob ein Kommentar in diesem Modul hinzugefügt werden kann</summary>
        Public Const csColErlaubtInC01 As String = "ERLAUBTINC01"

        ''' <summary>
        ''' There are four numbered rate columns, STUNDENSATZ1 to STUNDENSATZ4, while TabLKOS.ST01
        ''' has a single unnumbered STUNDENSATZ.
        ''' </summary>
        Public Const csColSTUNDENSATZ1 As String = "STUNDENSATZ1"
        Public Const csColSTUNDENSATZ2 As String = "STUNDENSATZ2"
        Public Const csColSTUNDENSATZ3 As String = "STUNDENSATZ3"
        Public Const csColSTUNDENSATZ4 As String = "STUNDENSATZ4"
    End Class
End Namespace
