' Orders assignments by the rank of their context in Contexts.GetAllContexts, then by value.
' Nothing, empty contexts and empty values are placed after filled ones.
Imports System.Collections.Generic
Imports System.Diagnostics.CodeAnalysis
Imports System.Linq

Namespace P6.DOVE.Assignments
  Public Class AssignmentComparer
    Implements IComparer(Of Assignment)

    Public Shared ReadOnly [Default] As IComparer(Of Assignment) = New AssignmentComparer

    Protected CompareCollection As IDictionary(Of String, Integer)

    Public Sub New()
      ' Each context gets its position as its rank, so the first one listed gets 0 and sorts
      ' first. A repeated context would make Dictionary.Add throw.
      CompareCollection = New Dictionary(Of String, Integer)
      For Each context In Contexts.GetAllContexts
        Me.CompareCollection.Add(context, Me.CompareCollection.Count)
      Next
    End Sub

    Public Function Compare(ByVal x As Assignment,
                            ByVal y As Assignment) As Integer Implements IComparer(Of Assignment).Compare
      If x Is Nothing AndAlso y Is Nothing Then Return 0
      If x IsNot Nothing AndAlso y Is Nothing Then Return -1
      If x Is Nothing AndAlso y IsNot Nothing Then Return 1
      If String.IsNullOrEmpty(x.Context) AndAlso String.IsNullOrEmpty(y.Context) Then Return 0
      If Not String.IsNullOrEmpty(x.Context) AndAlso String.IsNullOrEmpty(y.Context) Then Return -1
      If String.IsNullOrEmpty(x.Context) AndAlso Not String.IsNullOrEmpty(y.Context) Then Return 1
      ' The dictionary uses the default case-sensitive comparer, so a context not in the ranking,
      ' even one differing only in case, throws KeyNotFoundException.
      Dim contextResult = Me.CompareCollection(x.Context).CompareTo(Me.CompareCollection(y.Context))
      If contextResult <> 0 Then Return contextResult
      If String.IsNullOrEmpty(x.Id) AndAlso String.IsNullOrEmpty(y.Id) Then Return 0
      If Not String.IsNullOrEmpty(x.Id) AndAlso String.IsNullOrEmpty(y.Id) Then Return -1
      If String.IsNullOrEmpty(x.Id) AndAlso Not String.IsNullOrEmpty(y.Id) Then Return 1
      ' Equal contexts fall back to String.CompareTo, which is culture-sensitive.
      Return x.Id.CompareTo(y.Id)
    End Function

  End Class

End Namespace
