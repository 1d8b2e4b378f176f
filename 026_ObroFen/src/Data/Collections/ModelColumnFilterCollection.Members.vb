Imports ObroFen.Collections.Generic

Namespace Data.Collections
    Partial Public Class ModelColumnFilterCollection

        ''' <summary>
        ''' The column whose filters these are.
        ''' </summary>
        Private ReadOnly _column As ModelColumn
        ''' <summary>
        ''' The filters by the table they filter (Nothing until the first Add); sealed by Seal.
        ''' </summary>
        Private _filters As OneToManyDictionary(Of ModelTable, ModelColumnFilter)
        ''' <summary>
        ''' The combined filter expression on the root table, made by Seal.
        ''' </summary>
        Private _expression As Data.Generic.ModelExpression(Of Boolean)
        Private _rowFilterExpressions As Dictionary(Of ModelTable, Data.Expressions.RowFilterExpression)

    End Class
End Namespace
