Public Class FeatureDisabledException
  Inherits IssueException

  Public Sub New(issueId As String)
    ' The issue id goes into both the message and IssueId.
    MyBase.New(String.Format("This feature is currently disabled. For more information see issue id '{0}'.", issueId), issueId)
  End Sub

End Class
