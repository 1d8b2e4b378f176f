' Holds the question type, question text and mask column names as string constants.
Namespace RuntimeTables

    Public Class TabClientMessageRequest

        Public Const csColQuestionType As String = "QUESTIONTYPE"
        Public Const csColQuestionText As String = "QUESTIONTEXT"
        Public Const csColMask As String = "MASK"

    End Class

End Namespace
