' Holds column-name constants in nested groups only: ST01, its own nested p, and ST04. The outer
' class has no constants, so every reference needs a path such as TabSurv.ST01.p.csColChecked.
Namespace RuntimeTables

    Public Class TabSurv

#Region "State Columns"

        Public Class ST01

#Region "Const Columns"

            Public Const csColQuestion As String = "QUESTION"
            Public Const csColMinAnswers As String = "MINANSWERS"
            Public Const csColMaxAnswers As String = "MAXANSWERS"

#End Region

            Public Class p

#Region "Const Columns"

                Public Const csColAnswer As String = "ANSWER"
                Public Const csColAnswerValue As String = "ANSWERVALUE"
                Public Const csColChecked As String = "CHECKED"

#End Region

            End Class

        End Class


        Public Class ST04

#Region "Const Columns"

            Public Const csColTextMinAnswers As String = "TEXTMINANSWERS"
            Public Const csColTextQuestion As String = "TEXTQUESTION"

#End Region

        End Class

#End Region

    End Class

End Namespace
