' Defines a typed table with thirteen columns and a view that exposes ten of them under names
' prefixed with "ANMNRIDBER_". The columns are a primary key, a parent reference, an integer
' index, and two five-column string groups, ID and VALUE. ANMNRIDBERTable owns the stored columns,
' creates rows whose primary key is filled at creation, and picks a view constructor in CreateView
' from the runtime type of the parent row. ANMNRIDBERView's CreateColumns finds the table under
' the key "ANMNRIDBER" in _tables and wraps each stored string column in a view column. Row views
' then read and write through those view columns, and table rows read and write the stored columns
' directly.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports ObroFen.Enumerations
Imports PatConstants
Imports ColumnInfosDump

Namespace BaseTypes.P6.ADRS

  ''' <summary>
  ''' Every constructor passes the same view name, "ADRS_ANMNRIDBER", to the base. Only the ten ID
  ''' and VALUE string columns are projected. PKEY, REFPKEY and IDX stay on the table and have no
  ''' view column or row-view property.
  ''' </summary>
  Public Class ANMNRIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' This is the root form that takes the table directly. CreateView on the table calls it when
    ''' there is no parent row.
    ''' </summary>
    Public Sub New(mt As ANMNRIDBERTable)
      MyBase.New("ADRS_ANMNRIDBER", mt)

    End Sub

    ''' <summary>
    ''' Four parent-row constructors forward the same view name together with the parent and
    ''' relation. They differ only in the parent's static type: an ADRS row view, an ADRS table row,
    ''' or a row of this same type in either form. Because of that, a relation whose parent is
    ''' itself an ANMNRIDBER row can also produce a view.
    ''' </summary>
    Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
      MyBase.New("ADRS_ANMNRIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
      MyBase.New("ADRS_ANMNRIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As ANMNRIDBERView.ANMNRIDBERRowView, relation As ModelRelation)
      MyBase.New("ADRS_ANMNRIDBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow, relation As ModelRelation)
      MyBase.New("ADRS_ANMNRIDBER", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
      ' Both casts must succeed. _tables has to be a PeerToPeerDictionary, and its "ANMNRIDBER"
      ' entry has to be an ANMNRIDBERTable. With Option Strict on, a reference of another type
      ' makes CType throw InvalidCastException here, before any column is built.
      Dim myTab As ANMNRIDBERTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ANMNRIDBER"), ANMNRIDBERTable)

      ' Each view column pairs its prefixed name with the matching stored column as its source.
      ' For example, "ANMNRIDBER_ID" is paired with IDColumn. The two trailing Nothing arguments
      ' are identical for all ten columns.
      _ANMNRIDBER_IDColumn = New ModelColumn(Of String, String)("ANMNRIDBER_ID", _
          myTab.IDColumn, Nothing, Nothing)
      ' Columns are added in the order ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB, then the same
      ' five for VALUE. This follows the table's order after its first three columns. A new column
      ' needs its field, its construction here, its Columns.Add call and its accessor property
      ' kept in step.
      Columns.Add(_ANMNRIDBER_IDColumn)

      _ANMNRIDBER_IDFICColumn = New ModelColumn(Of String, String)("ANMNRIDBER_IDFIC", _
          myTab.IDFICColumn, Nothing, Nothing)
      Columns.Add(_ANMNRIDBER_IDFICColumn)

      _ANMNRIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("ANMNRIDBER_IDQMODE", _
          myTab.IDQMODEColumn, Nothing, Nothing)
      Columns.Add(_ANMNRIDBER_IDQMODEColumn)

      _ANMNRIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANMNRIDBER_IDINFOCONDPARAM", _
          myTab.IDINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_ANMNRIDBER_IDINFOCONDPARAMColumn)

      _ANMNRIDBER_IDDBColumn = New ModelColumn(Of String, String)("ANMNRIDBER_IDDB", _
          myTab.IDDBColumn, Nothing, Nothing)
      Columns.Add(_ANMNRIDBER_IDDBColumn)

      _ANMNRIDBER_VALUEColumn = New ModelColumn(Of String, String)("ANMNRIDBER_VALUE", _
          myTab.VALUEColumn, Nothing, Nothing)
      Columns.Add(_ANMNRIDBER_VALUEColumn)

      _ANMNRIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANMNRIDBER_VALUEFIC", _
          myTab.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_ANMNRIDBER_VALUEFICColumn)

      _ANMNRIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANMNRIDBER_VALUEQMODE", _
          myTab.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_ANMNRIDBER_VALUEQMODEColumn)

      _ANMNRIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANMNRIDBER_VALUEINFOCONDPARAM", _
          myTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_ANMNRIDBER_VALUEINFOCONDPARAMColumn)

      _ANMNRIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANMNRIDBER_VALUEDB", _
          myTab.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_ANMNRIDBER_VALUEDBColumn)

    End Sub


    ''' <summary>
    ''' These fields stay Nothing until CreateColumns assigns them. The properties below return them
    ''' unchanged, so a row view used before that point would pass Nothing as its column to Get and
    ''' Set.
    ''' </summary>
    Protected _ANMNRIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_VALUEDBColumn As ModelColumn(Of String, String)


    ''' <summary>
    ''' This and the nine accessors below only expose the fields. Each row-view property below
    ''' reaches its column through one of them, not through the table.
    ''' </summary>
    Public ReadOnly Property [ANMNRIDBER_IDColumn] As ModelColumn(Of String, String)
      Get
        Return _ANMNRIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property [ANMNRIDBER_IDFICColumn] As ModelColumn(Of String, String)
      Get
        Return _ANMNRIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property [ANMNRIDBER_IDQMODEColumn] As ModelColumn(Of String, String)
      Get
        Return _ANMNRIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property [ANMNRIDBER_IDINFOCONDPARAMColumn] As ModelColumn(Of String, String)
      Get
        Return _ANMNRIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property [ANMNRIDBER_IDDBColumn] As ModelColumn(Of String, String)
      Get
        Return _ANMNRIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property [ANMNRIDBER_VALUEColumn] As ModelColumn(Of String, String)
      Get
        Return _ANMNRIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property [ANMNRIDBER_VALUEFICColumn] As ModelColumn(Of String, String)
      Get
        Return _ANMNRIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property [ANMNRIDBER_VALUEQMODEColumn] As ModelColumn(Of String, String)
      Get
        Return _ANMNRIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property [ANMNRIDBER_VALUEINFOCONDPARAMColumn] As ModelColumn(Of String, String)
      Get
        Return _ANMNRIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property [ANMNRIDBER_VALUEDBColumn] As ModelColumn(Of String, String)
      Get
        Return _ANMNRIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The view wraps each inner table row in a row view bound to this view. The cast requires the
    ''' inner row to be an ANMNRIDBERRow, so a row of any other type raises InvalidCastException
    ''' here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New ANMNRIDBERRowView(Me, CType(innerRow, ANMNRIDBERTable.ANMNRIDBERRow))
    End Function


    ''' <summary>
    ''' This reports the row-view type. The nested table's RowType reports ANMNRIDBERRow instead, so
    ''' each level names its own row class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ANMNRIDBERRowView)
      End Get
    End Property

    ''' <summary>
    ''' Holds thirteen stored columns. IDX is the only non-string column and is constructed with 0
    ''' as its second argument; every string column gets Nothing. PKEY is the only column flagged
    ''' IsPKey.
    ''' </summary>
    Public Class ANMNRIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The column fields are ReadOnly, so only constructors can assign them. Both constructors
      ''' assign all thirteen before AddColumns reads them.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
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
      ''' Within this code, only Clone calls the parameterless constructor. It builds a table with
      ''' the same columns but no ADRS parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ANMNRIDBER")

        ' All thirteen columns must exist before AddColumns runs, or Nothing would be added to
        ' Columns. InitClass is called after AddColumns, so it runs with the column list already
        ' in place.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' This constructor attaches the table to an ADRS parent table. Its column setup repeats the
      ''' protected constructor line for line, so a column change has to be made in both
      ''' constructors and in AddColumns.
      ''' </summary>
      Public Sub New(parentTable As ADRSView.ADRSTable)
        MyBase.New("ANMNRIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone creates a new instance through the protected constructor, which has no parent table,
      ''' and returns whatever InitClone gives back for it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ANMNRIDBERTable())
      End Function

      ''' <summary>
      ''' This adds all thirteen columns in declaration order: PKEY, REFPKEY, IDX, then the ID group
      ''' and the VALUE group.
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
      ''' The first matching branch decides which view is returned. A Nothing parent gives a root
      ''' view over this table. A parent of one of the four known row types gives a view built from
      ''' that typed parent and the relation. For example, an ADRSView.ADRSRowView parent leads to
      ''' New ANMNRIDBERView(rowView, parentRelation). Any other parent type falls through to the
      ''' base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New ANMNRIDBERView(Me)
        ElseIf TypeOf (parentRow) Is ADRSView.ADRSRowView Then
          Return New ANMNRIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is ADRSView.ADRSTable.ADRSRow Then
          Return New ANMNRIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        ElseIf TypeOf (parentRow) Is ANMNRIDBERView.ANMNRIDBERRowView Then
          Return New ANMNRIDBERView(CType(parentRow, ANMNRIDBERView.ANMNRIDBERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow Then
          Return New ANMNRIDBERView(CType(parentRow, ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function



      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Before a new row is returned, the row's RowIdentifier is written into the column the
        ' base exposes as PrimaryKeyColumn. PKEY is the column flagged IsPKey here, so a new row
        ' reaches its caller with its key already set.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Rows are only created here through InitRow, so every row returned by this method carries
        ' its key from the start.
        Return InitRow(New ANMNRIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ANMNRIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' TableKind is fixed, so every instance of this table reports the same kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.INPUTDATA
        End Get
      End Property

      ''' <summary>
      ''' Each accessor in this row casts _container to ANMNRIDBERTable to reach its column. The row
      ''' therefore works only inside this table type; a row owned by any other container fails the
      ''' cast on first access.
      ''' </summary>
      Public Class ANMNRIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As ANMNRIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property [PKEY] As String
          Get
            ' PKEY is normally already filled by InitRow. The setter below overwrites that value
            ' without any check.
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).PKEYColumn, value)
          End Set
        End Property


        Public Property [REFPKEY] As String
          Get
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).REFPKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' IDX is the only typed accessor that reads and writes an Integer. The other twelve use
        ''' String.
        ''' </summary>
        Public Property [IDX] As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, ANMNRIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, ANMNRIDBERTable).IDXColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' ID and the four IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB accessors that follow form the
        ''' ID group. VALUE and its four matching suffixes form the VALUE group further down.
        ''' </summary>
        Public Property [ID] As String
          Get
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).IDColumn, value)
          End Set
        End Property


        Public Property [IDFIC] As String
          Get
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).IDFICColumn, value)
          End Set
        End Property


        Public Property [IDQMODE] As String
          Get
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).IDQMODEColumn, value)
          End Set
        End Property


        Public Property [IDINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property


        Public Property [IDDB] As String
          Get
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).IDDBColumn, value)
          End Set
        End Property


        Public Property [VALUE] As String
          Get
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        Public Property [VALUEDB] As String
          Get
            Return Me.Get(Of String)(CType(_container, ANMNRIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, ANMNRIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class

    ' *** ModelRow-View ***

    Partial Public Class ANMNRIDBERRowView
      Inherits ObroFen.Data.ModelRowView


      ''' <summary>
      ''' The DisplayName strings mostly repeat the column suffix. Two differ, as noted at their
      ''' properties, so a property name cannot be read back from its display name.
      ''' </summary>
      <DisplayName("ID")>
      Public Property [ANMNRIDBER_ID] As String
        Get
          ' This getter, and every other row-view accessor, goes through the view's column
          ' property. It depends on CreateColumns having run and on _container being an
          ' ANMNRIDBERView.
          Return Me.Get(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_IDColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_IDColumn, value)
        End Set
      End Property


      <DisplayName("IDFIC")>
      Public Property [ANMNRIDBER_IDFIC] As String
        Get
          Return Me.Get(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_IDFICColumn, value)
        End Set
      End Property


      <DisplayName("IDQMODE")>
      Public Property [ANMNRIDBER_IDQMODE] As String
        Get
          Return Me.Get(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_IDQMODEColumn, value)
        End Set
      End Property


      <DisplayName("IDINFOCONDPARAM")>
      Public Property [ANMNRIDBER_IDINFOCONDPARAM] As String
        Get
          Return Me.Get(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property


      <DisplayName("IDDB")>
      Public Property [ANMNRIDBER_IDDB] As String
        Get
          Return Me.Get(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_IDDBColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' ANMNRIDBER_VALUE is displayed as "ANMNRIDBER_DESC", not "VALUE". Anything that looks the
      ''' field up by display name has to use that string.
      ''' </summary>
      <DisplayName("ANMNRIDBER_DESC")>
      Public Property [ANMNRIDBER_VALUE] As String
        Get
          Return Me.Get(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_VALUEColumn, value)
        End Set
      End Property


      <DisplayName("VALUEFIC")>
      Public Property [ANMNRIDBER_VALUEFIC] As String
        Get
          Return Me.Get(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("VALUEQMODE")>
      Public Property [ANMNRIDBER_VALUEQMODE] As String
        Get
          Return Me.Get(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_VALUEQMODEColumn, value)
        End Set
      End Property


      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property [ANMNRIDBER_VALUEINFOCONDPARAM] As String
        Get
          Return Me.Get(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' ANMNRIDBER_VALUEDB is displayed as "ANMNRIDBER", not "VALUEDB". That is the same text as
      ''' the table name, so it can be confused with the table in lookups by display name.
      ''' </summary>
      <DisplayName("ANMNRIDBER")>
      Public Property [ANMNRIDBER_VALUEDB] As String
        Get
          ' This is the last projected column. Its view column wraps the table's VALUEDBColumn, so
          ' reads and writes here reach the same stored value as the table row's VALUEDB property.
          Return Me.Get(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, ANMNRIDBERView).ANMNRIDBER_VALUEDBColumn, value)
        End Set
      End Property


    End Class
  End Class
End Namespace
