' Holds two column names, BEZFEGRUBER and FARBEBER, as string constants.
Namespace RuntimeTables

    ''' <summary>Tool.sys.06/810</summary>
    Public Class TabK270Akte

        Public Const csColBezFeGruBer As String = "BEZFEGRUBER"

        Public Const csColFarbeBer As String = "FARBEBER"

    End Class

End Namespace
