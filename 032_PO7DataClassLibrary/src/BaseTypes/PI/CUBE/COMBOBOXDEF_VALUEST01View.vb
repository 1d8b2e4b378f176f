' Provides a typed table and a typed view for COMBOBOXDEF_VALUEST01, whose rows carry a Farbe
' value and an ID value. The nested table adds both data columns and three bookkeeping columns
' (row identifier, parent row identifier, row index), and its CreateView dispatches on the parent
' row's runtime type to one of the view constructors. CreateColumns in the view wraps each table
' column in a view column, and NewRow wraps each table row in a row view. Both row classes reach
' their columns by casting _container to the owning table or view.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.CUBE
''' <summary>
''' Dies ist eine stark typisierte View für die Tabelle 'COMBOBOXDEF_VALUEST01'
''' </summary>
Public Class COMBOBOXDEF_VALUEST01View
       Inherits ObroFen.Data.Specialized.ModelView

#Region "View columns"
        ''' <summary>
        ''' Wraps the table's Farbe column; Nothing until CreateColumns runs, and the row view's
        ''' Farbe property reads through it.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)

''' <summary>
''' Wraps the table's ID column and is set in the same pass.
''' </summary>
Protected _COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

''' <summary>
''' View over the table alone, without a parent row; all five constructors pass one shared view
''' name.
''' </summary>
Public Sub New(mt As COMBOBOXDEF_VALUEST01Table)
   MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
End Sub

''' <summary>
''' Ties the view through the relation to a COMBOBOXDEFView row view as parent; the following
''' constructor accepts that view's raw table row.
''' </summary>
Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
   MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
End Sub

Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
   MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
End Sub

''' <summary>
''' A row of this same view may act as parent, allowing nesting below its own rows; the next
''' constructor covers a raw row of this table.
''' </summary>
Public Sub New(parentRow As COMBOBOXDEF_VALUEST01RowView, relation As ModelRelation)
   MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
End Sub

Public Sub New(parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, relation As ModelRelation)
   MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
End Sub

#End Region

#Region "Create View columns"
''' <summary>
''' Builds view columns from the table's column objects, so the table must be present in _tables
''' under "COMBOBOXDEF_VALUEST01".
''' </summary>
Protected Overrides Sub CreateColumns()
   ' The name lookup goes through a PeerToPeerDictionary cast; DirectCast throws if _tables or the
   ' found entry has another type.
   Dim mt As COMBOBOXDEF_VALUEST01Table = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01Table)

  ' Named with the table prefix and built on mt.FarbeColumn; the last two arguments are Nothing.
  _COMBOBOXDEF_VALUEST01_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", mt.FarbeColumn, Nothing, Nothing)
     Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)

  ' Added second, keeping Farbe then ID as the column order.
  _COMBOBOXDEF_VALUEST01_IDColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", mt.IDColumn, Nothing, Nothing)
     Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)

End Sub
#End Region

#Region "Column Properties"


Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
   Get
     Return _COMBOBOXDEF_VALUEST01_FarbeColumn
   End Get
End Property
Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)
   Get
     Return _COMBOBOXDEF_VALUEST01_IDColumn
   End Get
End Property
#End Region

#Region "Create a new Row"
''' <summary>
''' The inner row must be a COMBOBOXDEF_VALUEST01Row, otherwise the DirectCast throws.
''' </summary>
Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
   Return New COMBOBOXDEF_VALUEST01RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
End Function

Public Overrides ReadOnly Property RowType As Type
   Get
      Return GetType(COMBOBOXDEF_VALUEST01RowView)
   End Get
End Property

#End Region

   ''' <summary>
   ''' Typed table created under a COMBOBOXDEF parent table and reporting TableKind SubTable.
   ''' </summary>
   Public Class COMBOBOXDEF_VALUEST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "New Column defines"
      ''' <summary>
      ''' Per-instance column objects hiding any same-named base member through Shadows, default
      ''' value Nothing.
      ''' </summary>
      Public Shadows ReadOnly FarbeColumn As New ModelColumn(Of String)("Farbe", Nothing)

      Public Shadows ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)

#End Region

#Region "Constructors"
      ''' <summary>
      ''' Protected parameterless constructor that Clone relies on to build a table with no parent.
      ''' </summary>
      Protected Sub New()
         MyBase.New("COMBOBOXDEF_VALUEST01")
         ' Columns are added before InitClass, so InitClass is called with every column already
         ' registered.
         AddColumns()
         InitClass()
      End Sub

      Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
         MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)
         AddColumns()
         InitClass()
      End Sub

#End Region

#Region "Create a clone of this table"

      ''' <summary>
      ''' Gives InitClone a new parentless instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Return InitClone(New COMBOBOXDEF_VALUEST01Table())
      End Function

#End Region

#Region "Add Columns to the internal collection"
      ''' <summary>
      ''' Tags Farbe as COLOR and ID as KEY through the "ColFunction" extended property, then
      ''' appends the bookkeeping columns.
      ''' </summary>
      Protected Sub AddColumns()
            Columns.Add(FarbeColumn)
            FarbeColumn.ExtendedProperties("ColFunction") = "COLOR"

            Columns.Add(IDColumn)
            IDColumn.ExtendedProperties("ColFunction") = "KEY"

            ' Flagged IsPKey, the only such column here; InitRow writes the row identifier into
            ' the primary key.
            Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
         ' The column has no field of its own, so it is fetched again by table and column name
         ' before marking it IsGuidColumn.
         Column("COMBOBOXDEF_VALUEST01", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True

         Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
         Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True

         ' Integer row index, default 0.
         Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
End Sub

#End Region

#Region "Create and initialize a Table without headers"
		''' <summary>
		''' Tests the parent row's type in order and uses the first matching constructor.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

         ' A missing parent row yields a view over the whole table; parentRelation goes unused.
         If parentRow Is Nothing Then
            Return New COMBOBOXDEF_VALUEST01View(Me)
         ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
            Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
         ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
            Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
         ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
            Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
         ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
            Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
        End If
        ' Reached only when no typed case matched.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Sets the primary-key column to the row's RowIdentifier, so key and identifier match from
      ''' creation.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
         result.Item(PrimaryKeyColumn) = result.RowIdentifier
         Return result
      End Function

      ''' <summary>
      ''' New rows always pass through InitRow before being returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
         Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
         Get
            Return GetType(COMBOBOXDEF_VALUEST01Row)
         End Get
      End Property

#End Region

#Region "Table specific properties"

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
         Get
            Return PatConstants.enumTableKind.SubTable
         End Get
      End Property

#End Region

#Region "Inner row"
      ''' <summary>
      ''' Casts _container to the table type in every property, so the row must be owned by a
      ''' COMBOBOXDEF_VALUEST01Table.
      ''' </summary>
      Public Class COMBOBOXDEF_VALUEST01Row
         Inherits ObroFen.Data.ModelRow

         Public Sub New(table As COMBOBOXDEF_VALUEST01Table)
            MyBase.New(table)
         End Sub

#Region "Interfaced Properites"

         Public Property Farbe As String
            Get
               Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn)
            End Get
            Set(value As String)
               Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
            End Set
         End Property

         Public Property ID As String
            Get
               Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn)
            End Get
            Set(value As String)
               Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn, value)
            End Set
         End Property


#End Region

      End Class

#End Region

   End Class
   Partial Public Class COMBOBOXDEF_VALUEST01RowView
			Inherits ModelRowView

#Region "Itemptoperty"

		''' <summary>
		''' Shows "Farbe" as display name, while the property name keeps the table prefix.
		''' </summary>
		<System.ComponentModel.DisplayName("Farbe")>
		Public Property COMBOBOXDEF_VALUEST01_Farbe As String
			Get
				' Goes through the view's column field, so _container must be a
				' COMBOBOXDEF_VALUEST01View whose CreateColumns has run.
				Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("ID")>
		Public Property COMBOBOXDEF_VALUEST01_ID As String
			Get
				Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, value)
			End Set
		End Property

#End Region

	End Class
End Class

End Namespace
