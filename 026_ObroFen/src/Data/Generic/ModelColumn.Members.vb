Namespace Data.Generic

    Partial Public Class ModelColumn(Of TProperty)

        ''' <summary>
        ''' A column whose default is the default of TProperty, without filters.
        ''' </summary>
        Public Sub New(ByVal name As String)
            Me.New(name, CType(Nothing, TProperty))
        End Sub

    End Class

    Partial Public Class ModelColumn(Of TOuterProperty, TInnerProperty)

        ''' <summary>
        ''' A column showing innerColumn unconverted, without a default value or filters.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal innerColumn As Data.ModelColumn)
            Me.New(name, innerColumn, Nothing, CType(Nothing, TOuterProperty))
        End Sub

    End Class

End Namespace
