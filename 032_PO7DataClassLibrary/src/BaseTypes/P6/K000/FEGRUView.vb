' Defines a typed table of FEGRU records and a view over it, both built on the ObroFen ModelTable
' and ModelView classes. FEGRUTable holds eight columns and gives each new row its RowIdentifier
' as primary key. Its CreateView picks a FEGRUView constructor from the runtime type of the parent
' row. FEGRUView, created under the name "K000_FEGRU", maps five string columns of that table to
' its own FEGRU_-prefixed columns in CreateColumns and wraps each table row in a FEGRURowView.
' Typed properties on FEGRURow and FEGRURowView read and write values by casting their container
' to the matching table or view class, so each row type works only inside its own container.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.K000
  Partial Public Class FEGRUView
    Inherits ObroFen.Data.Specialized.ModelView


    ''' <summary>
    ''' View-side columns, each bound in CreateColumns to the table column with the same suffix;
    ''' they stay Nothing until CreateColumns has run, and the table's PKEY, REFPKEY and IDX columns
    ''' have no counterpart here.
    ''' </summary>
    Protected _FEGRU_VALUEColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the whole table with no parent row; the other constructors pass a parent
    ''' row and relation instead, and all of them give the base the same view name "K000_FEGRU".
    ''' </summary>
    Sub New(ByVal mt As FEGRUTable)
      MyBase.New("K000_FEGRU", CType(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the static type they accept; each upcasts to
    ''' ModelRowBase, so the base receives the same kind of arguments whichever one CreateView
    ''' selects.
    ''' </summary>
    Sub New(ByVal parentRow As K000View.K000RowView, ByVal relation As ModelRelation)
      MyBase.New("K000_FEGRU", CType(parentRow, ModelRowBase), CType(relation, ModelRelation))
    End Sub


    Sub New(ByVal parentRow As K000View.K000Table.K000Row, ByVal relation As ModelRelation)
      MyBase.New("K000_FEGRU", CType(parentRow, ModelRowBase), CType(relation, ModelRelation))
    End Sub

    Sub New(ByVal parentRow As FEGRURowView, relation As ModelRelation)
      MyBase.New("K000_FEGRU", CType(parentRow, ModelRowBase), CType(relation, ModelRelation))
    End Sub

    Sub New(ByVal parentRow As FEGRUTable.FEGRURow, relation As ModelRelation)
      MyBase.New("K000_FEGRU", CType(parentRow, ModelRowBase), CType(relation, ModelRelation))
    End Sub

    Protected Overrides Sub CreateColumns()

      ' The table is looked up under "FEGRU", the name FEGRUTable passes to its base constructor
      ' in both of its constructors.
      Dim mt As FEGRUTable = _tables.Value("FEGRU")

      ' Each view column takes its own name and the source table column, so FEGRU_VALUE is backed
      ' by VALUE of the underlying row; the two trailing arguments are Nothing for all five
      ' columns.
      _FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE",
                                                       mt.VALUEColumn, Nothing, Nothing)
      Columns.Add(_FEGRU_VALUEColumn)

      _FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC",
                                                       mt.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_FEGRU_VALUEFICColumn)

      _FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE",
                                                       mt.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_FEGRU_VALUEQMODEColumn)

      _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM",
                                                       mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)

      _FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB",
                                                       mt.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_FEGRU_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Returns Nothing if read before CreateColumns has assigned the field; the four properties
    ''' below behave the same way.
    ''' </summary>
    Public ReadOnly Property FEGRU_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FEGRU_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row handed in by the base in a typed row view bound to this view; the CType
    ''' throws InvalidCastException if the inner row is not a FEGRURow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

      Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))

    End Function

    ''' <summary>
    ''' Reports FEGRURowView, the same type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(FEGRURowView)
      End Get
    End Property


    ''' <summary>
    ''' Table holding the FEGRU rows; its columns are created as field initializers and registered
    ''' by AddColumns from each constructor.
    ''' </summary>
    Public Class FEGRUTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column flagged IsPKey; IDX is the only Integer column and gets 0 as its
      ''' second argument, while every string column gets Nothing.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' In Visual Basic the field initializers above run right after MyBase.New returns, so
      ''' AddColumns finds all eight columns already created; both constructors then call InitClass
      ''' after AddColumns.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FEGRU")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the protected parameterless constructor, so the copy starts with its own
      ''' fresh set of the eight columns before being handed to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New FEGRUTable)
      End Function

      ''' <summary>
      ''' Creates the table under a K000 parent table; apart from the parent argument it sets up
      ''' columns the same way as the parameterless constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As K000View.K000Table)
        MyBase.New("FEGRU", CType(parentTable, ObroFen.Data.Specialized.ModelTable))

        AddColumns()
        InitClass()
      End Sub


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
      ''' Chooses a view constructor from the runtime type of parentRow, testing in the order shown
      ''' and taking the first match; a Nothing parent yields a whole-table view and ignores
      ''' parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New FEGRUView(Me)
        ElseIf (TypeOf parentRow Is K000View.K000RowView) Then
          Return New FEGRUView(CType(parentRow, K000View.K000RowView), parentRelation)
        ElseIf (TypeOf parentRow Is K000View.K000Table.K000Row) Then
          Return New FEGRUView(CType(parentRow, K000View.K000Table.K000Row), parentRelation)
        ElseIf (TypeOf parentRow Is FEGRURowView) Then
          Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
        ElseIf (TypeOf parentRow Is FEGRUTable.FEGRURow) Then
          Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)
        End If

        ' Any other parent row type is left to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)

      End Function


      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column and returns the same row
      ''' object, so the key comes from the row itself and not from the caller.
      ''' </summary>
      Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result


      End Function


      ''' <summary>
      ''' Creates a FEGRURow bound to this table and runs it through InitRow, so the returned row
      ''' already has its key set.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase

        Return InitRow(New FEGRURow(Me))

      End Function

      ''' <summary>
      ''' Reports FEGRURow, matching what NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FEGRURow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return CType(1, enumTableKind)
        End Get
      End Property


      ''' <summary>
      ''' Typed row of FEGRUTable; every property casts _container to FEGRUTable and passes the
      ''' matching column to the base Get or Set, so the cast throws if the row's container is any
      ''' other type.
      ''' </summary>
      Public Class FEGRURow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(ByVal table As FEGRUTable)
          MyBase.New(table)

        End Sub


        ''' <summary>
        ''' InitRow already stores RowIdentifier in the primary key column when the row is created
        ''' through NewRow; a value set here goes straight into PKEYColumn.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return MyBase.Get(Of String)(CType(_container, FEGRUTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, FEGRUTable).PKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' REFPKEY, like PKEY and IDX, has no view column, so it can be reached only through the
        ''' table row and not through FEGRURowView.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return MyBase.Get(Of String)(CType(_container, FEGRUTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, FEGRUTable).REFPKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' IDX is the only value read and written as Integer; the rest are strings.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, FEGRUTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(CType(_container, FEGRUTable).IDXColumn, value)
          End Set
        End Property


        Public Property VALUE As String
          Get
            Return MyBase.Get(Of String)(CType(_container, FEGRUTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, FEGRUTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC As String
          Get
            Return MyBase.Get(Of String)(CType(_container, FEGRUTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, FEGRUTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE As String
          Get
            Return MyBase.Get(Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM As String
          Get
            Return MyBase.Get(Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        Public Property VALUEDB As String
          Get
            Return MyBase.Get(Of String)(CType(_container, FEGRUTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, FEGRUTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'Row

    End Class 'Table


    Partial Public Class FEGRURowView
      Inherits ObroFen.Data.ModelRowView


      ''' <summary>
      ''' DisplayName from System.ComponentModel supplies the caption that property grids and data
      ''' binding show; FEGRU_VALUE is captioned "FEGRU_DESC" instead of its own name.
      ''' </summary>
      <DisplayName("FEGRU_DESC")>
      Public Property FEGRU_VALUE As String
        Get
          ' Reads through the view column that CreateColumns bound to the table's VALUE column;
          ' the cast needs _container to be a FEGRUView.
          Return Me.Get(Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The next three captions repeat the table column names VALUEFIC, VALUEQMODE and
      ''' VALUEINFOCONDPARAM without the FEGRU_ prefix.
      ''' </summary>
      <DisplayName("VALUEFIC")>
      Public Property FEGRU_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property FEGRU_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property FEGRU_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' FEGRU_VALUEDB is captioned "FEGRU", not after its column name, so it is the property shown
      ''' under the table's own name.
      ''' </summary>
      <DisplayName("FEGRU")>
      Public Property FEGRU_VALUEDB As String
        Get
          ' Backed by the table's VALUEDB column through the view column created last in
          ' CreateColumns.
          Return Me.Get(Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
        End Set
      End Property

    End Class  'Row


  End Class  'View

End Namespace
