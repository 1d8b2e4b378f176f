' Names the tables and columns that carry event-bus traffic. There is one result table with a
' VALUE column, and each message kind has a table name, a single column and an optional runAt key.
Namespace RuntimeTables
    Public Class EventBus
        Public Const csResultTableName = "RESULT"
        Public Const csResultColumnName = "VALUE"

        Public Class DispatchEvent
            Public Const csColumnName As String = "e"
            Public Const csTableName As String = "DispatchEvent"

            ''' <summary>
            ''' The brackets are required because Optional is a Visual Basic keyword.
            ''' </summary>
            Public Class [Optional]
                Public Const csRunAt As String = "runAt"
            End Class
        End Class

        Public Class DispatchServiceRequest
            Public Const csColumnName As String = "request"
            Public Const csTableName As String = "DispatchServiceRequest"

            Public Class [Optional]
                Public Const csRunAt As String = "runAt"
            End Class
        End Class

    End Class
End Namespace
