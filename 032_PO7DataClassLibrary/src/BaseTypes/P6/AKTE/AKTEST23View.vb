' Exposes AKTEST23 rows, each with one linked MENGEID row, as a flat view whose columns mix fields
' from both tables. AKTEST23Table builds its columns, then creates the MENGEID child table, then
' relates its PKEY to MENGEID.REFPKEY. AKTEST23View later finds both tables by name and binds one
' view column to each shown table column. The table's CreateView picks the view constructor from
' the runtime type of the parent row. AKTEST23Row.MENGEID_Row finds the linked MENGEID row, or
' creates and adds one on first access.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE
Public Class AKTEST23View
  Inherits ObroFen.Data.Specialized.ModelView
  ''' <summary>
  ''' These six column fields stay Nothing until CreateColumns runs, so the matching public
  ''' properties also return Nothing before then.
  ''' </summary>
  Protected _AKTEST23_MENGEVALUEColumn As ModelColumn(Of Decimal, Decimal)
  Protected _MENGEID_VALUEColumn As ModelColumn(Of String, String)
  Protected _MENGEID_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _MENGEID_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _MENGEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _MENGEID_VALUEDBColumn As ModelColumn(Of String, String)

#Region " Constructors "

  ''' <summary>
  ''' Builds a view straight over a table with no parent row; CreateView uses this when its
  ''' parentRow is Nothing.
  ''' </summary>
  Public Sub New(ByVal mt As AKTEST23View.AKTEST23Table)
    MyBase.New("AKTE_AKTEST23", mt)
  End Sub

  ''' <summary>
  ''' All the parent-row constructors pass the same view name and differ only in the parent row
  ''' type, so CreateView can pick one without a cast to a common type.
  ''' </summary>
  Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST23", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST23", parentRow, relation)
  End Sub

  ''' <summary>
  ''' The parent here is itself an AKTEST23 row view, so a view of this kind can also hang under one
  ''' of its own rows.
  ''' </summary>
  Public Sub New(ByVal parentRow As AKTEST23RowView, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST23", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As AKTEST23View.AKTEST23Table.AKTEST23Row, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST23", parentRow, relation)
  End Sub

#End Region

#Region " AddColumns "

  ''' <summary>
  ''' Each view column wraps one table column, and Columns.Add order fixes the view's column order:
  ''' first the AKTEST23 value, then the five MENGEID fields. A table registered under either key
  ''' with a different type makes CType throw InvalidCastException.
  ''' </summary>
  Protected Overrides Sub CreateColumns()

    ' The keys "AKTEST23" and "MENGEID" are the names that AKTEST23Table and MENGEIDTable pass to
    ' their base constructors.
    Dim tab1 As AKTEST23Table = CType(_tables.Value("AKTEST23"), AKTEST23Table)
    Dim tab2 As MENGEIDTable = CType(_tables.Value("MENGEID"), MENGEIDTable)

    _AKTEST23_MENGEVALUEColumn = New ModelColumn(Of Decimal, Decimal)("AKTEST23_MENGEVALUE", tab1.MENGEVALUEColumn)
    Me.Columns.Add(_AKTEST23_MENGEVALUEColumn)

    ' MENGEID_VALUE reads MENGEID.VALUE. AKTEST23Row.MENGEID_DESC also reads VALUE, while
    ' MENGEID_VALUEDB below reads the stored id.
    _MENGEID_VALUEColumn = New ModelColumn(Of String, String)("MENGEID_VALUE", tab2.VALUEColumn)
    Me.Columns.Add(_MENGEID_VALUEColumn)

    _MENGEID_VALUEFICColumn = New ModelColumn(Of String, String)("MENGEID_VALUEFIC", tab2.VALUEFICColumn)
    Me.Columns.Add(_MENGEID_VALUEFICColumn)

    _MENGEID_VALUEQMODEColumn = New ModelColumn(Of String, String)("MENGEID_VALUEQMODE", tab2.VALUEQMODEColumn)
    Me.Columns.Add(_MENGEID_VALUEQMODEColumn)

    _MENGEID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MENGEID_VALUEINFOCONDPARAM", tab2.VALUEINFOCONDPARAMColumn)
    Me.Columns.Add(_MENGEID_VALUEINFOCONDPARAMColumn)

    _MENGEID_VALUEDBColumn = New ModelColumn(Of String, String)("MENGEID_VALUEDB", tab2.VALUEDBColumn)
    Me.Columns.Add(_MENGEID_VALUEDBColumn)

  End Sub

  Public ReadOnly Property AKTEST23_MENGEVALUEColumn As ModelColumn(Of Decimal, Decimal)
    Get
      Return _AKTEST23_MENGEVALUEColumn
    End Get
  End Property

  Public ReadOnly Property MENGEID_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _MENGEID_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property MENGEID_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _MENGEID_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property MENGEID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _MENGEID_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property MENGEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _MENGEID_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property MENGEID_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _MENGEID_VALUEDBColumn
    End Get
  End Property

#End Region

#Region " NewRow "

  ''' <summary>
  ''' DirectCast throws if innerRow is not an AKTEST23Row, so the view only wraps rows from
  ''' AKTEST23Table.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    Return New AKTEST23RowView(Me, DirectCast(innerRow, AKTEST23View.AKTEST23Table.AKTEST23Row))
  End Function

  ''' <summary>
  ''' Must name the same type that NewRow returns.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(AKTEST23RowView)
    End Get
  End Property

#End Region

#Region " Table AKTEST23 "

  Public Class AKTEST23Table
    Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' IsPKey marks this column as the primary key, which InitRow fills from the row identifier.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
    Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
    Public ReadOnly MENGEVALUEColumn As New ModelColumn(Of Decimal)("MENGEVALUE")

#Region " Constructors "

    ''' <summary>
    ''' Used only by Clone. It skips CreateChildTables and the relation, so a table made this way
    ''' gets no MENGEID child from this constructor.
    ''' </summary>
    Protected Sub New()
      MyBase.New("AKTEST23")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The order matters. PKEY has to exist before CreateRelation refers to it, and the MENGEID
    ''' child table has to exist before Me.Column("MENGEID", "REFPKEY") can find it. InitClass comes
    ''' last.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTEView.AKTETable)
      MyBase.New("AKTEST23", parentTable)
      AddColumns()
      CreateChildTables()
      ' Links each AKTEST23 row's PKEY to MENGEID rows whose REFPKEY holds the same text.
      CreateRelation("AKTEST23_MENGEID",
                      Columns.Column("PKEY"),
                      Me.Column("MENGEID", "REFPKEY"),
                      True)
      InitClass()
    End Sub

#End Region

#Region " Clone "

    ''' <summary>
    ''' InitClone receives an instance from the protected constructor, so no child table or relation
    ''' is built here.
    ''' </summary>
    Public Overrides Function Clone() As ModelTable
      Return Me.InitClone(New AKTEST23Table)
    End Function

#End Region

#Region " AddColumns "

    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(REFPKEYMAINColumn)
      Columns.Add(IDXColumn)
      Columns.Add(MENGEVALUEColumn)
    End Sub

#End Region

#Region " CreateChildTables "

    ''' <summary>
    ''' The local is never read again. Later code finds the child table by the name "MENGEID",
    ''' through Me.Column and GetSafeChildTableProperties. Overridable, so a subclass can build
    ''' other children.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim result As New MENGEIDTable(Me)
    End Sub

#End Region

#Region " CreateView "

    ''' <summary>
    ''' Dispatches on the runtime type of parentRow to the matching typed constructor. With no
    ''' parent row, parentRelation is ignored. Row types not listed fall through to the base
    ''' implementation.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      If parentRow Is Nothing Then
        Return New AKTEST23View(Me)
      ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
        Return New AKTEST23View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
      ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
        Return New AKTEST23View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
      ElseIf TypeOf parentRow Is AKTEST23View.AKTEST23RowView Then
        Return New AKTEST23View(DirectCast(parentRow, AKTEST23View.AKTEST23RowView), parentRelation)
      ElseIf TypeOf parentRow Is AKTEST23View.AKTEST23Table.AKTEST23Row Then
        Return New AKTEST23View(DirectCast(parentRow, AKTEST23View.AKTEST23Table.AKTEST23Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

#End Region

#Region " NewRow "

    ''' <summary>
    ''' Writes the row identifier into the primary key, so a new row has a PKEY before any caller
    ''' sets one.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
      result.Item(MyBase.PrimaryKeyColumn) = (result.RowIdentifier)
      Return result
    End Function

    ''' <summary>
    ''' The new row is typed and initialised but not added to the table; callers still have to add
    ''' it, as MENGEID_Row does with AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New AKTEST23Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST23Row)
      End Get
    End Property

    ''' <summary>
    ''' Marks this table as an ordinary child, unlike MENGEIDTable, which reports ChildProperty.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As patConstants.enumTableKind
      Get
        Return patConstants.enumTableKind.Child
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Every property casts _container to AKTEST23Table to reach its column fields, so these
    ''' accessors only work while the row belongs to that table type.
    ''' </summary>
    Public Class AKTEST23Row
      Inherits ModelRow
      Public Sub New(ByVal table As AKTEST23Table)
        MyBase.New(table)
      End Sub

#Region " My properties "

      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, AKTEST23Table).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST23Table).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, AKTEST23Table).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST23Table).REFPKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEYMAIN() As String
        Get
          Return Me.Get(Of String)(CType(_container, AKTEST23Table).REFPKEYMAINColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, AKTEST23Table).REFPKEYMAINColumn, value)
        End Set
      End Property
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, AKTEST23Table).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(_container, AKTEST23Table).IDXColumn, value)
        End Set
      End Property
      Public Property MENGEVALUE() As Decimal
        Get
          Return Me.Get(Of Decimal)(CType(_container, AKTEST23Table).MENGEVALUEColumn)
        End Get
        Set(ByVal value As Decimal)
          Me.Set(CType(_container, AKTEST23Table).MENGEVALUEColumn, value)
        End Set
      End Property

#End Region

#Region " Child properties "

      ''' <summary>
      ''' Looks up MENGEID rows through the REFPKEY index using this row's PKEY and returns the
      ''' first match; if several match, the rest are ignored. With none, even a plain read creates,
      ''' links and adds a new row. For example, with PKEY "A" and no match, the getter adds a
      ''' MENGEID row with REFPKEY "A" and returns it.
      ''' </summary>
      Public ReadOnly Property MENGEID_Row() As MENGEIDTable.MENGEIDRow
        Get
          Dim tab As MENGEIDTable = CType(GetSafeChildTableProperties("MENGEID"), MENGEIDTable)
          Dim tresult As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(PKEY)
          If tresult.Count <> 0 Then
            Return CType(tresult(0), MENGEIDTable.MENGEIDRow)
          Else
            Dim result As MENGEIDTable.MENGEIDRow = CType(tab.NewRow, MENGEIDTable.MENGEIDRow)
            ' Replaces the PKEY that InitRow copied from the row identifier with a new GUID in "N"
            ' form, 32 hex digits with no hyphens.
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            tab.AddRow(result)
            Return result
          End If
        End Get
      End Property

      ''' <summary>
      ''' The getter and the setter both go through MENGEID_Row, so either one can add a MENGEID
      ''' row. The getter returns the stored id, VALUEDB.
      ''' </summary>
      Public Property MENGEID() As String
        Get
          Return MENGEID_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With MENGEID_Row
            ' Writes only when Compare.String reports a difference. An equal value leaves both
            ' fields alone, so a VALUE that differs from VALUEDB survives. Otherwise both fields
            ' get the new text, so MENGEID_DESC then returns the same string.
            If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
              .VALUEDB = value
              .VALUE = value
            End If

          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE, which the MENGEID setter overwrites with the id text. A description that
      ''' differs from the id has to be written to VALUE directly.
      ''' </summary>
      Public ReadOnly Property MENGEID_DESC() As String
        Get
          Return MENGEID_Row.VALUE
        End Get
      End Property

#End Region


    End Class

  End Class

#End Region

#Region " Table MENGEID "

  ''' <summary>
  ''' Holds the MENGEID data for AKTEST23 rows, one row per parent as MENGEID_Row uses it, matched
  ''' by REFPKEY equal to the parent's PKEY.
  ''' </summary>
  Public Class MENGEIDTable
    Inherits ObroFen.Data.Specialized.ModelTable
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#Region " Constructors "

    Protected Sub New()
      MyBase.New("MENGEID")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Unlike AKTEST23Table, it builds no child tables and no relation; the parent table creates
    ''' the relation after this constructor returns.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTEST23View.AKTEST23Table)
      MyBase.New("MENGEID", parentTable)
      AddColumns()
      InitClass()
    End Sub

#End Region

#Region " Clone "

    Public Overrides Function Clone() As ModelTable
      Return Me.InitClone(New MENGEIDTable)
    End Function

#End Region

#Region " AddColumns "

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

#End Region

#Region " NewRow "

    ''' <summary>
    ''' Same rule as in AKTEST23Table. MENGEID_Row then overwrites this PKEY with a GUID.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
      result.Item(MyBase.PrimaryKeyColumn) = (result.RowIdentifier)
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New MENGEIDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(MENGEIDRow)
      End Get
    End Property

    ''' <summary>
    ''' ChildProperty marks a table whose single row acts as properties of its parent row.
    ''' MENGEID_Row relies on this by reading only the first match.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As patConstants.enumTableKind
      Get
        Return patConstants.enumTableKind.ChildProperty
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Like AKTEST23Row, each accessor casts _container to MENGEIDTable to reach its column.
    ''' </summary>
    Public Class MENGEIDRow
      Inherits ModelRow
      Public Sub New(ByVal table As MENGEIDTable)
        MyBase.New(table)
      End Sub

#Region " My properties "

      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, MENGEIDTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, MENGEIDTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, MENGEIDTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, MENGEIDTable).REFPKEYColumn, value)
        End Set
      End Property
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, MENGEIDTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(_container, MENGEIDTable).IDXColumn, value)
        End Set
      End Property
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(_container, MENGEIDTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, MENGEIDTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(_container, MENGEIDTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, MENGEIDTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(_container, MENGEIDTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, MENGEIDTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(_container, MENGEIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, MENGEIDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB holds the stored id that AKTEST23Row.MENGEID reads and writes. AKTEST23Row's
      ''' MENGEID setter changes it together with VALUE.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(_container, MENGEIDTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, MENGEIDTable).VALUEDBColumn, value)
        End Set
      End Property

#End Region

    End Class

  End Class

#End Region

#Region " AKTEST23RowView "

  Partial Public Class AKTEST23RowView
    Inherits ModelRowView

    ''' <summary>
    ''' The DisplayName attributes name what bound controls show. Here MENGEID_VALUE shows as
    ''' "MENGEID_DESC" and MENGEID_VALUEDB as "MENGEID", matching the row properties that read the
    ''' same fields.
    ''' </summary>
    <System.ComponentModel.DisplayName("MENGEVALUE")>
    Public Property AKTEST23_MENGEVALUE As Decimal
      Get
        ' Reads through the view column built in CreateColumns, so _container must be an
        ' AKTEST23View on which CreateColumns has run.
        Return Me.Get(Of Decimal)(CType(_container, AKTEST23View).AKTEST23_MENGEVALUEColumn)
      End Get
      Set(ByVal value As Decimal)
        Me.Set(Of Decimal)(CType(_container, AKTEST23View).AKTEST23_MENGEVALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("MENGEID_DESC")>
    Public Property MENGEID_VALUE As String
      Get
        Return Me.Get(Of String)(CType(_container, AKTEST23View).MENGEID_VALUEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, AKTEST23View).MENGEID_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("MENGEID_VALUEFIC")>
    Public Property MENGEID_VALUEFIC As String
      Get
        Return Me.Get(Of String)(CType(_container, AKTEST23View).MENGEID_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, AKTEST23View).MENGEID_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("MENGEID_VALUEQMODE")>
    Public Property MENGEID_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(CType(_container, AKTEST23View).MENGEID_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, AKTEST23View).MENGEID_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("MENGEID_VALUEINFOCONDPARAM")>
    Public Property MENGEID_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(CType(_container, AKTEST23View).MENGEID_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, AKTEST23View).MENGEID_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Setting this writes only VALUEDB. Unlike AKTEST23Row.MENGEID, it does not copy the text into
    ''' VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("MENGEID")>
    Public Property MENGEID_VALUEDB As String
      Get
        Return Me.Get(Of String)(CType(_container, AKTEST23View).MENGEID_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, AKTEST23View).MENGEID_VALUEDBColumn, value)
      End Set
    End Property

  End Class

#End Region

End Class
End Namespace
