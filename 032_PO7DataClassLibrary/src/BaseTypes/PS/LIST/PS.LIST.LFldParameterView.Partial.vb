' Defines the in-memory table behind LFldParameter rows, its typed row class and the bindable
' row-view properties. The table holds eight columns, with Identifier flagged as the key, and also
' registers an unnamed-by-field integer ¤RowIndex column. Each constructor must first create the
' column objects, then register them with AddColumns, and only then call InitClass. NewRow builds
' a typed row and stamps the initial key on it, while CreateView wraps the whole table in an
' LFldParameterView. Row and row-view properties hold no data themselves: they resolve their
' column through the owning container on every access.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.ComponentModel.Server
Imports PatConstants
Imports ObroFen.Common.StringHlp

Namespace BaseTypes.PS.LIST

'Modeltable für Hilfstabelle LFldParameter
'==================================================================
  Partial Public Class LFldParameterView '(XML-Server)
'==================================================================
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Row properties find their columns through the owning table's public fields, so these fields
    ''' are the single source of column identity for every LFldParameterRow.
    ''' </summary>
    Public Class LFldParameterTable '(XML-Server)
      Inherits ObroFen.Data.Specialized.ModelTable ' Protected, damit generell nur "Provider".New gemacht wird

      ''' <summary>
      ''' Set only in the constructors; being ReadOnly, these references stay fixed for the table's
      ''' lifetime and are what row accessors pass to Get and Set.
      ''' </summary>
      Public ReadOnly IdentifierColumn As ModelColumn(Of String)
      Public ReadOnly HelpTextColumn As ModelColumn(Of String)
      Public ReadOnly DefaultValueColumn As ModelColumn(Of String)
      Public ReadOnly FIContextColumn As ModelColumn(Of String)
      Public ReadOnly FIQModeColumn As ModelColumn(Of String)
      Public ReadOnly FIInfoCondParamColumn As ModelColumn(Of String)
      Public ReadOnly ValueColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Unlike the string columns, this one is built with an extra False argument, and the view's
      ''' mirrored column in CreateColumns passes False too, so a change here should be matched
      ''' there.
      ''' </summary>
      Public ReadOnly UseComboColumn As ModelColumn(Of Boolean)

      ''' <summary>
      ''' Creates a table with no document, and Clone relies on this constructor to produce its
      ''' fresh instance.
      ''' </summary>
      Protected Sub New()
        MyBase.New("LFldParameter")
        ' The column objects must exist before AddColumns runs, otherwise Nothing would be
        ' registered; both constructors repeat this block, so a new column has to be added in both
        ' as well as in AddColumns.
        IdentifierColumn = New ModelColumn(Of String)("Identifier") With {.IsPKey = True}
        HelpTextColumn = New ModelColumn(Of String)("HelpText")
        DefaultValueColumn = New ModelColumn(Of String)("DefaultValue")
        FIContextColumn = New ModelColumn(Of String)("FIContext")
        FIQModeColumn = New ModelColumn(Of String)("FIQMode")
        FIInfoCondParamColumn = New ModelColumn(Of String)("FIInfoCondParam")
        ValueColumn = New ModelColumn(Of String)("Value")
        UseComboColumn = New ModelColumn(Of Boolean)("UseCombo", False)
        ' Registration comes before InitClass, so InitClass runs with the full column set already
        ' in Columns.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The public path ties the new table to a LISTDocument; apart from the document argument it
      ''' builds exactly the same columns as the protected constructor.
      ''' </summary>
      Public Sub New(document As LISTDocument)
        MyBase.New("LFldParameter", document)
        IdentifierColumn = New ModelColumn(Of String)("Identifier") With {.IsPKey = True}
        HelpTextColumn = New ModelColumn(Of String)("HelpText")
        DefaultValueColumn = New ModelColumn(Of String)("DefaultValue")
        FIContextColumn = New ModelColumn(Of String)("FIContext")
        FIQModeColumn = New ModelColumn(Of String)("FIQMode")
        FIInfoCondParamColumn = New ModelColumn(Of String)("FIInfoCondParam")
        ValueColumn = New ModelColumn(Of String)("Value")
        UseComboColumn = New ModelColumn(Of Boolean)("UseCombo", False)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds an empty document-less table through the protected constructor and returns whatever
      ''' InitClone makes of it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New LFldParameterTable())
      End Function

      ''' <summary>
      ''' The order of Columns.Add fixes the table's column order: the eight public columns come
      ''' first and ¤RowIndex comes last.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(IdentifierColumn)
        Columns.Add(HelpTextColumn)
        Columns.Add(DefaultValueColumn)
        Columns.Add(FIContextColumn)
        Columns.Add(FIQModeColumn)
        Columns.Add(FIInfoCondParamColumn)
        Columns.Add(ValueColumn)
        Columns.Add(UseComboColumn)
        ' ¤RowIndex is built with 0 as its extra argument and has no field or row property, so
        ' code can reach it only by its name; a new instance is made on every AddColumns call.
        Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
      End Sub

      ''' <summary>
      ''' Both arguments are ignored: the result is always a view over this whole table, built with
      ''' the table-based LFldParameterView constructor.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New LFldParameterView(Me)
      End Function

      ''' <summary>
      ''' Every row passing through here gets the same shared initialPrimaryKeyValue in
      ''' PrimaryKeyColumn, so fresh rows are indistinguishable by key until Identifier is assigned.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' This is the only row factory here, so every new row gets its initial key set by InitRow
      ''' before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New LFldParameterRow(Me))
      End Function

      ''' <summary>
      ''' Reports the same type that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(LFldParameterRow)
        End Get
      End Property

      ''' <summary>
      ''' No specific kind is claimed for this table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Undefined
        End Get
      End Property

      '==================================================================
      Public Class LFldParameterRow
        '==================================================================
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed in becomes the row's _container, which every property below casts back
        ''' to LFldParameterTable.
        ''' </summary>
        Public Sub New(table As LFldParameterTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each accessor DirectCasts _container, so using a row whose container is not an
        ''' LFldParameterTable throws InvalidCastException.
        ''' </summary>
        Public Property Identifier As String
          Get
            Return Me.Get(DirectCast(_container, LFldParameterTable).IdentifierColumn)
          End Get
          Set(Value As String)
            Me.Set(DirectCast(_container, LFldParameterTable).IdentifierColumn, Value)
          End Set
        End Property

        Public Property HelpText As String
          Get
            Return Me.Get(DirectCast(_container, LFldParameterTable).HelpTextColumn)
          End Get
          Set(Value As String)
            Me.Set(DirectCast(_container, LFldParameterTable).HelpTextColumn, Value)
          End Set
        End Property

        Public Property DefaultValue As String
          Get
            Return Me.Get(DirectCast(_container, LFldParameterTable).DefaultValueColumn)
          End Get
          Set(Value As String)
            Me.Set(DirectCast(_container, LFldParameterTable).DefaultValueColumn, Value)
          End Set
        End Property

        Public Property FIContext As String
          Get
            Return Me.Get(DirectCast(_container, LFldParameterTable).FIContextColumn)
          End Get
          Set(Value As String)
            Me.Set(DirectCast(_container, LFldParameterTable).FIContextColumn, Value)
          End Set
        End Property

        Public Property FIQMode As String
          Get
            Return Me.Get(DirectCast(_container, LFldParameterTable).FIQModeColumn)
          End Get
          Set(Value As String)
            Me.Set(DirectCast(_container, LFldParameterTable).FIQModeColumn, Value)
          End Set
        End Property

        Public Property FIInfoCondParam As String
          Get
            Return Me.Get(DirectCast(_container, LFldParameterTable).FIInfoCondParamColumn)
          End Get
          Set(Value As String)
            Me.Set(DirectCast(_container, LFldParameterTable).FIInfoCondParamColumn, Value)
          End Set
        End Property

        Public Property Value As String
          Get
            Return Me.Get(DirectCast(_container, LFldParameterTable).ValueColumn)
          End Get
          Set(Value As String)
            Me.Set(DirectCast(_container, LFldParameterTable).ValueColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' The only Boolean property, read and written through the column that was built with the
        ''' extra False argument.
        ''' </summary>
        Public Property UseCombo As Boolean
          Get
            Return Me.Get(DirectCast(_container, LFldParameterTable).UseComboColumn)
          End Get
          Set(Value As Boolean)
            Me.Set(DirectCast(_container, LFldParameterTable).UseComboColumn, Value)
          End Set
        End Property
      End Class
    End Class

    '==================================================================
    Partial Public Class LFldParameterRowView
    '==================================================================
      Inherits ModelRowView

      ''' <summary>
      ''' Row-view properties go through the view's projected columns, not the table's; DisplayName
      ''' shows the bare column name instead of the LFldParameter_ prefixed property name wherever
      ''' System.ComponentModel descriptors are used.
      ''' </summary>
      <DisplayName("DefaultValue")>
      Public Property LFldParameter_DefaultValue As String
        Get
          Return Me.Get(DirectCast(_container, LFldParameterView).LFldParameter_DefaultValueColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, LFldParameterView).LFldParameter_DefaultValueColumn, value)
        End Set
      End Property

      <DisplayName("FIContext")>
      Public Property LFldParameter_FIContext As String
        Get
          Return Me.Get(DirectCast(_container, LFldParameterView).LFldParameter_FIContextColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, LFldParameterView).LFldParameter_FIContextColumn, value)
        End Set
      End Property

      <DisplayName("FIInfoCondParam")>
      Public Property LFldParameter_FIInfoCondParam As String
        Get
          Return Me.Get(DirectCast(_container, LFldParameterView).LFldParameter_FIInfoCondParamColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, LFldParameterView).LFldParameter_FIInfoCondParamColumn, value)
        End Set
      End Property

      <DisplayName("FIQMode")>
      Public Property LFldParameter_FIQMode As String
        Get
          Return Me.Get(DirectCast(_container, LFldParameterView).LFldParameter_FIQModeColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, LFldParameterView).LFldParameter_FIQModeColumn, value)
        End Set
      End Property

      <DisplayName("HelpText")>
      Public Property LFldParameter_HelpText As String
        Get
          Return Me.Get(DirectCast(_container, LFldParameterView).LFldParameter_HelpTextColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, LFldParameterView).LFldParameter_HelpTextColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The key column stays writable through the row view, and this is how a row's initial key
      ''' from InitRow gets replaced.
      ''' </summary>
      <DisplayName("Identifier")>
      Public Property LFldParameter_Identifier As String
        Get
          Return Me.Get(DirectCast(_container, LFldParameterView).LFldParameter_IdentifierColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, LFldParameterView).LFldParameter_IdentifierColumn, value)
        End Set
      End Property

      <DisplayName("UseCombo")>
      Public Property LFldParameter_UseCombo As Boolean
        Get
          ' The getter and setter resolve the view column on each call, so they fail if the view's
          ' CreateColumns has not filled the field yet.
          Return Me.Get(DirectCast(_container, LFldParameterView).LFldParameter_UseComboColumn)
        End Get
        Set(value As Boolean)
          Me.Set(DirectCast(_container, LFldParameterView).LFldParameter_UseComboColumn, value)
        End Set
      End Property

      <DisplayName("Value")>
      Public Property LFldParameter_Value As String
        Get
          Return Me.Get(DirectCast(_container, LFldParameterView).LFldParameter_ValueColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, LFldParameterView).LFldParameter_ValueColumn, value)
        End Set
      End Property

    End Class

  End Class
End Namespace
