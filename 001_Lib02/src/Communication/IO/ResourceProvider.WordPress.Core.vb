Imports System.IO
Imports Lib04.WordPress

Namespace Communication.IO
Partial Public Class ResourceProvider

  Partial Private Class WordPressResourceProvider

    ''' <summary>The check-out state recorded for the resource (the base's keyed state).</summary>
    Private Function GetCheckOutState(detail As ResourceInfo) As enumPrivateWorkingCopy
      Return MyBase.IsPrivateWorkingCopy(detail)
    End Function

    Private Sub SetCheckOutState(detail As ResourceInfo, state As enumPrivateWorkingCopy)
      MyBase.IsPrivateWorkingCopy(detail) = state
    End Sub

    ''' <summary>The post or media item entityId with its content (GetContentStream).</summary>
    Private Function GetContentStreamAsync(Of TStream As Stream)(entityType As WordPressEntities.enumEntityType, entityId As String, streamFactory As Func(Of TStream)) As Task(Of ContentStream)
      Return CreateContentStreamAsyncTask(streamFactory, entityType, entityId, True)
    End Function

    ''' <summary>The post or media item entityId without its content (GetObject).</summary>
    Private Function GetContentStreamAsync(entityType As WordPressEntities.enumEntityType, entityId As String) As Task(Of ContentStream)
      Return CreateContentStreamAsyncTask(entityType, entityId, False)
    End Function

  End Class

End Class
End Namespace
