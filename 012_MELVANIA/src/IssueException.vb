''' <summary>
''' Exception that pairs its message with an issue identifier, set once at construction and exposed
''' read-only.
''' </summary>
Public Class IssueException : Inherits Exception

#Region " Properties "

  Private _IssueId As String
  Public ReadOnly Property IssueId As String
    Get
      Return _IssueId
    End Get
  End Property

#End Region

  Public Sub New(message As String, issueId As String)
    MyBase.New(message)
    _IssueId = issueId
  End Sub

End Class
