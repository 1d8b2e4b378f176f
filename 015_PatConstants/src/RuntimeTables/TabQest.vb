' Holds the column names of three runtime tables that share hash-code columns: TabQest with its
' nested ST01, plus TabQAsk and TabQAns. Matching strings let the same text name a column in each
' class.
Namespace RuntimeTables

    Public Class TabQest

#Region "Const Table Columns"

        Public Const csColSubject As String = "SUBJECT"
        Public Const csColQuestion As String = "QUESTION"
        Public Const csColQuestionHashCode As String = "QUESTIONHASHCODE"

#End Region

#Region "Const State Columns"

        Public Class ST01

#Region "Const Columns"

            Public Const csColAnswer As String = "ANSWER"
            Public Const csColAnswerHashCode As String = "ANSWERHASHCODE"

#End Region

        End Class

#End Region

    End Class


    ''' <summary>
    ''' The subject column here is QESTSUBJ, not SUBJECT as in TabQest, although both members are
    ''' called csColSubject. QUESTIONHASHCODE is shared with TabQest.
    ''' </summary>
    Public Class TabQAsk
#Region "Const Table Columns"

        Public Const csColSubject As String = "QESTSUBJ"
        Public Const csColQuestionHashCode As String = "QUESTIONHASHCODE"

#End Region

    End Class

    ''' <summary>
    ''' ANSWERHASHCODE matches TabQest.ST01, and the subject column again uses QESTSUBJ.
    ''' </summary>
    Public Class TabQAns
#Region "Const Table Columns"

        Public Const csColSubject As String = "QESTSUBJ"
        Public Const csColAnswerValue As String = "ANSWERVALUE"
        Public Const csColAnswerHashCode As String = "ANSWERHASHCODE"

#End Region

    End Class

End Namespace
