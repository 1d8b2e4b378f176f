' Defines a data model for the "VIELZWIDBER" table and a view named "P5AKTE_VIELZWIDBER" over it.
' The nested VIELZWIDBERTable declares thirteen typed columns, and VIELZWIDBERRow reads and writes
' them through the table's column fields. VIELZWIDBERView maps ten of those columns (every one
' except PKEY, REFPKEY and IDX) to view columns, and VIELZWIDBERRowView exposes them as labelled
' properties. A view comes from the table's CreateView, which picks a constructor by the type of
' the parent row, and the view's NewRow wraps each table row in a VIELZWIDBERRowView. Each row and
' row-view property casts its _container to the concrete table or view type, so a row only works
' inside a container of that type.
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Namespace BaseTypes.PW.AKTE
  ''' <summary>
  ''' Exposes a subset of the table's columns under names prefixed with "VIELZWIDBER_". The view can
  ''' be used alone over a table or under a parent row through a relation.
  ''' </summary>
  Public Class VIELZWIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The view-column fields stay Nothing until CreateColumns runs. Each one pairs a view-level
    ''' name with the matching column of the underlying VIELZWIDBERTable.
    ''' </summary>
    Protected _VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Root view directly over a table, with no parent row. CreateView uses it when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(mt As VIELZWIDBERTable)
      MyBase.New("P5AKTE_VIELZWIDBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the parent's static type, and each passes the
    ''' same view name. CreateView chooses among them by testing the runtime type of the parent row.
    ''' </summary>
    Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
      MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
      MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A VIELZWIDBER row or row view can itself act as the parent, so a view of this table can be
    ''' nested under another row of the same table.
    ''' </summary>
    Public Sub New(parentRow As VIELZWIDBERRowView, relation As ModelRelation)
      MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As VIELZWIDBERTable.VIELZWIDBERRow, relation As ModelRelation)
      MyBase.New("P5AKTE_VIELZWIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's columns from the table found under the key "VIELZWIDBER". The order of the
    ''' Columns.Add calls sets the column order of the view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Both DirectCasts throw InvalidCastException if _tables is not a PeerToPeerDictionary or if
      ' the entry is not a VIELZWIDBERTable.
      Dim tbl = DirectCast(DirectCast(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("VIELZWIDBER"), VIELZWIDBERTable)
      ' Each view column gets the table column's name with a "VIELZWIDBER_" prefix. For example,
      ' table column "ID" becomes view column "VIELZWIDBER_ID".
      _VIELZWIDBER_IDColumn = New ModelColumn(Of String, String)("VIELZWIDBER_ID", tbl.IDColumn)
      Columns.Add(_VIELZWIDBER_IDColumn)
      _VIELZWIDBER_IDFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDFIC", tbl.IDFICColumn)
      Columns.Add(_VIELZWIDBER_IDFICColumn)
      _VIELZWIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDQMODE", tbl.IDQMODEColumn)
      Columns.Add(_VIELZWIDBER_IDQMODEColumn)
      _VIELZWIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDINFOCONDPARAM", tbl.IDINFOCONDPARAMColumn)
      Columns.Add(_VIELZWIDBER_IDINFOCONDPARAMColumn)
      _VIELZWIDBER_IDDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDDB", tbl.IDDBColumn)
      Columns.Add(_VIELZWIDBER_IDDBColumn)
      ' The VALUE column is exposed on the row view with the label "VIELZWIDBER_DESC" rather than
      ' its own name.
      _VIELZWIDBER_VALUEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUE", tbl.VALUEColumn)
      Columns.Add(_VIELZWIDBER_VALUEColumn)
      _VIELZWIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEFIC", tbl.VALUEFICColumn)
      Columns.Add(_VIELZWIDBER_VALUEFICColumn)
      _VIELZWIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEQMODE", tbl.VALUEQMODEColumn)
      Columns.Add(_VIELZWIDBER_VALUEQMODEColumn)
      _VIELZWIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEINFOCONDPARAM", tbl.VALUEINFOCONDPARAMColumn)
      Columns.Add(_VIELZWIDBER_VALUEINFOCONDPARAMColumn)
      _VIELZWIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEDB", tbl.VALUEDBColumn)
      Columns.Add(_VIELZWIDBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' These accessors return the fields filled by CreateColumns. Reading one before CreateColumns
    ''' has run yields Nothing, and the row-view properties would then pass Nothing to Get/Set.
    ''' </summary>
    Public ReadOnly Property VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDFICColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDQMODEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_IDDBColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _VIELZWIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view bound to this view. The DirectCast throws if innerRow is not
    ''' a VIELZWIDBERRow, so only rows from a VIELZWIDBERTable can back this view.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New VIELZWIDBERRowView(Me, DirectCast(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row-view type, matching the type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(VIELZWIDBERRowView)
      End Get
    End Property

    Partial Public Class VIELZWIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The column fields are ReadOnly and assigned only in the constructors, so the set of
      ''' columns is fixed once a table exists.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only non-string column in the table.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' The parameterless constructor builds a table without a parent table and is used by Clone.
      ''' The column fields must be created before AddColumns, because AddColumns registers those
      ''' fields. If the order were swapped, Nothing would be added to Columns.
      ''' </summary>
      Protected Sub New()
        MyBase.New("VIELZWIDBER")
        ' PKEY is the one column flagged IsPKey. InitRow later fills PrimaryKeyColumn with each
        ' new row's RowIdentifier.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        IDColumn = New ModelColumn(Of String)("ID")
        IDFICColumn = New ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ModelColumn(Of String)("IDDB")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        ' InitClass runs only after every column is in Columns.
        InitClass()
      End Sub

      ''' <summary>
      ''' Same column setup as the parameterless constructor, but the table is attached to a parent
      ''' P5AKTETable. Any column added or changed must be changed in both constructors and in
      ''' AddColumns.
      ''' </summary>
      Public Sub New(parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("VIELZWIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        IDColumn = New ModelColumn(Of String)("ID")
        IDFICColumn = New ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ModelColumn(Of String)("IDDB")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies Expressions and ExtendedProperties into a fresh table made with the parameterless
      ''' constructor. No rows are copied in this method, and the clone has no parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim res As ObroFen.Data.ModelTable = New VIELZWIDBERTable
        Expressions.CopyTo(res.Expressions)
        ' ExtendedProperties is reached through a cast to ModelRowContainer, so the clone's type
        ' must derive from it or the cast throws.
        ExtendedProperties.CopyTo(DirectCast(res, ModelRowContainer).ExtendedProperties)
        Return res
      End Function

      ''' <summary>
      ''' Registers all thirteen columns in a fixed order, with PKEY first, then REFPKEY and IDX,
      ''' then the ten ID and VALUE columns. Positional access to Columns depends on this order.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Picks a view constructor by the runtime type of parentRow. The TypeOf checks run in order
      ''' and the first match wins, and TypeOf also matches derived types. With no parent row the
      ''' result is a root view over this table. Any other parent type falls through to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
        Dim res As ModelView
        If parentRow Is Nothing Then
          res = New VIELZWIDBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          res = New VIELZWIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          res = New VIELZWIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERRowView Then
          res = New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERView.VIELZWIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow Then
          res = New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
        Else
          ' Parent rows of types other than the four listed are handled by the base ModelTable's
          ' CreateView.
          res = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return res
      End Function

      ''' <summary>
      ''' Each new row's primary key is set to its RowIdentifier before the row is returned, so a
      ''' row has a key value even before any field is assigned.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row created through NewRow goes through InitRow and so gets its primary key set. A
      ''' VIELZWIDBERRow constructed directly does not.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VIELZWIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(VIELZWIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as TkDbTable, a kind whose meaning is defined in PatConstants.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.TkDbTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the table. Each property reads or writes its value through the table's
      ''' matching column field.
      ''' </summary>
      Public Class VIELZWIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As VIELZWIDBERView.VIELZWIDBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Every property casts _container to VIELZWIDBERTable. A row whose container is another
        ''' table type throws InvalidCastException on any access.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY is a plain string column. Nothing in this file sets it automatically, unlike
        ''' PKEY, which InitRow fills.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX reads and writes through Get/Set with the type argument Integer, matching its
        ''' ModelColumn(Of Integer).
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' ID and the string properties after it follow the same pattern as PKEY, each bound to the
        ''' table column of the same name.
        ''' </summary>
        Public Property ID() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Inside this setter, "value" is the setter parameter, not the VALUE property, because
        ''' Visual Basic names are case-insensitive and the parameter shadows the property.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, VIELZWIDBERView.VIELZWIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class VIELZWIDBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' Row-view properties read and write through the view's columns rather than the table's
      ''' columns. Each one casts _container to VIELZWIDBERView, which throws if the row view
      ''' belongs to another view type. DisplayName supplies the label shown for the property.
      ''' </summary>
      <DisplayName("ID")>
      Public Property VIELZWIDBER_ID() As String
        Get
          Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn, value)
        End Set
      End Property

      <DisplayName("IDFIC")>
      Public Property VIELZWIDBER_IDFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn, value)
        End Set
      End Property

      <DisplayName("IDQMODE")>
      Public Property VIELZWIDBER_IDQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <DisplayName("IDINFOCONDPARAM")>
      Public Property VIELZWIDBER_IDINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDDB keeps its short table-column name as its label, like ID, IDFIC, IDQMODE and
      ''' IDINFOCONDPARAM.
      ''' </summary>
      <DisplayName("IDDB")>
      Public Property VIELZWIDBER_IDDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label "VIELZWIDBER_DESC" differs from both the property name and the table column name
      ''' "VALUE". Anything that looks up this property by its displayed label must use that string.
      ''' </summary>
      <DisplayName("VIELZWIDBER_DESC")>
      Public Property VIELZWIDBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEFIC")>
      Public Property VIELZWIDBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property VIELZWIDBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEINFOCONDPARAM, like VALUEFIC and VALUEQMODE, uses its table-column name as its label.
      ''' </summary>
      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property VIELZWIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEDB column is labelled "VIELZWIDBER", the same string as the table name, not
      ''' "VALUEDB".
      ''' </summary>
      <DisplayName("VIELZWIDBER")>
      Public Property VIELZWIDBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
