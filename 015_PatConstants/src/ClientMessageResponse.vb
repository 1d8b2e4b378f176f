''' <summary>
''' Holds the three reply strings Yes, No and Cancel as constants.
''' </summary>
Public Class ClientMessageResponse
    Public Const csYes As String = "Yes"
    Public Const csNo As String = "No"
    Public Const csCancel As String = "Cancel"
End Class
