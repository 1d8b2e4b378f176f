' Exposes a worktable called "UIDBEABER" through a model view named "P5AKTE_UIDBEABER". The nested
' UIDBEABERTable declares eight columns: a key, a reference key, an integer index and five string
' values. It also builds new rows and chooses a view by the parent row's type. UIDBEABERRow reads
' and writes the table columns directly, while UIDBEABERRowView goes through the view's own
' columns. Those view columns exist only after CreateColumns has found the table under "UIDBEABER"
' in _tables and wrapped its five value columns, so every view accessor depends on that step
' having run.
Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.PW.AKTEFHGIIS


  ''' <summary>
  ''' View over UIDBEABERTable that maps only the five value columns, each renamed with a
  ''' "UIDBEABER_" prefix; PKEY, REFPKEY and IDX get no view column.
  ''' </summary>
  Public Class UIDBEABERView

    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' These five fields are filled only in CreateColumns; until then they and the read-only
    ''' properties returning them are Nothing.
    ''' </summary>
    Protected _UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Used by UIDBEABERTable.CreateView when no parent row is given; every constructor passes the
    ''' same view name.
    ''' </summary>
    Public Sub New(mt As UIDBEABERTable)
      MyBase.New("P5AKTE_UIDBEABER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads accept a P5AKTE row view, a P5AKTE row, or a row view or row
    ''' of this table, and CreateView picks among them by runtime type.
    ''' </summary>
    Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
      MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
      MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As UIDBEABERRowView, relation As ModelRelation)
      MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As UIDBEABERTable.UIDBEABERRow, relation As ModelRelation)
      MyBase.New("P5AKTE_UIDBEABER", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()

      ' The CType throws InvalidCastException if the entry stored under "UIDBEABER" is not a
      ' UIDBEABERTable; that key matches the name UIDBEABERTable passes to its base constructor.
      Dim myRel As UIDBEABERTable = CType(_tables.Value("UIDBEABER"), UIDBEABERTable)
      ' Each view column wraps the table column of the same suffix, e.g. "UIDBEABER_VALUEFIC"
      ' wraps VALUEFICColumn; the Add calls fix the view's column order as VALUE, VALUEFIC,
      ' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
      _UIDBEABER_VALUEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUE", myRel.VALUEColumn)
      MyBase.Columns.Add(_UIDBEABER_VALUEColumn)
      _UIDBEABER_VALUEFICColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEFIC", myRel.VALUEFICColumn)
      MyBase.Columns.Add(_UIDBEABER_VALUEFICColumn)
      _UIDBEABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEQMODE", myRel.VALUEQMODEColumn)
      MyBase.Columns.Add(_UIDBEABER_VALUEQMODEColumn)
      _UIDBEABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEINFOCONDPARAM", myRel.VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(_UIDBEABER_VALUEINFOCONDPARAMColumn)
      _UIDBEABER_VALUEDBColumn = New ModelColumn(Of String, String)("UIDBEABER_VALUEDB", myRel.VALUEDBColumn)
      MyBase.Columns.Add(_UIDBEABER_VALUEDBColumn)

    End Sub

    Public ReadOnly Property UIDBEABER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _UIDBEABER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _UIDBEABER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _UIDBEABER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _UIDBEABER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property UIDBEABER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _UIDBEABER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a UIDBEABERRowView; an inner row that is not a UIDBEABERRow makes
    ''' the CType throw.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New UIDBEABERRowView(Me, CType(innerRow, UIDBEABERTable.UIDBEABERRow))
    End Function

    ''' <summary>
    ''' Reports the same type NewRow produces, so the two must be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(UIDBEABERRowView)
      End Get
    End Property

    ''' <summary>
    ''' Worktable holding the rows behind the view; its column fields are created with the instance
    ''' and registered in AddColumns.
    ''' </summary>
    Public Class UIDBEABERTable

      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column flagged IsPKey.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' IDX is the only non-string column.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")


      ''' <summary>
      ''' Parameterless constructor, used by Clone, creates a table with no parent; columns are
      ''' registered before InitClass is called in both constructors.
      ''' </summary>
      Protected Sub New()
        MyBase.New("UIDBEABER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("UIDBEABER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The copy comes from the parameterless constructor, so it has no parent table; only
      ''' Expressions and ExtendedProperties are copied here, not rows.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New UIDBEABERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function



      ''' <summary>
      ''' Registration order defines the table's column order: PKEY, REFPKEY, IDX, then the five
      ''' value columns as declared.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Dispatch on the runtime type of parentRow: Nothing gives a view with no parent row, and
      ''' parentRelation is not used. For example, a P5AKTERowView goes to the constructor taking
      ''' that type together with the relation. Any type not listed falls through to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim result As ObroFen.Data.ModelView

        ' The Nothing test must come first, because TypeOf on Nothing is False and would send a
        ' missing parent to MyBase.CreateView.
        If parentRow Is Nothing Then
          result = New UIDBEABERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          result = New UIDBEABERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          result = New UIDBEABERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is UIDBEABERRowView Then
          result = New UIDBEABERView(CType(parentRow, UIDBEABERRowView), parentRelation)
        ElseIf TypeOf parentRow Is UIDBEABERTable.UIDBEABERRow Then
          result = New UIDBEABERView(CType(parentRow, UIDBEABERTable.UIDBEABERRow), parentRelation)
        Else
          result = MyBase.CreateView(parentRelation, parentRow)
        End If

        Return result
      End Function

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Writes the row's RowIdentifier into the primary key column, so each row from NewRow
        ' leaves with its key already set.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result

      End Function

      ''' <summary>
      ''' New rows are always passed through InitRow before the caller sees them.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New UIDBEABERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(UIDBEABERRow)
        End Get
      End Property

      ''' <summary>
      ''' Declares this table a WorkTable kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.WorkTable
        End Get
      End Property


      ''' <summary>
      ''' Typed row: every property casts _container to UIDBEABERTable and calls the generic Get or
      ''' Set with that table's column, so a row whose container is another table type throws on
      ''' access.
      ''' </summary>
      Public Class UIDBEABERRow

        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As UIDBEABERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](Of String)(CType(_container, UIDBEABERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, UIDBEABERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, UIDBEABERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, UIDBEABERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Typed as Integer to match IDXColumn; the Of argument in Get and Set must agree with the
        ''' column's declared type.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(CType(_container, UIDBEABERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, UIDBEABERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, UIDBEABERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, UIDBEABERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, UIDBEABERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, UIDBEABERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, UIDBEABERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, UIDBEABERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, UIDBEABERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, UIDBEABERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, UIDBEABERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, UIDBEABERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

    End Class

    ''' <summary>
    ''' Row of the view: each property casts _container to UIDBEABERView and reads through the view
    ''' column, which wraps the matching table column set up in CreateColumns.
    ''' </summary>
    Public Class UIDBEABERRowView

      Inherits ModelRowView

      ''' <summary>
      ''' The display label "UIDBEABER_DESC" differs from the property name; VALUEFIC, VALUEQMODE
      ''' and VALUEINFOCONDPARAM are labelled with their table column names instead.
      ''' </summary>
      <System.ComponentModel.DisplayName("UIDBEABER_DESC")> Public Property UIDBEABER_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, UIDBEABERView).UIDBEABER_VALUEColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, UIDBEABERView).UIDBEABER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")> Public Property UIDBEABER_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, UIDBEABERView).UIDBEABER_VALUEFICColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, UIDBEABERView).UIDBEABER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEQMODE")> Public Property UIDBEABER_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, UIDBEABERView).UIDBEABER_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> Public Property UIDBEABER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, UIDBEABERView).UIDBEABER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The value column from VALUEDB carries the bare label "UIDBEABER", not its column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("UIDBEABER")> Public Property UIDBEABER_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, UIDBEABERView).UIDBEABER_VALUEDBColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, UIDBEABERView).UIDBEABER_VALUEDBColumn, value)
        End Set
      End Property


    End Class

  End Class

End Namespace
