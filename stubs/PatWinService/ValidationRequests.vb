' Stand-in for PatWinService (the real server is not in the repo): answers the requests a model document's validation
' collects (ObroFen's ValidationContext) from the store: which referenced records there are, and what the lookups read.
Imports ObroFen.Common.Enums
Imports ObroFen.Data.KNNN

''' <summary>
''' The references (ObroFen's RequestCollector: records by context and key) and the lookups (its KNNN collector: fields of
''' records that its SQL reads) as the client streams them out, streamed back with their answers.
''' </summary>
Public Class ValidationRequests
  Inherits RequestCollectorFactory

  ''' <summary>The references, those marked found whose record the firm has (the answer is the data part only).</summary>
  Public Shared Function AnswerReferences(store As Store, firm As String, requests As Byte()) As Byte()
    Dim collector As New References()
    collector.StreamIn(requests)
    collector.Answer(store, firm)
    Return collector.StreamOut(enumContentType.data)
  End Function

  ''' <summary>The lookups with the rows their SQL reads from the firm's records.</summary>
  Public Shared Function AnswerLookups(store As Store, firm As String, requests As Byte()) As Byte()
    Dim collector = KNNNRequestCollectorFactory.CreateRequestCollector(firm, 0)
    collector.StreamIn(requests, True)
    For Each statement In collector.GetUnionExpressions()
      store.Read(firm, statement, AddressOf collector.Write)
    Next
    Return collector.StreamOut(enumContentType.metadata Or enumContentType.data)
  End Function

  Private Class References
    Inherits RequestCollector

    Public Sub New()
      MyBase.New(CStr(Nothing), CStr(Nothing))
    End Sub

    ''' <summary>A reference is a key under its context under the entry of the direct requests.</summary>
    Public Sub Answer(store As Store, firm As String)
      For i As Integer = 0 To _count - 1
        Dim contextEntry = _entries(i).ParentEntryIndex
        If contextEntry >= 0 AndAlso _entries(contextEntry).ParentEntryIndex = ciBaseTrieIndexFI AndAlso store.Exists(firm, _keys(contextEntry), _keys(i)) Then
          _values(i) = ciSuccess
        End If
      Next
    End Sub
  End Class

End Class
