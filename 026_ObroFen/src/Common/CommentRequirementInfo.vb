' Holds one comment requirement (caption, table, column, filters, firm) and converts it, or a
' per-firm grouping of them, to and from JSON with JavaScriptSerializer. On output a grouping is
' flattened into a single JSON array, and on input it is rebuilt from each item's Firm. Each
' conversion returns Nothing instead of throwing when serialization or deserialization fails.
Imports System.Web.Script.Serialization
Imports ObroFen.Collections.Generic

Namespace Common
Public Class CommentRequirementInfo

    Public Property Caption As String
    Public Property ColumnName As String
    Public Property Filters As CommentRequirementFilter()
    Public Property Firm As String
        Get
            Return _firm
        End Get
        Set
            ' Nothing and "" both become "*", so Firm is never empty and items read from JSON
            ' without a firm land under "*".
            _firm = If(String.IsNullOrEmpty(Value), "*", Value)
        End Set
    End Property
    Private _firm As String = "*"
    Public Property TableName As String

    Public Overrides Function ToString() As String
        Try
            Dim ser As New JavaScriptSerializer
            Return ser.Serialize(Me)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Shared Overloads Function ToString(commentRequirements As AllowNullDictionary(Of String, List(Of CommentRequirementInfo))) As String
        Try
            If commentRequirements Is Nothing Then
                Return Nothing
            End If
            Dim ser As New JavaScriptSerializer
            Dim list As New List(Of CommentRequirementInfo)
            ' Dictionary keys are not written, because each item's own Firm carries the grouping
            ' back.
            For Each crl As KeyValuePair(Of String, List(Of CommentRequirementInfo)) In commentRequirements
                list.AddRange(crl.Value)
            Next
            Return ser.Serialize(list.ToArray)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Widening lets a JSON string be assigned directly to a CommentRequirementInfo, and empty or
    ''' malformed text gives Nothing.
    ''' </summary>
    Public Shared Widening Operator CType(value As String) As CommentRequirementInfo
        If String.IsNullOrEmpty(value) Then
            Return Nothing
        End If

        Try
            Dim ser As New JavaScriptSerializer
            Return ser.Deserialize(Of CommentRequirementInfo)(value)
        Catch ex As Exception
            Return Nothing
        End Try
    End Operator

    Public Shared Function ToCommentRequirementInfos(value As String) As AllowNullDictionary(Of String, List(Of CommentRequirementInfo))
        If String.IsNullOrEmpty(value) Then
            Return Nothing
        End If

        Try
            Dim ser As New JavaScriptSerializer
            Dim crls() As CommentRequirementInfo = ser.Deserialize(Of CommentRequirementInfo())(value)
            ' The lambda supplies a new list for a firm not yet present, so the Add below needs no
            ' existence check. Example: firms "A", "*", "A" give key "A" with two items in input
            ' order and key "*" with one.
            Dim reqs As New AllowNullDictionary(Of String, List(Of CommentRequirementInfo))(Function(key As String) New List(Of CommentRequirementInfo))
            For idx = 0 To crls.Length - 1
                reqs(crls(idx).Firm).Add(crls(idx))
            Next
            Return reqs
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class

Public Class CommentRequirementFilter

    Public Property ColumnName As String
    Public Property TableName As String
    Public Property ValueExpression As String

End Class
End Namespace
