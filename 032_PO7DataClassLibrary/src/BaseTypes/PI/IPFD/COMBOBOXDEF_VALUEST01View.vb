' Defines a typed table with two string columns (Farbe and ID), a view that exposes them under
' names prefixed with the table name, and typed row and row-view classes over both. The table
' creates and registers its columns with ColFunction tags and bookkeeping columns, creates rows
' whose primary key is preset from the row identifier, and chooses a view by the parent row's
' type. The view finds the table under "COMBOBOXDEF_VALUEST01" when it builds its columns, and its
' row views read and write table rows through the wrapped columns.
Imports System.Security
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized


#Region " schema COMBOBOXDEF_VALUEST01View.xsd "

Namespace BaseTypes.PI.IPFD

Partial Public Class COMBOBOXDEF_VALUEST01View
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' View-level wrapper for the table's FarbeColumn. It is Nothing until CreateColumns assigns it.
  ''' </summary>
  Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


  Protected _COMBOBOXDEF_VALUEST01_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


#Region " Constructors "
  ''' <summary>
  ''' All five constructors pass one fixed view name to the base. This one covers a whole table
  ''' without a parent. The others bind to a parent row and relation, taking a row view or raw row
  ''' of either COMBOBOXDEF or this same type.
  ''' </summary>
  Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
    MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
  End Sub

  ''' <summary>
  ''' A parent row of this same type lets one view of these values nest under another's row.
  ''' </summary>
  Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
  End Sub

#End Region

#Region " private methods and functions "

  ''' <summary>
  ''' The _tables entry named "COMBOBOXDEF_VALUEST01" must hold a COMBOBOXDEF_VALUEST01Table, or the
  ''' DirectCast throws InvalidCastException. Each wrapped column carries the table name as a
  ''' prefix, which keeps it apart from other tables' columns in the view.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim innerCOMBOBOXDEF_VALUEST01Table As COMBOBOXDEF_VALUEST01Table = DirectCast(_tables.Value("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01Table)
    _COMBOBOXDEF_VALUEST01_FarbeColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", innerCOMBOBOXDEF_VALUEST01Table.FarbeColumn, Nothing, Nothing)
    Me.Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)

    _COMBOBOXDEF_VALUEST01_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", innerCOMBOBOXDEF_VALUEST01Table.IDColumn, Nothing, Nothing)
    Me.Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)

  End Sub

#End Region

#Region "public properties"

  ''' <summary>
  ''' The row view reads this to reach the Farbe column. It is still Nothing if CreateColumns has
  ''' not run.
  ''' </summary>
  Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _COMBOBOXDEF_VALUEST01_FarbeColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _COMBOBOXDEF_VALUEST01_IDColumn
    End Get
  End Property
#End Region

#Region "clone and NewRow method"

  ''' <summary>
  ''' Wraps an inner row in a typed row view tied to this view. CType throws InvalidCastException
  ''' for any other row type.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    Return New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
  End Function

  ''' <summary>
  ''' Matches NewRow, which builds row views, unlike the nested table's RowType, which names the raw
  ''' row class.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView)
    End Get
  End Property

#End Region

#Region "COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table"

  Public Class COMBOBOXDEF_VALUEST01Table
    Inherits ObroFen.Data.Specialized.ModelTable

#Region " column declarations "
    ''' <summary>
    ''' ReadOnly fields can only be set in a constructor, which is why both constructors assign them
    ''' before AddColumns.
    ''' </summary>
    Public ReadOnly FarbeColumn As ObroFen.Data.Generic.ModelColumn(Of String)


    Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " constructors "

    ''' <summary>
    ''' Protected and parameterless so that Clone can create an unparented copy. The column fields
    ''' must exist before AddColumns adds them, and InitClass runs only after all columns are
    ''' registered.
    ''' </summary>
    Protected Sub New()
      MyBase.New("COMBOBOXDEF_VALUEST01")
      'columns
      FarbeColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("Farbe")
      IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")

      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Same steps as the parameterless constructor, but linked to a COMBOBOXDEF parent table.
    ''' </summary>
    Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
      MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)
      'columns
      FarbeColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("Farbe")
      IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")

      AddColumns()
      InitClass()
    End Sub

#End Region

#Region "overwrites for returning specific TableView"

    ''' <summary>
    ''' Creates the copy from this class's own constructor so the clone keeps the typed columns and
    ''' row type.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table())
    End Function

#End Region

#Region " private methods and functions "

    ''' <summary>
    ''' Tags Farbe with ColFunction COLOR and ID with KEY. It then adds a GUID row identifier marked
    ''' as primary key, a GUID parent-row identifier, and an Integer row index passed 0 as its
    ''' second argument.
    ''' </summary>
    Protected Sub AddColumns()
      'add columns to columncollection
      Me.Columns.Add(FarbeColumn)
      FarbeColumn.ExtendedProperties("ColFunction") = "COLOR"
      Me.Columns.Add(IDColumn)
      IDColumn.ExtendedProperties("ColFunction") = "KEY"

      Me.Columns.Add(New ObroFen.Data.GuidColumn("¤RowIdentifier") With {.IsPKey = True})
      ' Finds the just-added column by table name and column name to set IsGuidColumn on it.
      Me.Column("COMBOBOXDEF_VALUEST01", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
      Me.Columns.Add(New ObroFen.Data.GuidColumn("¤ParentRowIdentifier"))
      Me.Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
      Me.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of Integer)("¤RowIndex", 0))
    End Sub

    ''' <summary>
    ''' Checks the parent row's runtime type in turn and builds the matching view. Anything
    ''' unmatched goes to the base implementation. For example, a raw COMBOBOXDEFRow parent gives a
    ''' view bound through parentRelation, while Nothing gives a view over this whole table.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      'dispatch view
      If parentRow Is Nothing Then Return New COMBOBOXDEF_VALUEST01View(Me)
      If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
      If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
      If TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
      If TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

#End Region

#Region "create rows"

    ''' <summary>
    ''' Sets the primary-key column to the row's RowIdentifier, so a freshly created row already has
    ''' a key.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Creates the typed row and passes it through InitRow before returning it.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row(Me))
    End Function

#End Region

#Region "public properties"

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
      End Get
    End Property

    ''' <summary>
    ''' Reports the View kind of PatConstants.enumTableKind for this table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.View
      End Get
    End Property

#End Region

#Region "COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row"

    ''' <summary>
    ''' Typed row whose properties reach their column through the container table each time.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST01Row
      Inherits ObroFen.Data.ModelRow

#Region " constructors "

      Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
        MyBase.New(table)
      End Sub

#End Region

#Region "public properties"
      Public Property Farbe As String
        Get
          ' InvalidCastException is thrown here if the row's container is not a
          ' COMBOBOXDEF_VALUEST01Table.
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).FarbeColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' ID is a string column tagged KEY and is separate from the GuidColumn that AddColumns marks
      ''' IsPKey.
      ''' </summary>
      Public Property ID As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).IDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).IDColumn, value)
        End Set
      End Property

#End Region

    End Class

#End Region

  End Class

#End Region

#Region "COMBOBOXDEF_VALUEST01RowView"

  ''' <summary>
  ''' Row bound to the view, and read and written through the view's prefixed columns.
  ''' </summary>
  Public Class COMBOBOXDEF_VALUEST01RowView
    Inherits ObroFen.Data.ModelRowView


#Region "public properties"
    ''' <summary>
    ''' DisplayName shows the short column name to bindings and property grids in place of the
    ''' prefixed property name.
    ''' </summary>
    <System.ComponentModel.DisplayName("Farbe")>
    Public Property COMBOBOXDEF_VALUEST01_Farbe As String
      Get
        ' The DirectCast throws InvalidCastException if this row view's container is not a
        ' COMBOBOXDEF_VALUEST01View.
        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
      End Get
      Set(ByVal value As String)
        Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("ID")>
    Public Property COMBOBOXDEF_VALUEST01_ID As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
      End Get
      Set(ByVal value As String)
        Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, value)
      End Set
    End Property


#End Region

  End Class

#End Region

End Class

End Namespace

#End Region
