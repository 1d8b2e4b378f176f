Namespace RuntimeTables

    ''' <summary>
    ''' DOCURL and CHECKINDIALOG are the only column names this class supplies for the REIN table.
    ''' </summary>
    Public Class TabREIN
        ''' <summary>URL in der REIN-Datensätze hinterlegt sind</summary>
        Public Const csColDocURL As String = "DOCURL"

        ''' <summary>B02Id in der REIN-Datensätze hinterlegt sind</summary>
        Public Const csColCheckinDialog As String = "CHECKINDIALOG"
    End Class

End Namespace
