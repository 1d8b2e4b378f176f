' Serializable model that extends ModelBase with the filled-out state of a form, found by FormId.
' It holds editors, status, comment, department and case ids, and one Question kept as the
' thumbnail.
Imports System.Collections.Generic

Namespace Florence.Models

    <Serializable>
    Public Class InventionReport
        Inherits ModelBase
        Public Property FormId As Integer
        Public Property FilledOutTitle As String
        Public Property FilledOutDate As String
        Public Property FilledOutBy As String
        Public Property FilledOutEditors As List(Of Editor)
        Public Property FilledOutStatus As String
        Public Property FilledOutStatusChangeDate As Date
        Public Property FilledOutComment As String
        Public Property FilledOutCommentBy As String
        ''' <summary>
        ''' Sub-result ids are kept in a single String, while case ids below use a List.
        ''' </summary>
        Public Property FilledOutSubResultIds As String
        Public Property FilledOutDepartmentId As String
        Public Property FilledOutCaseIds As List(Of String)
        Public Property FilledOutThumbnail As Question

    End Class
End Namespace
