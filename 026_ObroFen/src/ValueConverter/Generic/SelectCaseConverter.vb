Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Interfaces.Generic

Namespace ValueConverter.Generic
  ''' <summary>
  ''' Converts a Case value into a selected column.
  ''' </summary>
  ''' <typeparam name="TCase">Specifies the Case type.</typeparam>
  ''' <typeparam name="TValue">Specifies the return type.</typeparam>
  Public Class SelectCaseConverter(Of TCase, TValue)
    Implements ObroFen.Interfaces.IValueConverter(Of TCase, TValue)
    Implements IEffectiveColumnProvider(Of TCase)
    Private _cases As AllowNullDictionary(Of TCase, ObroFen.Data.ModelColumn) = New AllowNullDictionary(Of TCase, ObroFen.Data.ModelColumn)
    Private _caseElseColumn As ObroFen.Data.ModelColumn
    Private _ServiceProviderRequired As Boolean
    Private _columns As ObroFen.Data.ModelColumn()

    ''' <summary>
    ''' Creates a SelectCaseConverter instance and specifies the value selected column by a specified case.
    ''' </summary>
    ''' <param name="caseElseColumn">Specifies the default column.</param>
    ''' <param name="cases">Specifies a Key/Value pair with AliasColumns as Values and the value to compare as Key.</param>
    Public Sub New(caseElseColumn As ModelColumn, ParamArray cases As KeyValuePair(Of ModelColumn, TCase)())
      ' Always True: both Convert and ConvertBack return default results without a provider.
      Me._ServiceProviderRequired = True
      ' Only the Root of each column is stored. A Nothing default column stays Nothing.
      Me._caseElseColumn = caseElseColumn?.Root
      If cases IsNot Nothing Then
        For Each [case] In cases
          Me._cases([case].Value) = [case].Key.Root
        Next
      End If
      ' The HashSet lists a column shared by several cases only once in GetColumns.
      Dim columnSet As HashSet(Of ModelColumn) = New HashSet(Of ModelColumn)
      For index = 0 To Me._cases.Count - 1
        columnSet.Add(Me._cases.GetValueAt(index))
      Next
      If Me._caseElseColumn IsNot Nothing Then columnSet.Add(Me._caseElseColumn)
      ' Built once here; the case map is filled only in this constructor.
      Me._columns = columnSet.ToArray
    End Sub

    ''' <summary>
    ''' Gets the ModelColumn associated with the specified value.
    ''' </summary>
    ''' <param name="value">Specifies the value whose column to get.</param>
    ''' <returns>The ModelColumn associated with the given value or the default column.</returns>
    Public Overridable Function GetEffectiveColumn(ByVal value As TCase) As ModelColumn Implements IEffectiveColumnProvider(Of TCase).GetEffectiveColumn
      Dim column As ModelColumn = Nothing
      ' A value with no case falls back to the default column, which may be Nothing.
      If Not Me._cases.TryGetValue(value, column) Then Return Me._caseElseColumn
      Return column
    End Function

    ''' <summary>
    ''' Converts a Case value into the selected column contents.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a service provider for the current convert operation.</param>
    ''' <param name="value">Specifies the value to convert.</param>
    Public Overridable Function Convert(serviceProvider As System.IServiceProvider, value As TCase) As TValue Implements ObroFen.Interfaces.IValueConverter(Of TCase, TValue).Convert
      If serviceProvider IsNot Nothing Then
        '** Fetch source-row to the latest model version.
        Dim row As Data.ModelRow = DirectCast(serviceProvider.GetService(GetType(ModelRow)), Data.ModelRow)
        Dim col As ModelColumn = GetEffectiveColumn(value)
        If (row IsNot Nothing) AndAlso (col IsNot Nothing) Then
          ' A column from another container is read from the related row that GetRow returns. If
          ' there is no related row, the result is the default.
          If row.Container IsNot col.Container Then
            row = CType(row.GetRow(col), ModelRow)
          End If
          If row Is Nothing Then
            Return Nothing
          End If
          ' Typed columns and expressions are read through the typed getters. Anything else goes
          ' through the row indexer and a conversion to TValue.
          If TypeOf col Is ObroFen.Data.Generic.ModelColumn(Of TValue) Then
            Return row.Get(DirectCast(col, ObroFen.Data.Generic.ModelColumn(Of TValue)))
          ElseIf TypeOf col Is ObroFen.Data.Generic.ModelExpression(Of TValue) Then
            Return row.Get(DirectCast(col, ObroFen.Data.Generic.ModelExpression(Of TValue)))
          Else
            Try
              ' A failed conversion is ignored and falls through to the default result.
              Return CType(row(col), TValue)
            Catch
            End Try
          End If
        End If
      End If 'serviceProvider IsNot Nothing
      ' Nothing for reference types and zero for value types.
      Return Nothing
    End Function

    ''' <summary>
    ''' Converts back a selected column contents into the case value.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a service provider for the current convert operation.</param>
    ''' <param name="value">Specifies the column contents to convert back.</param>
    ''' <param name="currentValue">Not used.</param>
    ''' <remarks>This method only does support the default ModelColumnns and not a ModelColumnAlias.</remarks>
    Public Overridable Function ConvertBack(serviceProvider As System.IServiceProvider, value As TValue, currentValue As TCase) As TCase Implements ObroFen.Interfaces.IValueConverter(Of TCase, TValue).ConvertBack
      If serviceProvider IsNot Nothing Then
        Dim row = DirectCast(serviceProvider.GetService(GetType(ModelRow)), ModelRow)
        ' The column is chosen from currentValue, not from value, and currentValue is returned
        ' unchanged, so a write-back never changes the case value.
        Dim column = GetEffectiveColumn(currentValue)
        If (row IsNot Nothing) AndAlso (column IsNot Nothing) Then
          If row.Container IsNot column.Container Then
            row = CType(row.GetRow(column), ModelRow)
          End If
          If row IsNot Nothing Then
            ' Only a typed ModelColumn uses the typed setter. Everything else goes through the row
            ' indexer and any exception is ignored.
            If TypeOf column Is ObroFen.Data.Generic.ModelColumn(Of TValue) Then
              row.Set(DirectCast(column, ObroFen.Data.Generic.ModelColumn(Of TValue)), value)
            Else
              Try
                row(column) = value
              Catch
              End Try
            End If
          End If
        End If
      End If 'serviceProvider IsNot Nothing
      Return currentValue
    End Function

    ''' <summary>
    ''' Get the Columns that are used directly or indirectly by this converter used by the specified source.
    ''' </summary>
    ''' <returns>IEnumerable(Of ModelColumn) that contains all ModelColumns used directly or indirectly by this converter used by the source.</returns>
    Public Function GetColumns() As System.Collections.Generic.IEnumerable(Of ObroFen.Data.ModelColumn) Implements ObroFen.Interfaces.Generic.IEffectiveColumnProvider(Of TCase).GetColumns
      ' Drops Nothing entries, which a case column whose Root is Nothing would add.
      Return From c In Me._columns Where c IsNot Nothing
    End Function

    ''' <summary>
    ''' Gets Boolean value that indicates whether a Service Provider is required or not. If False than it is possible to defined static resources.
    ''' </summary>
    Public ReadOnly Property ServiceProviderRequired As Boolean Implements ObroFen.Interfaces.IValueConverter(Of TCase, TValue).ServiceProviderRequired
      Get
        Return Me._ServiceProviderRequired
      End Get
    End Property
  End Class
End Namespace

Namespace ValueConverter.Generic
  ''' <summary>
  ''' A SelectCaseConverter whose selected columns may be of different types: the value comes as Object.
  ''' </summary>
  Public Class SelectCaseConverter(Of TCase)
    Inherits SelectCaseConverter(Of TCase, Object)

    Public Sub New(caseElseColumn As ModelColumn, ParamArray cases As KeyValuePair(Of ModelColumn, TCase)())
      MyBase.New(caseElseColumn, cases)
    End Sub
  End Class
End Namespace
