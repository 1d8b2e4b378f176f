' A generic base for typed model expressions. Results go into an ExpressionStorage, and untyped
' evaluation requests are passed through EvaluateAsObjectCore to the typed Evaluate. Emptiness,
' the default value and Encapsulate follow the same patterns as typed columns, so an expression
' can be wrapped and converted like any other column.
Imports Lib04.Common

Namespace Data.Generic

    Public MustInherit Class ModelExpression(Of TProperty)
        Inherits Data.ModelExpression
        Implements Interfaces.Generic.IModelExpression(Of TProperty)

        Protected Sub New(ByVal table As ModelTable, ByVal name As String, ByVal addRef As Boolean)
            MyBase.New(table, name, addRef)
        End Sub


        ''' <summary>
        ''' The storage starts with size 0, so values exist only once storage has been resized for
        ''' rows.
        ''' </summary>
        Protected Overrides Sub InitStorage()
            _columnStorage = New Storage.StorageManager.ExpressionStorage(Of TProperty)(0)
        End Sub

#Region "Helpers"
#Region "DefaultComparer"
        Private Shared _comparer As Func(Of TProperty, TProperty, Boolean) = ObroFen.Common.CommonFunctions.GetDefaultComparer(Of TProperty)()
        Public Shared ReadOnly Property DefaultComparer As Func(Of TProperty, TProperty, Boolean)
            Get
                Return _comparer
            End Get
        End Property
#End Region
#Region "EmptyValue"
        Public Shared ReadOnly EmptyValue As TProperty = Nothing
        ''' <summary>
        ''' An element of a freshly created one-element array holds the default of TProperty.
        ''' DefaultCore reads this field, while IsEmpty compares against EmptyValue.
        ''' </summary>
        Friend Shared ReadOnly _emptyValue As TProperty = CType(Array.CreateInstance(GetType(TProperty), 1).GetValue(0), TProperty)
#End Region

        ''' <summary>
        ''' Any failed cast or read counts as empty, as it does for typed columns.
        ''' </summary>
        Friend Overrides Function IsEmpty(ByVal storageIndex As Integer) As Boolean
            Try
                Return _comparer(EmptyValue, DirectCast(_columnStorage, Storage.StorageManager.ExpressionStorage(Of TProperty)).GetValue(storageIndex))
            Catch
                Return True
            End Try
        End Function
#End Region

        Protected Overrides ReadOnly Property DefaultCore As Object
            Get
                Return _emptyValue
            End Get
        End Property

        Public Overrides Function Encapsulate() As Data.ModelColumn
            Return New ModelColumn(Of TProperty, TProperty)(Name, DisplayName, Me, Nothing, Nothing, {})
        End Function

        Public Overrides Function Encapsulate(Of TOuterProperty)(ByVal name As String, ByVal converter As Interfaces.IValueConverter, ByVal defaultValue As TOuterProperty) As Data.ModelColumn
            Return Encapsulate(Of TOuterProperty)(name, name, converter, defaultValue)
        End Function

        Public Overrides Function Encapsulate(Of TOuterProperty)(ByVal name As String, ByVal displayName As String, ByVal converter As Interfaces.IValueConverter, ByVal defaultValue As TOuterProperty) As Data.ModelColumn
            ' A converter that does not match IValueConverter(Of TProperty, TOuterProperty)
            ' becomes Nothing, and the wrapper then passes values unconverted.
            Return New ModelColumn(Of TOuterProperty, TProperty)(name, displayName, Me, TryCast(converter, Interfaces.IValueConverter(Of TProperty, TOuterProperty)), defaultValue, {})
        End Function


        ''' <summary>
        ''' This instance Equals uses CommonFunctions.Equals, not _comparer, so it is separate from
        ''' the test IsEmpty uses.
        ''' </summary>
        Public Overridable Overloads Function Equals(ByVal x As TProperty, ByVal y As TProperty) As Boolean
            Return CommonFunctions.CommonFunctions.Equals(x, y)
        End Function

        Protected Overrides Function EvaluateAsObjectCore(ByVal row As ModelRow, ByVal storeResult As Boolean) As Object
            Return Evaluate(row, storeResult)
        End Function

        ''' <summary>
        ''' CTypeDynamic converts at run time, and the value is set on the based-on row. Any failure
        ''' in the conversion or the set is swallowed, so callers see no error.
        ''' </summary>
        Public Overrides Sub InitRow(ByVal row As ModelRowBase, ByVal value As Object)
            Try
                row.BasedOn().Set(Of TProperty)(Me, CTypeDynamic(Of TProperty)(value))
            Catch
            End Try
        End Sub

        Public Overrides ReadOnly Property PropertyType As System.Type
            Get
                Return GetType(TProperty)
            End Get
        End Property

        Public NotOverridable Overrides Function ToPropertyDescriptor() As System.ComponentModel.PropertyDescriptor
            Return New Data.ModelColumn.PropertyDescriptor(Of TProperty)(Me)
        End Function
    End Class

End Namespace
