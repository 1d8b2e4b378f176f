' A Boolean model expression named "this" that stands for the row itself. Its default value is
' True, and every evaluation gives True whatever the row. It keeps its values in its own
' ThisExpressionStorage rather than the ExpressionStorage used by other typed expressions.
Imports ObroFen.Data.Storage.StorageManager

Namespace Data.Expressions

    Public Class ThisExpression
        Inherits Data.Generic.ModelExpression(Of Boolean)

        Public Sub New(ByVal container As ModelRowContainer, Optional ByVal addRef As Boolean = True)
            MyBase.New(container, "this", addRef)
        End Sub

        Public Overrides Function Copy(ByVal addRef As Boolean) As ModelExpression
            Dim expr As New ThisExpression(_table, addRef)
            Me.ExtendedProperties.CopyTo(expr.ExtendedProperties, False)
            Return expr
        End Function

        Protected Overrides Sub InitStorage()
            _columnStorage = New ObroFen.Data.Storage.StorageManager.ThisExpressionStorage()
        End Sub

        Protected Overrides ReadOnly Property DefaultCore As Object
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The row and storeResult are ignored, because the result never varies and nothing is
        ''' written to storage.
        ''' </summary>
        Protected Overrides Function Evaluate(ByVal row As ModelRow, ByVal storeResult As Boolean) As Boolean
            Return True
        End Function

    End Class

End Namespace
