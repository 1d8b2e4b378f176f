Imports ObroFen
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Descriptors
Imports ObroFen.Interfaces

Imports StrHlp = StringHlp.StringHelper



Namespace BaseTypes.P6.DOVE

  Partial Public Class DOVEST02View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each view column below wraps one column of the DOVEID child table. They stay Nothing until
    ''' CreateColumns runs, and both the public properties and DOVEST02RowView read them back.
    ''' </summary>
    Protected _DOVEID_VALUEColumn As ModelColumn(Of String, String)
    Protected _DOVEID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _DOVEID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _DOVEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _DOVEID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _DOVEID_VALUE1Column As ModelColumn(Of DateTime, DateTime)


#Region " Constructors "

    ''' <summary>
    ''' Gets a list of DOVEST02 rows.
    ''' </summary>
    Public Sub New(ByVal mt As DOVEST02View.DOVEST02Table)
      ' This root form builds the view over a whole DOVEST02Table, with no parent row or relation.
      ' CreateView on the table picks this overload when parentRow is Nothing.
      MyBase.New("DOVE_DOVEST02", mt)
    End Sub


    ''' <summary>
    ''' The four parent-row overloads differ only in the parent's type, and each passes the same
    ''' name, row and relation to the base. CreateView picks one by testing the runtime type of the
    ''' parent row.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ModelRelation)
      MyBase.New("DOVE_DOVEST02", parentRow, relation)
    End Sub


    Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)
      MyBase.New("DOVE_DOVEST02", parentRow, relation)
    End Sub


    ''' <summary>
    ''' A DOVEST02 row, whether a row view or a plain table row, can also act as parent, so a view
    ''' of this kind can sit under a row of its own kind.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOVEST02View.DOVEST02RowView, ByVal relation As ModelRelation)
      MyBase.New("DOVE_DOVEST02", parentRow, relation)
    End Sub


    Public Sub New(ByVal parentRow As DOVEST02View.DOVEST02Table.DOVEST02Row, ByVal relation As ModelRelation)
      MyBase.New("DOVE_DOVEST02", parentRow, relation)
    End Sub
#End Region

#Region " Columns "

    ''' <summary>
    ''' Looks the DOVEID table up by name in _tables and casts it, and CType throws an
    ''' InvalidCastException if that entry is another table type. Each view column then gets a
    ''' DOVEID_-prefixed name and is bound to the matching source column. The properties below
    ''' return real columns only after this has run.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim t As DOVEIDView.DOVEIDTable = CType(_tables("DOVEID"), DOVEIDView.DOVEIDTable)
      _DOVEID_VALUEColumn = New ModelColumn(Of String, String)("DOVEID_VALUE", t.VALUEColumn)
      Columns.Add(_DOVEID_VALUEColumn)
      _DOVEID_VALUEFICColumn = New ModelColumn(Of String, String)("DOVEID_VALUEFIC", t.VALUEFICColumn)
      Columns.Add(_DOVEID_VALUEFICColumn)
      _DOVEID_VALUEQMODEColumn = New ModelColumn(Of String, String)("DOVEID_VALUEQMODE", t.VALUEQMODEColumn)
      Columns.Add(_DOVEID_VALUEQMODEColumn)
      _DOVEID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DOVEID_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
      Columns.Add(_DOVEID_VALUEINFOCONDPARAMColumn)
      _DOVEID_VALUEDBColumn = New ModelColumn(Of String, String)("DOVEID_VALUEDB", t.VALUEDBColumn)
      Columns.Add(_DOVEID_VALUEDBColumn)
      ' VALUE1 is the one DateTime column here, and the other five carry strings.
      _DOVEID_VALUE1Column = New ModelColumn(Of DateTime, DateTime)("DOVEID_VALUE1", t.VALUE1Column)
      Columns.Add(_DOVEID_VALUE1Column)
    End Sub

#End Region

#Region " Properties "


    ''' <summary>
    ''' DOVEST02RowView reaches the view's columns through these accessors, so renaming a field or
    ''' property here means changing the row view properties too.
    ''' </summary>
    Public ReadOnly Property DOVEID_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _DOVEID_VALUEColumn
      End Get
    End Property


    Public ReadOnly Property DOVEID_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _DOVEID_VALUEFICColumn
      End Get
    End Property


    Public ReadOnly Property DOVEID_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _DOVEID_VALUEQMODEColumn
      End Get
    End Property


    Public ReadOnly Property DOVEID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _DOVEID_VALUEINFOCONDPARAMColumn
      End Get
    End Property


    Public ReadOnly Property DOVEID_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _DOVEID_VALUEDBColumn
      End Get
    End Property


    Public ReadOnly Property DOVEID_VALUE1Column() As ModelColumn(Of DateTime, DateTime)
      Get
        Return _DOVEID_VALUE1Column
      End Get
    End Property


#End Region

#Region " Methods "

    ''' <summary>
    ''' Runs the base registration for the loadable passed in first. It then registers this view
    ''' again against the DOVEID table taken from Tables. That entry is cast to ILoadable, and the
    ''' cast throws if it is of another type.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(ByVal loadable As ObroFen.Interfaces.ILoadable)
      MyBase.AddLoadedHandler(loadable)
      ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Me.Tables("DOVEID"), ObroFen.Interfaces.ILoadable))
    End Sub


    ''' <summary>
    ''' Wraps a table row in a DOVEST02RowView owned by this view. Because of the cast the inner row
    ''' has to be a DOVEST02Row, and RowType below reports the same wrapper type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New DOVEST02RowView(Me, CType(innerRow, DOVEST02View.DOVEST02Table.DOVEST02Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(DOVEST02RowView)
      End Get
    End Property


#End Region

#Region " DOVEST02 "

    ''' <summary>
    ''' Holds the key and ordering columns of each DOVEST02 row and owns the DOVEID child table.
    ''' Rows look up their DOVEID children through that table's REFPKEY index.
    ''' </summary>
    Public Class DOVEST02Table
      Inherits ObroFen.Data.Specialized.ModelTable


#Region " Constructors "

      ''' <summary>
      ''' Gets a list of DOVEST02 rows.
      ''' </summary>
      Protected Sub New()
        ' This bare constructor is the one Clone uses. It adds the four own columns but leaves out
        ' the DOVEID child table and the relation that the public constructor builds.
        MyBase.New("DOVEST02")
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' The steps run in a fixed order. Columns come first so that Columns("PKEY") exists, then
      ''' the child table, then the relation joining PKEY here to REFPKEY of DOVEID, and InitClass
      ''' last.
      ''' </summary>
      Public Sub New(ByVal parentTable As DOVEView.DOVETable)
        MyBase.New("DOVEST02", parentTable)
        AddColumns()
        CreateChildTables()
        CreateRelation("DOVEST02_DOVEID", Me.Columns("PKEY"), Me.Column("DOVEID", "REFPKEY"), True)
        InitClass()
      End Sub
#End Region

#Region " Clone "

      ''' <summary>
      ''' Passes a fresh table from the protected constructor to InitClone and returns what
      ''' InitClone returns.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New DOVEST02Table)
      End Function

#End Region

#Region " Columns "

      ''' <summary>
      ''' These four are the only columns this table holds itself. The DOVEID values reach the view
      ''' through the child table.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)

      End Sub

      ''' <summary>
      ''' PKEY is flagged as the primary key, and DOVEID child rows point back at its value through
      ''' their REFPKEY column.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

#End Region

#Region " Child Tables "

      Protected Overridable Sub CreateChildTables()
        ' The DOVEID table is constructed with this table passed in, and nothing else is done with
        ' the local. This happens before CreateRelation in the public constructor names a DOVEID
        ' column.
        Dim t As New DOVEIDView.DOVEIDTable(Me)

      End Sub


#End Region

#Region " Create View "

      ''' <summary>
      ''' Chooses the view constructor by the runtime type of parentRow, testing the two DOVE types
      ''' first and then the two DOVEST02 types. With no parent row the relation argument is
      ''' ignored, and any other row type is handed to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView


        If parentRow Is Nothing Then
          Return New DOVEST02View(Me)

        ElseIf TypeOf (parentRow) Is DOVEView.DOVERowView Then
          Return New DOVEST02View(CType(parentRow, DOVEView.DOVERowView), parentRelation)

        ElseIf TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then
          Return New DOVEST02View(CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)

        ElseIf TypeOf (parentRow) Is DOVEST02View.DOVEST02RowView Then
          Return New DOVEST02View(CType(parentRow, DOVEST02View.DOVEST02RowView), parentRelation)

        ElseIf TypeOf (parentRow) Is DOVEST02View.DOVEST02Table.DOVEST02Row Then
          Return New DOVEST02View(CType(parentRow, DOVEST02View.DOVEST02Table.DOVEST02Row), parentRelation)

        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function
#End Region

#Region " Init Row Values "

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Writes the row's RowIdentifier into the key column, so a row made by NewRow below
        ' already has its key set.
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region

#Region " New Row "

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New DOVEST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(DOVEST02Row)
        End Get
      End Property


#End Region

#Region " Properties "

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.View
        End Get
      End Property

#End Region

#Region " Row "

      Public Class DOVEST02Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As DOVEST02Table)
          MyBase.New(table)
        End Sub

#Region " Properties "

        ''' <summary>
        ''' Each property casts _container to DOVEST02Table to reach its column, so these rows work
        ''' only inside a table of that type.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, DOVEST02Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, DOVEST02Table).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, DOVEST02Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, DOVEST02Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN() As String
          Get
            Return Me.[Get](Of String)(CType(Me._container, DOVEST02Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, DOVEST02Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.[Get](Of Integer)(CType(Me._container, DOVEST02Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.[Set](CType(Me._container, DOVEST02Table).IDXColumn, value)
          End Set
        End Property
#End Region

#Region " Child Rows "

        ''' <summary>
        ''' As the default indexer, row(i) returns the i-th DOVEID child, found through the REFPKEY
        ''' index with this row's PKEY as the key. With ensureRow set, missing children are created
        ''' until the list has rowIndex + 1 entries. For example, with one existing child and
        ''' rowIndex 3 it adds rows with IDX 1, 2 and 3 and returns the last one. Without ensureRow,
        ''' an index past the end gives Nothing.
        ''' </summary>
        Default Public Overloads ReadOnly Property DOVEID_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As DOVEIDView.DOVEIDTable.DOVEIDRow
          Get
            Dim r As DOVEIDView.DOVEIDTable.DOVEIDRow

            Dim t As DOVEIDView.DOVEIDTable = CType(Me.GetSafeChildTableProperties("DOVEID"), DOVEIDView.DOVEIDTable)
            Dim l As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
            If l.Count > rowIndex Then
              r = CType(l.Item(rowIndex), DOVEIDView.DOVEIDTable.DOVEIDRow)
            ElseIf ensureRow Then
              ' The loop ends only if the collection l grows as AddRow adds each row. IDX takes
              ' the count before each add, so new indexes follow on from the existing rows without
              ' gaps.
              While l.Count <= rowIndex
                r = CType(t.NewRow, DOVEIDView.DOVEIDTable.DOVEIDRow)
                ' Format "N" writes the GUID as 32 hex digits with no hyphens, and that string
                ' becomes the new child's key.
                r.PKEY = System.Guid.NewGuid.ToString("N")
                r.REFPKEY = Me.PKEY
                r.IDX = l.Count
                t.AddRow(r)
              End While
            Else
              r = Nothing
            End If
            Return r
          End Get
        End Property


        Public ReadOnly Property DOVEID_Rows() As System.Collections.Generic.IEnumerable(Of DOVEIDView.DOVEIDTable.DOVEIDRow)
          Get
            Dim t As DOVEIDView.DOVEIDTable = CType(Me.GetSafeChildTableProperties("DOVEID"), DOVEIDView.DOVEIDTable)
            ' Uses the same REFPKEY lookup as the indexer, typed as DOVEIDRow, and never creates
            ' rows.
            Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DOVEIDView.DOVEIDTable.DOVEIDRow)()
          End Get
        End Property

#End Region

      End Class

#End Region

    End Class


#End Region

#Region " View Row "

    Partial Public Class DOVEST02RowView
      Inherits ObroFen.Data.ModelRowView

#Region " Properties "

      ''' <summary>
      ''' Gets a value for DOVEID_VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("DOVEID_DESC")> _
      Public Property DOVEID_VALUE() As String
        Get
          ' Reads through the view's column, which is bound to the DOVEID VALUE column. The
          ' DisplayName shown for this property is DOVEID_DESC, not the property's own name.
          Return MyBase.Get(Of String)(CType(Me._container, DOVEST02View).DOVEID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          ' The setter writes through the same view column. The summary above says only "Gets",
          ' but the property can be set as well.
          MyBase.Set(CType(Me._container, DOVEST02View).DOVEID_VALUEColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Gets a value for DOVEID_VALUEFIC.
      ''' </summary>
      <System.ComponentModel.DisplayName("DOVEID_VALUEFIC")> _
      Public Property DOVEID_VALUEFIC() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, DOVEST02View).DOVEID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, DOVEST02View).DOVEID_VALUEFICColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Gets a value for DOVEID_VALUEQMODE.
      ''' </summary>
      <System.ComponentModel.DisplayName("DOVEID_VALUEQMODE")> _
      Public Property DOVEID_VALUEQMODE() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, DOVEST02View).DOVEID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, DOVEST02View).DOVEID_VALUEQMODEColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Gets a value for DOVEID_VALUEINFOCONDPARAM.
      ''' </summary>
      <System.ComponentModel.DisplayName("DOVEID_VALUEINFOCONDPARAM")> _
      Public Property DOVEID_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, DOVEST02View).DOVEID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, DOVEST02View).DOVEID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Gets a value for DOVEID_VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("DOVEID")> _
      Public Property DOVEID_VALUEDB() As String
        Get
          ' The DisplayName here is DOVEID, so a bound display labels this value differently from
          ' the property name DOVEID_VALUEDB.
          Return MyBase.Get(Of String)(CType(Me._container, DOVEST02View).DOVEID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, DOVEST02View).DOVEID_VALUEDBColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Gets a value for DOVEID_VALUE1.
      ''' </summary>
      <System.ComponentModel.DisplayName("DOVEID_VALUE1")> _
      Public Property DOVEID_VALUE1() As System.DateTime
        Get
          ' This is the only DateTime property of the row view, and its Get and Set both go
          ' through the view's DOVEID_VALUE1 column.
          Return MyBase.Get(Of DateTime)(CType(Me._container, DOVEST02View).DOVEID_VALUE1Column)
        End Get
        Set(ByVal value As System.DateTime)
          MyBase.Set(CType(Me._container, DOVEST02View).DOVEID_VALUE1Column, value)
        End Set
      End Property

#End Region

    End Class

#End Region

  End Class

End Namespace
