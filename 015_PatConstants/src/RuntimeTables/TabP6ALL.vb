' Holds paired date and user column names with the suffixes Zu, Än1, Än2 and Än3.
Namespace RuntimeTables
    Public Class TabP6All

        Public Const csColDatumZu As String = "DATUMZU"
        ''' <summary>
        ''' These values contain Ä, so keep the file's encoding when editing.
        ''' </summary>
        Public Const csColDatumÄn1 As String = "DATUMÄN1"
        Public Const csColDatumÄn2 As String = "DATUMÄN2"
        Public Const csColDatumÄn3 As String = "DATUMÄN3"

        Public Const csColUserZu As String = "USERZU"
        Public Const csColUserÄn1 As String = "USERÄN1"
        Public Const csColUserÄn2 As String = "USERÄN2"
        Public Const csColUserÄn3 As String = "USERÄN3"

    End Class

End Namespace
