' Builds the view side of LFldParameter: a ModelView whose columns mirror the eight table columns
' under LFldParameter_-prefixed names. CreateColumns pulls the LFldParameterTable out of _tables
' and pairs each new view column with the matching table column, keeping it in a protected field.
' Those fields are exposed through read-only properties that LFldParameterRowView uses for every
' get and set. NewRow wraps each inner table row in a row view, so the view's rows and RowType
' both refer to LFldParameterRowView.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.LIST
  '==================================================================
  Partial Public Class LFldParameterView
  '==================================================================
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each field stays Nothing until CreateColumns runs, and the matching row-view property fails
    ''' if it is used before then.
    ''' </summary>
    Protected _LFldParameter_DefaultValueColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_FIContextColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_FIInfoCondParamColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_FIQModeColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_HelpTextColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_IdentifierColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_UseComboColumn As ModelColumn(Of Boolean, Boolean)
    Protected _LFldParameter_ValueColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Used by LFldParameterTable.CreateView to show the whole table.
    ''' </summary>
    Public Sub New(mt As LFldParameterTable)
      MyBase.New("LFldParameter", mt)
    End Sub

    ''' <summary>
    ''' The parent-row constructors create the view as a child through a ModelRelation; parents can
    ''' be a LIST row or row view, or an LFldParameter row or row view.
    ''' </summary>
    Public Sub New(parentRow As LISTView.LISTRowView, relation As ModelRelation)
      MyBase.New("LFldParameter", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LISTView.LISTTable.LISTRow, relation As ModelRelation)
      MyBase.New("LFldParameter", parentRow, relation)
    End Sub

    ''' <summary>
    ''' LFldParameter itself is also accepted as the parent type, for relations within the same
    ''' table.
    ''' </summary>
    Public Sub New(parentRow As LFldParameterRowView, relation As ModelRelation)
      MyBase.New("LFldParameter", parentRow, relation)
    End Sub

    Public Sub New(parentRow As LFldParameterTable.LFldParameterRow, relation As ModelRelation)
      MyBase.New("LFldParameter", parentRow, relation)
    End Sub

    ''' <summary>
    ''' DirectCast throws InvalidCastException if the "LFldParameter" entry is not an
    ''' LFldParameterTable; the view columns are added in alphabetical order, which differs from the
    ''' table's column order.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim t As LFldParameterTable = DirectCast(_tables("LFldParameter"), LFldParameterTable)
      ' Each view column gets its prefixed name, the table column it mirrors, and Nothing as third
      ' argument.
      _LFldParameter_DefaultValueColumn = New ModelColumn(Of String, String)("LFldParameter_DefaultValue", t.DefaultValueColumn, Nothing)
      Columns.Add(_LFldParameter_DefaultValueColumn)
      _LFldParameter_FIContextColumn = New ModelColumn(Of String, String)("LFldParameter_FIContext", t.FIContextColumn, Nothing)
      Columns.Add(_LFldParameter_FIContextColumn)
      _LFldParameter_FIInfoCondParamColumn = New ModelColumn(Of String, String)("LFldParameter_FIInfoCondParam", t.FIInfoCondParamColumn, Nothing)
      Columns.Add(_LFldParameter_FIInfoCondParamColumn)
      _LFldParameter_FIQModeColumn = New ModelColumn(Of String, String)("LFldParameter_FIQMode", t.FIQModeColumn, Nothing)
      Columns.Add(_LFldParameter_FIQModeColumn)
      _LFldParameter_HelpTextColumn = New ModelColumn(Of String, String)("LFldParameter_HelpText", t.HelpTextColumn, Nothing)
      Columns.Add(_LFldParameter_HelpTextColumn)
      _LFldParameter_IdentifierColumn = New ModelColumn(Of String, String)("LFldParameter_Identifier", t.IdentifierColumn, Nothing)
      Columns.Add(_LFldParameter_IdentifierColumn)
      ' Only this column gets a fourth argument, False, which matches the extra False used for
      ' UseComboColumn in the table.
      _LFldParameter_UseComboColumn = New ModelColumn(Of Boolean, Boolean)("LFldParameter_UseCombo", t.UseComboColumn, Nothing, CType(False, Boolean))
      Columns.Add(_LFldParameter_UseComboColumn)
      _LFldParameter_ValueColumn = New ModelColumn(Of String, String)("LFldParameter_Value", t.ValueColumn, Nothing)
      Columns.Add(_LFldParameter_ValueColumn)
    End Sub

    ''' <summary>
    ''' These getters are what LFldParameterRowView casts its _container to reach, so renaming one
    ''' breaks the matching row-view property.
    ''' </summary>
    Public ReadOnly Property LFldParameter_DefaultValueColumn As ModelColumn(Of String, String)
      Get
        Return _LFldParameter_DefaultValueColumn
      End Get
    End Property
    Public ReadOnly Property LFldParameter_FIContextColumn As ModelColumn(Of String, String)
      Get
        Return _LFldParameter_FIContextColumn
      End Get
    End Property
    Public ReadOnly Property LFldParameter_FIInfoCondParamColumn As ModelColumn(Of String, String)
      Get
        Return _LFldParameter_FIInfoCondParamColumn
      End Get
    End Property
    Public ReadOnly Property LFldParameter_FIQModeColumn As ModelColumn(Of String, String)
      Get
        Return _LFldParameter_FIQModeColumn
      End Get
    End Property
    Public ReadOnly Property LFldParameter_HelpTextColumn As ModelColumn(Of String, String)
      Get
        Return _LFldParameter_HelpTextColumn
      End Get
    End Property
    Public ReadOnly Property LFldParameter_IdentifierColumn As ModelColumn(Of String, String)
      Get
        Return _LFldParameter_IdentifierColumn
      End Get
    End Property
    Public ReadOnly Property LFldParameter_UseComboColumn As ModelColumn(Of Boolean, Boolean)
      Get
        Return _LFldParameter_UseComboColumn
      End Get
    End Property
    Public ReadOnly Property LFldParameter_ValueColumn As ModelColumn(Of String, String)
      Get
        Return _LFldParameter_ValueColumn
      End Get
    End Property

    ''' <summary>
    ''' The inner row must be an LFldParameterRow, otherwise DirectCast throws InvalidCastException;
    ''' the new row view keeps this view as its container.
    ''' </summary>
    Protected Overloads Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New LFldParameterRowView(Me, DirectCast(innerRow, LFldParameterTable.LFldParameterRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(LFldParameterRowView)
      End Get
    End Property
  End Class
End Namespace
