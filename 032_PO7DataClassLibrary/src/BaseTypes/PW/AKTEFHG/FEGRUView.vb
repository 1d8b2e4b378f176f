' Exposes FEGRU records that belong to a P5AKTE record, through a typed table and a view named
' P5AKTE_FEGRU. FEGRUTable owns the eight stored columns and builds FEGRURow objects, whose
' primary key is filled from the row identifier. FEGRUView maps five of those columns to
' FEGRU_-prefixed view columns and wraps each inner row in a FEGRURowView. A view is built either
' straight from a table or through FEGRUTable.CreateView, which picks the constructor by the
' runtime type of the parent row. The typed properties on both row classes read and write through
' the generic Get/Set helpers, using as keys the column objects held by their container.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.PW.AKTE

Namespace BaseTypes.PW.AKTEFHG

  Partial Public Class FEGRUView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Views the table on its own, without a parent row; CreateView uses this form when it is given
    ''' no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUTable)
      MyBase.New("P5AKTE_FEGRU", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the parent's type. This lets CreateView pass
    ''' a P5AKTE row or a FEGRU row, either as a row view or as a plain table row, together with the
    ''' relation that links it.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, _
                   ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_FEGRU", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, _
                   ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, _
                   ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_FEGRU", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, _
                   ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_FEGRU", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's columns from the table registered under FEGRU, which must be a FEGRUTable
    ''' for the assignment to succeed. Each ModelColumn(Of String, String) pairs a view-side name
    ''' with the table column it reads. Only the five VALUE columns are mapped, so PKEY, REFPKEY and
    ''' IDX cannot be reached through this view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim tbl As FEGRUTable = Me.Tables("FEGRU")

      '_FEGRU_VALUEColumn
      _FEGRU_VALUEColumn = _
          New ModelColumn(Of String, String)( _
              "FEGRU_VALUE", _
              tbl.VALUEColumn)
      Me.Columns.Add(_FEGRU_VALUEColumn)
      '_FEGRU_VALUEFICColumn
      _FEGRU_VALUEFICColumn = _
          New ModelColumn(Of String, String)( _
              "FEGRU_VALUEFIC", _
              tbl.VALUEFICColumn)
      Me.Columns.Add(_FEGRU_VALUEFICColumn)
      '_FEGRU_VALUEQMODEColumn
      _FEGRU_VALUEQMODEColumn = _
          New ModelColumn(Of String, String)( _
              "FEGRU_VALUEQMODE", _
              tbl.VALUEQMODEColumn)
      Me.Columns.Add(_FEGRU_VALUEQMODEColumn)
      '_FEGRU_VALUEINFOCONDPARAMColumn
      _FEGRU_VALUEINFOCONDPARAMColumn = _
          New ModelColumn(Of String, String)( _
              "FEGRU_VALUEINFOCONDPARAM", _
              tbl.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
      '_FEGRU_VALUEDBColumn
      _FEGRU_VALUEDBColumn = _
          New ModelColumn(Of String, String)( _
              "FEGRU_VALUEDB", _
              tbl.VALUEDBColumn)
      Me.Columns.Add(_FEGRU_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The five Column properties return the fields assigned in CreateColumns and are Nothing until
    ''' it has run. FEGRURowView uses them as keys for its Get and Set calls.
    ''' </summary>
    Public ReadOnly Property FEGRU_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The base view calls this with a row of the underlying table; the DirectCast throws
    ''' InvalidCastException if that row is not a FEGRURow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New FEGRURowView(Me, DirectCast(innerRow, FEGRUView.FEGRUTable.FEGRURow))
    End Function

    ''' <summary>
    ''' Must name the same wrapper type that NewRow creates, so the two change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FEGRURowView)
      End Get
    End Property

    Partial Public Class FEGRUTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The column objects are created per table instance as ReadOnly fields, and FEGRURow uses
      ''' these instances as keys, so a row must be read through the table that created it. The
      ''' second argument is the default value: Nothing for the strings and 0 for IDX. PKEY is the
      ''' only column flagged IsPKey.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of String) = _
          New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public Readonly REFPKEYColumn As ModelColumn(Of String) = _
          New ModelColumn(Of String)("REFPKEY", Nothing)
      Public Readonly IDXColumn As ModelColumn(Of Integer) = _
          New ModelColumn(Of Integer)("IDX", 0)
      Public Readonly VALUEColumn As ModelColumn(Of String) = _
          New ModelColumn(Of String)("VALUE", Nothing)
      Public Readonly VALUEFICColumn As ModelColumn(Of String) = _
          New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public Readonly VALUEQMODEColumn As ModelColumn(Of String) = _
          New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = _
          New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public Readonly VALUEDBColumn As ModelColumn(Of String) = _
          New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' AddColumns runs before InitClass, so all eight columns are already registered when
      ''' InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FEGRU")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Ties the table to its P5AKTE parent table; the parameterless form has no parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("FEGRU", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The copy comes from the parameterless constructor, so it has the eight columns but no
      ''' parent table. Only Expressions and ExtendedProperties are carried over, and no rows are
      ''' copied here.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim dst As ObroFen.Data.ModelTable = New FEGRUTable()
        Me.Expressions.CopyTo(dst.Expressions)
        Me.ExtendedProperties.CopyTo(dst.ExtendedProperties)
        Return dst
      End Function

      ''' <summary>
      ''' The order of the Add calls sets the column order: PKEY first, then REFPKEY, IDX and the
      ''' five VALUE columns.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Tests the parent row's runtime type in the order shown and returns a FEGRUView built by
      ''' the matching constructor. For example, a P5AKTERowView parent yields a view bound to that
      ''' row and parentRelation, and a Nothing parent yields a view over this whole table. A parent
      ''' of any other type falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                           ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New FEGRUView(Me)
        If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then Return New FEGRUView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then Return New FEGRUView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        If TypeOf parentRow Is FEGRUView.FEGRURowView Then Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRURowView), parentRelation)
        If TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow Then Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the table's PrimaryKeyColumn, so each row made by
      ''' NewRow has a key before any other value is set.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every new row passes through InitRow; a FEGRURow built directly with its constructor skips
      ''' the key assignment.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FEGRURow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(FEGRURow)
        End Get
      End Property

      ''' <summary>
      ''' Every FEGRU table reports the fixed kind Bf.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.Bf
        End Get
      End Property

      ''' <summary>
      ''' Typed row for FEGRUTable. Each property casts _container to FEGRUTable and passes that
      ''' table's own column object to the base Get/Set, so access throws InvalidCastException when
      ''' the container is another table type.
      ''' </summary>
      Public Class FEGRURow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As FEGRUTable)
          MyBase.new(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, FEGRUTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FEGRUTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, FEGRUTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FEGRUTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is the only non-string column, and its column default is 0 rather than Nothing.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, FEGRUTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            [Set](Of Integer)(DirectCast(_container, FEGRUTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, FEGRUTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FEGRUTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(DirectCast(_container, FEGRUTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FEGRUTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, FEGRUTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FEGRUTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(DirectCast(_container, FEGRUTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FEGRUTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class FEGRURowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName sets the caption that property grids and data-bound controls show. Here
      ''' FEGRU_VALUE is captioned FEGRU_DESC, so captions and property names do not always match.
      ''' Each property reads through the view column, not the table column, after casting
      ''' _container to FEGRUView.
      ''' </summary>
      <System.ComponentModel.DisplayName("FEGRU_DESC")> _
      Public Property FEGRU_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEFIC")> _
      Public Property FEGRU_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEQMODE")> _
      Public Property FEGRU_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
      Public Property FEGRU_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The caption FEGRU belongs to the VALUEDB column, not to the VALUE column.
      ''' </summary>
      <System.ComponentModel.DisplayName("FEGRU")> _
      Public Property FEGRU_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
        End Set
      End Property

    End Class

    ''' <summary>
    ''' Assigned in CreateColumns and returned by the Column properties; they stay Nothing until
    ''' that method runs.
    ''' </summary>
    Protected _FEGRU_VALUEColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)
  End Class

End Namespace
