' Defines a typed table with two string columns (BEZEICHNUNG and PKEY), a view that exposes those
' columns again under prefixed names, and typed row and row-view classes for reading and writing
' them. The table creates its typed columns, registers them along with three bookkeeping columns,
' and returns either a typed row or a view chosen by the kind of parent row it receives. The view
' finds the table under the name "COMBOBOXDEF_VALUEST00" in CreateColumns and wraps each table
' column, so a row view reads and writes through the view's columns to the underlying table row.
Imports System.Security
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized


#Region " schema COMBOBOXDEF_VALUEST00View.xsd "

Namespace BaseTypes.PI.IPFD

Partial Public Class COMBOBOXDEF_VALUEST00View
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' View-level wrapper around the table's BEZEICHNUNGColumn. It stays Nothing until CreateColumns
  ''' runs.
  ''' </summary>
  Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


  Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


#Region " Constructors "
  ''' <summary>
  ''' Every constructor passes the same fixed view name to the base. This one builds an unparented
  ''' view over a whole table. The four below bind the view to a parent row through a relation, and
  ''' accept either a row view or a raw row of the parent type or of this same type.
  ''' </summary>
  Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
    MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Accepting a row of this same type lets a view of these values be nested under one of its own
  ''' rows.
  ''' </summary>
  Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
  End Sub

#End Region

#Region " private methods and functions "

  ''' <summary>
  ''' Finds the inner table by its table name, so the _tables entry must exist and must be a
  ''' COMBOBOXDEF_VALUEST00Table, or the DirectCast throws InvalidCastException. Each view column is
  ''' named with the table name as a prefix, which keeps it distinct from columns the view may draw
  ''' from other tables.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim innerCOMBOBOXDEF_VALUEST00Table As COMBOBOXDEF_VALUEST00Table = DirectCast(_tables.Value("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00Table)
    _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", innerCOMBOBOXDEF_VALUEST00Table.BEZEICHNUNGColumn, Nothing, Nothing)
    Me.Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)

    _COMBOBOXDEF_VALUEST00_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", innerCOMBOBOXDEF_VALUEST00Table.PKEYColumn, Nothing, Nothing)
    Me.Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)

  End Sub

#End Region

#Region "public properties"

  ''' <summary>
  ''' Read by COMBOBOXDEF_VALUEST00RowView to reach this column. It returns Nothing if read before
  ''' CreateColumns has run.
  ''' </summary>
  Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _COMBOBOXDEF_VALUEST00_PKEYColumn
    End Get
  End Property
#End Region

#Region "clone and NewRow method"

  ''' <summary>
  ''' Wraps each inner row in a typed row view bound to this view. CType throws InvalidCastException
  ''' if the inner row is not a COMBOBOXDEF_VALUEST00Row.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    Return New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
  End Function

  ''' <summary>
  ''' Reports the row-view type, which matches what NewRow builds. The nested table's RowType
  ''' reports the raw row type instead.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView)
    End Get
  End Property

#End Region

#Region "COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table"

  Public Class COMBOBOXDEF_VALUEST00Table
    Inherits ObroFen.Data.Specialized.ModelTable

#Region " column declarations "
    ''' <summary>
    ''' ReadOnly, so it can only be assigned inside a constructor. Both constructors therefore
    ''' create it before AddColumns registers it.
    ''' </summary>
    Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)


    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " constructors "

    ''' <summary>
    ''' Protected and parameterless, and used by Clone to build a copy with no parent table. The
    ''' columns must be created first, because AddColumns would otherwise pass Nothing to
    ''' Columns.Add. InitClass runs last, after the column collection is complete.
    ''' </summary>
    Protected Sub New()
      MyBase.New("COMBOBOXDEF_VALUEST00")
      'columns
      BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")

      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Same setup as the parameterless constructor, but ties the table to a COMBOBOXDEF parent
    ''' table.
    ''' </summary>
    Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
      MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)
      'columns
      BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")

      AddColumns()
      InitClass()
    End Sub

#End Region

#Region "overwrites for returning specific TableView"

    ''' <summary>
    ''' Builds the copy through the protected constructor so the result is this typed table class,
    ''' not the base type.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table())
    End Function

#End Region

#Region " private methods and functions "

    ''' <summary>
    ''' Registers the two data columns with a ColFunction tag: DESC for BEZEICHNUNG and KEY for
    ''' PKEY. It then adds three bookkeeping columns: a GUID row identifier marked as primary key, a
    ''' GUID parent-row identifier, and an Integer row index created with 0 as its second argument.
    ''' </summary>
    Protected Sub AddColumns()
      'add columns to columncollection
      Me.Columns.Add(BEZEICHNUNGColumn)
      BEZEICHNUNGColumn.ExtendedProperties("ColFunction") = "DESC"
      Me.Columns.Add(PKEYColumn)
      PKEYColumn.ExtendedProperties("ColFunction") = "KEY"

      Me.Columns.Add(New ObroFen.Data.GuidColumn("¤RowIdentifier") With {.IsPKey = True})
      ' Looked up by table name and column name right after it is added, so the IsGuidColumn flag
      ' lands on the registered column.
      Me.Column("COMBOBOXDEF_VALUEST00", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
      Me.Columns.Add(New ObroFen.Data.GuidColumn("¤ParentRowIdentifier"))
      Me.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
      Me.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of Integer)("¤RowIndex", 0))
    End Sub

    ''' <summary>
    ''' Picks the view constructor that matches the runtime type of the parent row, and a parent of
    ''' any other type falls through to the base implementation. For example, a COMBOBOXDEFRowView
    ''' parent yields a view bound to that row through parentRelation. Nothing yields an unparented
    ''' view of this table and ignores parentRelation.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      'dispatch view
      If parentRow Is Nothing Then Return New COMBOBOXDEF_VALUEST00View(Me)
      If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
      If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
      If TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
      If TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

#End Region

#Region "create rows"

    ''' <summary>
    ''' Copies the row's RowIdentifier into the column the table reports as its primary key, so each
    ''' row made through NewRow starts with its key equal to its own identifier.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Returns the typed row only after it has passed through InitRow.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row(Me))
    End Function

#End Region

#Region "public properties"

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
      End Get
    End Property

    ''' <summary>
    ''' Marks this table as the View kind of PatConstants.enumTableKind.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.View
      End Get
    End Property

#End Region

#Region "COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row"

    ''' <summary>
    ''' Typed row whose properties look up the column through the container table on every access.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST00Row
      Inherits ObroFen.Data.ModelRow

#Region " constructors "

      Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
        MyBase.New(table)
      End Sub

#End Region

#Region "public properties"
      Public Property BEZEICHNUNG As String
        Get
          ' DirectCast throws InvalidCastException if the row's container is not a
          ' COMBOBOXDEF_VALUEST00Table.
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' PKEY is a plain string column tagged KEY. It is not the GuidColumn marked IsPKey in
      ''' AddColumns.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
        End Set
      End Property

#End Region

    End Class

#End Region

  End Class

#End Region

#Region "COMBOBOXDEF_VALUEST00RowView"

  ''' <summary>
  ''' Row bound to the view. Its properties go through the view's prefixed columns, not the table
  ''' columns directly.
  ''' </summary>
  Public Class COMBOBOXDEF_VALUEST00RowView
    Inherits ObroFen.Data.ModelRowView


#Region "public properties"
    ''' <summary>
    ''' DisplayName gives binding and property-grid consumers the short column name instead of the
    ''' prefixed property name.
    ''' </summary>
    <System.ComponentModel.DisplayName("BEZEICHNUNG")>
    Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG As String
      Get
        ' Throws InvalidCastException if the container is not a COMBOBOXDEF_VALUEST00View.
        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
      End Get
      Set(ByVal value As String)
        Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("PKEY")>
    Public Property COMBOBOXDEF_VALUEST00_PKEY As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn)
      End Get
      Set(ByVal value As String)
        Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, value)
      End Set
    End Property


#End Region

  End Class

#End Region

End Class

End Namespace

#End Region
