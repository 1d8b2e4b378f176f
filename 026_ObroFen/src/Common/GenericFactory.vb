' Keeps one cached factory per data type and uses it to build typed columns, expressions and model
' properties from a Type value. Factory picks a closed generic subclass and creates it by
' reflection under a lock, so one instance serves each type. The converter overload of
' CreateColumn may hand off to the factory of the inner column's type, which then calls the
' protected generic overload to build a column typed on both sides. InvokeDefaultConstructor
' returns Nothing unless the type can be created with New.
Imports System.Data
Imports ObroFen.Data

Namespace Common

    Partial Public MustInherit Class GenericFactory

        ''' <summary>
        ''' Read and written inside the SyncLock in Factory, so concurrent first calls for one type
        ''' create a single factory.
        ''' </summary>
        Private Shared _factories As New Dictionary(Of Type, GenericFactory)

        Shared ReadOnly Property Factory(dataType As Type) As GenericFactory
            Get
                Dim result As GenericFactory = Nothing
                SyncLock _factories
                    If Not _factories.TryGetValue(dataType, result) Then
                        ' A value type or a public parameterless constructor selects GenericFactoryAsNew, else the
                        ' plain factory; either is closed over dataType through reflection and
                        ' stored, so later calls reuse it.
                        result = CType(If(dataType.GetConstructor({}) Is Nothing AndAlso Not dataType.IsValueType, GetType(GenericFactory(Of Object)), GetType(GenericFactoryAsNew(Of Object))).GetGenericTypeDefinition.MakeGenericType({dataType}).GetConstructor({}).Invoke({}), GenericFactory)
                        _factories(dataType) = result
                    End If

                    Return result
                End SyncLock
            End Get
        End Property

        ''' <summary>
        ''' TProperty is the column's value type; each method wraps it in the matching generic model
        ''' type.
        ''' </summary>
        Private Class GenericFactory(Of TProperty)
            Inherits GenericFactory

            Overrides Function CreateColumn(column As DataColumn, Optional defaultValue As Object = Nothing, Optional isPKey As Boolean = False) As ModelColumn
                Return New Data.Generic.ModelColumn(Of TProperty)(column.ColumnName, column.Caption, CType(defaultValue, TProperty), Nothing) With {.IsPKey = isPKey}
            End Function

            Overrides Function CreateColumn(column As Data.DataSource.JSONProvider.Column, Optional defaultValue As Object = Nothing, Optional isPKey As Boolean = False) As ModelColumn
                Return New Data.Generic.ModelColumn(Of TProperty)(column.ColumnName, column.Caption, CType(defaultValue, TProperty), Nothing) With {.IsPKey = isPKey}
            End Function

            Overrides Function CreateColumn(columnName As String, displayName As String, Optional defaultValue As Object = Nothing, Optional isPKey As Boolean = False) As ModelColumn
                Return New Data.Generic.ModelColumn(Of TProperty)(columnName, displayName, CType(defaultValue, TProperty), Nothing) With {.IsPKey = isPKey}
            End Function

            Overrides Function CreateColumn(columnName As String, innerColumn As ModelColumn, converter As Interfaces.IValueConverter, defaultValue As Object) As ModelColumn
                ' A default of another type is converted with CTypeDynamic; if that throws, the
                ' column gets no default instead of failing.
                If defaultValue IsNot Nothing AndAlso Not TypeOf (defaultValue) Is TProperty Then
                    Try
                        defaultValue = CTypeDynamic(Of TProperty)(defaultValue)
                    Catch ex As Exception
                        defaultValue = Nothing
                    End Try
                End If

                ' Looks for an IValueConverter(Of In, Out) on the converter whose In is the inner
                ' column's property type and whose Out is TProperty. For example, with TProperty
                ' String, an Integer inner column and a converter from Integer to String, the call
                ' goes to the Integer factory's CreateColumn(Of String) and yields ModelColumn(Of
                ' String, Integer).
                If converter IsNot Nothing Then
                    Dim genericTypeDefinition = GetType(Interfaces.IValueConverter(Of Object, Object)).GetGenericTypeDefinition
                    For Each iType As Type In converter.GetType.GetInterfaces()
                        If iType.IsGenericType AndAlso iType.GetGenericTypeDefinition Is genericTypeDefinition Then
                            Dim args = iType.GetGenericArguments
                            If args(0) Is innerColumn.PropertyType AndAlso args(1) Is GetType(TProperty) Then
                                Return Factory(args(0)).CreateColumn(Of TProperty)(columnName, innerColumn, converter, defaultValue)
                            End If
                        End If
                    Next
                End If

                ' Without a matching converter, only an inner column of the same type can be
                ' wrapped, and the converter argument is dropped; any other combination returns
                ' Nothing.
                If TypeOf innerColumn Is Data.Generic.ModelColumn(Of TProperty) Then
                    Return New Data.Generic.ModelColumn(Of TProperty, TProperty)(columnName, innerColumn, Nothing, CType(defaultValue, TProperty))
                End If
                Return Nothing
            End Function
            ''' <summary>
            ''' Called on the inner type's factory, so TProperty here is the inner type and TOuter
            ''' is the outer one.
            ''' </summary>
            Protected Overrides Function CreateColumn(Of TOuter)(columnName As String, innerColumn As ModelColumn, converter As Interfaces.IValueConverter, defaultValue As Object) As ModelColumn
                Return New Data.Generic.ModelColumn(Of TOuter, TProperty)(columnName, innerColumn, converter, CType(defaultValue, TOuter))
            End Function

            Overrides Function CreateExistsExpression(innerColumn As ModelColumn, foreignKeyExpression As ModelExpression, addRef As Boolean) As ModelExpression
                Return New Data.Expressions.Generic.ExistsExpression(Of TProperty)(innerColumn, foreignKeyExpression, addRef)
            End Function

            Overrides Function CreateForeignKeyExpression(column As ModelColumn, addRef As Boolean) As ModelExpression
                Return New Data.Expressions.Generic.ForeignKeyExpression(Of TProperty)(column, addRef)
            End Function

            Overrides Function CreateModelProperty() As ModelProperty
                Return New Generic.ModelProperty(Of TProperty)
            End Function

            Overrides Function CreateModelPropertyProxy(innerProperty As ModelProperty) As ModelProperty
                Return New Proxy.ModelProperty(Of TProperty)(innerProperty)
            End Function

            Overrides Function CreateParentColumnExpression(table As ModelTable, parentColumn As ModelColumn, addRef As Boolean) As ModelExpression
                Return Data.Expressions.Generic.ParentColumnExpression(Of TProperty).CreateExpression(table, parentColumn, addRef)
            End Function

            Overrides Function GetParentColumnExpressionName(parentColumn As ModelColumn) As String
                Return Data.Expressions.Generic.ParentColumnExpression(Of TProperty).CreateName(parentColumn)
            End Function

            ''' <summary>
            ''' The plain factory is chosen for reference types without a public parameterless
            ''' constructor, so it has no instance to make.
            ''' </summary>
            Overrides Function InvokeDefaultConstructor() As Object
                Return Nothing
            End Function

        End Class

        ''' <summary>
        ''' Selected for value types and for types with a public parameterless constructor; the New
        ''' constraint lets it call Activator.CreateInstance.
        ''' </summary>
        Private Class GenericFactoryAsNew(Of TProperty As {New})
            Inherits GenericFactory(Of TProperty)

            ''' <summary>
            ''' For a value type this returns its boxed default value.
            ''' </summary>
            Overrides Function InvokeDefaultConstructor() As Object
                Return Activator.CreateInstance(Of TProperty)
            End Function

        End Class

        Public MustOverride Function InvokeDefaultConstructor() As Object

    End Class

End Namespace
