' Builds and splits context strings made of "P6", a dot and a table name: Create("ADRS") gives
' "P6.ADRS", and GetTableName drops the first three characters to get "ADRS" back.
Namespace P6

    Public Class Context

#Region " Constants "

        Public Const ContextPrefix As String = "P6"

#End Region

#Region " Methods "

        Public Shared Function Create(ByVal tableName As String) As String
            Return String.Concat(ContextPrefix, ".", tableName)
        End Function

        Public Shared Function GetTableName(ByVal context As String) As String
            '
            Dim len As Integer = ContextPrefix.Length + 1
            ' Blank input or input shorter than three characters, such as "P6", returns
            ' String.Empty; "P6." also yields an empty string.
            If String.IsNullOrWhiteSpace(context) OrElse context.Length < len Then
                Return String.Empty
            End If
            '
            Return context.Substring(len)
        End Function

#End Region

    End Class

End Namespace
