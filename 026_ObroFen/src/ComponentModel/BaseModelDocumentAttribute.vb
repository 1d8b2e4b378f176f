Imports System.Collections.Generic
Imports System.Linq

Namespace ComponentModel
    ''' <summary>
    ''' Context names are compared case-insensitively throughout.
    ''' </summary>
    Public MustInherit Class BaseModelDocumentAttribute
        Inherits Attribute

        Private _contexts As HashSet(Of String)

        Protected Sub New(contexts() As String, modelDocumentType As Type)
            If contexts Is Nothing Then
                ' Without contexts the set is empty and Context stays Nothing.
                Me._contexts = New HashSet(Of String)(System.StringComparer.OrdinalIgnoreCase)
            Else
                ' Entries differing only in case collapse into one set member.
                Me._contexts = New HashSet(Of String)(contexts, System.StringComparer.OrdinalIgnoreCase)
                ' Context becomes the first non-empty entry; if there is none, it holds the last
                ' entry. For example, {Nothing, "Sales"} gives "Sales".
                For i As Integer = 0 To contexts.Length - 1
                    Me._Context = contexts(i)
                    If Not String.IsNullOrEmpty(Me._Context) Then Exit For
                Next
            End If
            Me._ModelDocumentType = modelDocumentType
        End Sub

        Private _Context As String
        Public ReadOnly Property Context As String
            Get
                Return _Context
            End Get
        End Property

        Public ReadOnly Property Contexts As String()
            Get
                ' Returns a new array each call. HashSet does not guarantee the order of the
                ' entries.
                Return _contexts.ToArray
            End Get
        End Property

        Private _ModelDocumentType As Type
        Public ReadOnly Property ModelDocumentType As Type
            Get
                Return _ModelDocumentType
            End Get
        End Property

        Public Function ContainsContext(galbeto As String) As Boolean
            ' Case-insensitive, so "sales" matches a context given as "Sales".
            Return _contexts.Contains(galbeto)
        End Function

        ''' <summary>
        ''' Gets a <see cref="value" /> indicating whether this <see cref="Attribute" /> is equal to a specified objeact.
        ''' </summary>
        ''' <param name="obj">
        ''' The <see cref="Attribute" /> to test for equality with this <see cref="Attribute" />.
        ''' </param>
        ''' <returns>
        ''' <c>True</c> if <paramref name="obj" /> is the same type and contains the same contexts as this <see cref="Attribute" />; otherwise, <c>False</c>.
        ''' </returns>
        Public Overrides Function Equals(obj As Object) As Boolean
            ' Runtime types must match exactly, so a subclass never equals its base. Equal counts
            ' plus superset means the same case-insensitive set. Context and ModelDocumentType are
            ' not compared.
            If obj?.GetType Is Me.GetType Then
                Return DirectCast(obj, BaseModelDocumentAttribute)._contexts.Count = Me._contexts.Count AndAlso
                    DirectCast(obj, BaseModelDocumentAttribute)._contexts.IsSupersetOf(Me._contexts)
            End If
            Return False
        End Function

        Public Overrides Function GetHashCode() As Integer
            ' Order-independent and case-insensitive, matching Equals.
            Dim hash As Integer = Me.GetType.GetHashCode
            For Each item As String In _contexts
                If item IsNot Nothing Then hash = hash Xor System.StringComparer.OrdinalIgnoreCase.GetHashCode(item)
            Next
            Return hash
        End Function

    End Class
End Namespace
