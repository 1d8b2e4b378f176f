''' <summary>
''' Maps each FrstLog action to a one-letter code; all eight letters differ, so each code identifies
''' exactly one action.
''' </summary>
Public Class FrstLog
    Public Const csRegister As String = "N"
    Public Const csCopy As String = "C"
    Public Const csDelete As String = "E"
    Public Const csPrint As String = "D"
    Public Const csChecked As String = "G"
    Public Const csWeiterNotiert As String = "V"
    Public Const csCorrect As String = "K"
    Public Const csCancel As String = "S"
End Class

''' <summary>
''' RoundDateParams holds eight short round-date codes, each two or three characters long.
''' </summary>
Public Class RoundDateParams
    Public Const csMB As String = "MB"
    Public Const csME As String = "ME"
    Public Const csYB As String = "YB"
    Public Const csYE As String = "YE"
    Public Const csQA As String = "QA"
    Public Const csQE As String = "QE"
    Public Const csP1D As String = "P1D"
    Public Const csM1D As String = "M1D"
End Class
