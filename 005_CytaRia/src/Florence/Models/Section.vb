' Serializable group of questions, made of a title and its own question list.
Imports System
Imports System.Collections.Generic

Namespace Florence.Models
    <Serializable>
    Public Class Section
        Public Property Title As String
        Public Property Questions As List(Of Question)
    End Class
End Namespace
