Namespace Data

    Partial Public Class ModelColumn
        ' Names of the row identifier, parent row identifier and row index columns of generated child tables.
        Public Const RowIdentifierColumnName As String = PatConstants.GCH_RowIdentifier
        Public Const ParentRowIdentifierColumnName As String = PatConstants.GCH_ParentRowIdentifier
        Public Const RowIndexColumnName As String = PatConstants.GCH_RowIndex
        Public Const PropNameRowIdentifier As String = RowIdentifierColumnName
        Public Const PropNameParentRowIdentifier As String = ParentRowIdentifierColumnName
        Public Const PropNameRowIdx As String = RowIndexColumnName
    End Class

End Namespace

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

        ''' <summary>
        ''' A column showing innerColumn through converter (Nothing: unconverted), without filters.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal innerColumn As Data.ModelColumn, Optional ByVal converter As Interfaces.IValueConverter(Of TInnerProperty, TOuterProperty) = Nothing, Optional ByVal defaultValue As TOuterProperty = Nothing)
            Me.New(name, innerColumn, converter, defaultValue, New ModelColumnFilter() {})
        End Sub

    End Class

End Namespace
