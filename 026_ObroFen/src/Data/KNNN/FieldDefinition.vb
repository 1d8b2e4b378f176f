Imports PatConstants

Namespace Data.KNNN

    ''' <summary>
    ''' A field a lookup request selects: its SQL expression and the database type of its value.
    ''' </summary>
    Public Class FieldDefinition

        Public ReadOnly FieldExpression As String
        Public ReadOnly FieldDBType As enumDatabaseDataTypes

        Public Sub New(fieldExpression As String, Optional fieldDBType As enumDatabaseDataTypes = enumDatabaseDataTypes.pvarchar2)
            Me.FieldExpression = fieldExpression
            Me.FieldDBType = fieldDBType
        End Sub

    End Class

End Namespace
