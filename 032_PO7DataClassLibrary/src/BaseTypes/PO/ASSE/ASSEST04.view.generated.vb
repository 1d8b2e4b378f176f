' Defines a view that joins each ASSEST04 row with one TXTID detail row and shows six text
' columns: one from ASSEST04 and five from TXTID under names prefixed with TXTID_. ASSEST04Table
' holds the main rows. When it is built with a parent ASSE table, it also creates a TXTID child
' table and links TXTID.REFPKEY to its own PKEY. Both tables key each new row from its
' RowIdentifier, and each new TXTID row made through TXTID_Row then gets a GUID key. ASSEST04Row
' reaches its detail row through TXTID_Row, which creates and adds the row when none exists, so
' even reading TXTID or TXTID_DESC can change the TXTID table. ASSEST04RowView reads and writes
' through the view's columns, and ASSEST04Table.CreateView chooses the view constructor from the
' runtime type of the parent row.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Common

Namespace BaseTypes.PO.ASSE
  ''' <summary>
  ''' Every constructor passes the same view name "ASSE_ASSEST04" to the base class and differs only
  ''' in what the view is tied to.
  ''' </summary>
  Public Class ASSEST04View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Assigned only in CreateColumns, so the matching public properties return Nothing until that
    ''' override has run.
    ''' </summary>
    Protected _TXTVALUEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view straight over the table with no parent row; CreateView takes this path when
    ''' the parent row is Nothing.
    ''' </summary>
    Sub New(ByVal mt As ASSEST04Table)
      MyBase.New("ASSE_ASSEST04", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads accept an ASSE row view, an ASSE row, an ASSEST04 row view or
    ''' an ASSEST04 row, each with the relation that limits the rows; CreateView chooses one of them
    ''' by runtime type.
    ''' </summary>
    Sub New(ByVal parentRow As ASSEView.ASSERowView, ByVal relation As ModelRelation)
      MyBase.New("ASSE_ASSEST04", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As ASSEView.ASSETable.ASSERow, ByVal relation As ModelRelation)
      MyBase.New("ASSE_ASSEST04", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As ASSEST04RowView, ByVal relation As ModelRelation)
      MyBase.New("ASSE_ASSEST04", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As ASSEST04Table.ASSEST04Row, ByVal relation As ModelRelation)
      MyBase.New("ASSE_ASSEST04", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds one view column per exposed field and binds each to a source column, either the main
    ''' ASSEST04 column or one of the TXTID detail columns; the order of the Columns.Add calls is
    ''' the order of the view's Columns collection.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Both tables are fetched by name from _tables; if an entry is of another type CType throws,
      ' and if it is Nothing the later column access fails.
      Dim tab_ASSEST04 As ASSEST04Table = CType(_tables.Value("ASSEST04"), ASSEST04Table)
      Dim tab_TXTID As TXTIDTable = CType(_tables.Value("TXTID"), TXTIDTable)

      _TXTVALUEColumn = New ModelColumn(Of String, String)(
            "TXTVALUE",
            tab_ASSEST04.TXTVALUEColumn,
            Nothing,
            Nothing
            )
      Me.Columns.Add(_TXTVALUEColumn)

      ' Binds to TXTID.VALUE, the same column the row's TXTID_DESC reads, which is why the row
      ' view labels this property "TXTID_DESC".
      _TXTID_VALUEColumn = New ModelColumn(Of String, String)(
            "TXTID_VALUE",
            tab_TXTID.VALUEColumn,
            Nothing,
            Nothing
            )
      Me.Columns.Add(_TXTID_VALUEColumn)

      _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)(
            "TXTID_VALUEFIC",
            tab_TXTID.VALUEFICColumn,
            Nothing,
            Nothing
            )
      Me.Columns.Add(_TXTID_VALUEFICColumn)

      _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)(
            "TXTID_VALUEQMODE",
            tab_TXTID.VALUEQMODEColumn,
            Nothing,
            Nothing
            )
      Me.Columns.Add(_TXTID_VALUEQMODEColumn)

      _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
            "TXTID_VALUEINFOCONDPARAM",
            tab_TXTID.VALUEINFOCONDPARAMColumn,
            Nothing,
            Nothing
            )
      Me.Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)

      ' Binds to TXTID.VALUEDB, the column the row's TXTID property reads and writes; the row view
      ' labels it "TXTID".
      _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)(
            "TXTID_VALUEDB",
            tab_TXTID.VALUEDBColumn,
            Nothing,
            Nothing
            )
      Me.Columns.Add(_TXTID_VALUEDBColumn)

    End Sub


    ''' <summary>
    ''' These getters are what ASSEST04RowView uses after casting its container to ASSEST04View.
    ''' </summary>
    Public ReadOnly Property TXTVALUEColumn As ModelColumn(Of String, String)
      Get
        Return _TXTVALUEColumn
      End Get
    End Property

    Public ReadOnly Property TXTID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _TXTID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property TXTID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _TXTID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _TXTID_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _TXTID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property TXTID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _TXTID_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view; the CType throws if the inner row is not an ASSEST04Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New ASSEST04RowView(Me, CType(innerRow, ASSEST04Table.ASSEST04Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ASSEST04RowView)
      End Get
    End Property

    ''' <summary>
    ''' Main table named "ASSEST04"; its TXTID child table holds one detail row per main row,
    ''' matched by REFPKEY.
    ''' </summary>
    Public Class ASSEST04Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Read-only fields set in both constructors, which build the same seven columns; AddColumns
      ''' relies on them being assigned first.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly TXTVALUEColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Used by Clone: it adds the columns but creates no TXTID child table and no relation,
      ''' unlike the constructor that takes a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ASSEST04")

        ' PKEY is the primary key column; InitRow fills it for every row created through NewRow.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        ' IDX defaults to 0, while every text column defaults to Nothing.
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE", Nothing)

        ' Must follow the field assignments above, since AddColumns adds those fields and would
        ' otherwise add Nothing.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Full constructor used under an ASSE table: adds columns, builds the TXTID child table,
      ''' then links the two tables.
      ''' </summary>
      Public Sub New(ByVal parentTable As ASSEView.ASSETable)
        MyBase.New("ASSEST04", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE", Nothing)

        AddColumns()
        ' Runs before CreateRelation so the TXTID table built here can be found by name when the
        ' relation looks up its REFPKEY column.
        CreateChildTables()
        ' Links this table's PKEY to TXTID.REFPKEY under the name "ASSEST04_TXTID"; this is the
        ' key pair TXTID_Row uses to find the detail row.
        MyBase.CreateRelation("ASSEST04_TXTID", MyBase.Columns.Column("PKEY"), MyBase.Column("TXTID", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Starts from the protected constructor, so the new instance has no child table or relation
      ''' of its own before InitClone works on it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ASSEST04Table())
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(TXTVALUEColumn)
      End Sub

      ''' <summary>
      ''' The new TXTIDTable is kept in no field; row code reaches it later by name through
      ''' GetSafeChildTableProperties("TXTID").
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        Dim myTXTIDTable As New TXTIDTable(Me)
      End Sub

      ''' <summary>
      ''' Maps the runtime type of the parent row to the matching view constructor; a Nothing parent
      ''' gives an unparented view, and any type not listed falls through to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New ASSEST04View(Me)
        ElseIf TypeOf parentRow Is ASSEView.ASSERowView Then
          Return New ASSEST04View(CType(parentRow, ASSEView.ASSERowView), parentRelation)
        ElseIf TypeOf parentRow Is ASSEView.ASSETable.ASSERow Then
          Return New ASSEST04View(CType(parentRow, ASSEView.ASSETable.ASSERow), parentRelation)
        ElseIf TypeOf parentRow Is ASSEST04RowView Then
          Return New ASSEST04View(CType(parentRow, ASSEST04RowView), parentRelation)
        ElseIf TypeOf parentRow Is ASSEST04Table.ASSEST04Row Then
          Return New ASSEST04View(CType(parentRow, ASSEST04Table.ASSEST04Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Gives each new row a key equal to its RowIdentifier before the caller sees it, so the PKEY
      ''' column is never empty on a fresh row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Only creates and keys the row; adding it to the table is a separate step, as TXTID_Row
      ''' shows by calling AddRow after NewRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ASSEST04Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ASSEST04Row)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as a data table, while TXTIDTable reports DetailInfoTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DataTable
        End Get
      End Property

      ''' <summary>
      ''' Every accessor casts _container to ASSEST04Table to find its column, so the row only works
      ''' while held by an ASSEST04Table.
      ''' </summary>
      Public Class ASSEST04Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ASSEST04Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Stored value goes through the base Get and Set for that column; the other plain
        ''' properties below follow the same pattern.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return MyBase.Get(CType(_container, ASSEST04Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, ASSEST04Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return MyBase.Get(CType(_container, ASSEST04Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, ASSEST04Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return MyBase.Get(CType(_container, ASSEST04Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, ASSEST04Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return MyBase.Get(CType(_container, ASSEST04Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, ASSEST04Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return MyBase.Get(CType(_container, ASSEST04Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, ASSEST04Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX As Int32
          Get
            Return MyBase.Get(CType(_container, ASSEST04Table).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            MyBase.Set(CType(_container, ASSEST04Table).IDXColumn, value)
          End Set
        End Property

        Public Property TXTVALUE As String
          Get
            Return MyBase.Get(CType(_container, ASSEST04Table).TXTVALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, ASSEST04Table).TXTVALUEColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Finds the detail row whose REFPKEY equals this row's PKEY through the index on REFPKEY
        ''' and returns the first match. If none exists, it creates, keys, links and adds a new one.
        ''' Example: for PKEY "A1" with no match, a new TXTID row gets a 32-digit hex GUID as PKEY,
        ''' REFPKEY "A1", and is added, so a second read finds it instead of creating another.
        ''' </summary>
        Public ReadOnly Property TXTID_Row As TXTIDTable.TXTIDRow
          Get
            Dim myTable As TXTIDTable = CType(MyBase.GetSafeChildTableProperties("TXTID"), TXTIDTable)
            Dim rows As ModelRowCollection = myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(Me.PKEY)
            If rows.Count <> 0 Then
              Return CType(rows(0), TXTIDTable.TXTIDRow)
            Else
              Dim row As TXTIDTable.TXTIDRow = CType(myTable.NewRow(), TXTIDTable.TXTIDRow)
              ' Replaces the RowIdentifier key that InitRow set with a GUID in "N" format, which
              ' is 32 hex digits with no hyphens.
              row.PKEY = Guid.NewGuid.ToString("N")
              ' Links the detail row back to this row; without it the next index lookup would miss
              ' it and add yet another row.
              row.REFPKEY = Me.PKEY
              myTable.AddRow(row)
              Return row
            End If
          End Get
        End Property

        ''' <summary>
        ''' Reads and writes VALUEDB of the detail row, creating that row on first access through
        ''' TXTID_Row.
        ''' </summary>
        Public Property TXTID As String
          Get
            Return TXTID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With TXTID_Row
              ' Writes only when Compare.String reports a difference. Example: VALUEDB "X" and
              ' value "X" changes nothing, while value "Y" sets both VALUEDB and VALUE to "Y", so
              ' the description is overwritten by the raw value.
              If Not (Compare.String(.VALUEDB, value)) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Read-only access to the detail row's VALUE; like TXTID it adds a detail row when none
        ''' exists.
        ''' </summary>
        Public ReadOnly Property TXTID_DESC As String
          Get
            Return TXTID_Row.VALUE
          End Get
        End Property

      End Class
    End Class
    ''' <summary>
    ''' Detail table named "TXTID" whose rows point at their ASSEST04 row through REFPKEY; it has no
    ''' child tables of its own.
    ''' </summary>
    Public Class TXTIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor used only by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("TXTID")

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registers under the given ASSEST04 table; the relation to it is created by that parent,
      ''' not here.
      ''' </summary>
      Public Sub New(ByVal parentTable As ASSEST04Table)
        MyBase.New("TXTID", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New TXTIDTable())
      End Function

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
      ''' Same keying rule as the main table: the primary key starts as the RowIdentifier, and
      ''' TXTID_Row overwrites it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New TXTIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(TXTIDRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as a detail table, unlike the main table's DataTable kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DetailInfoTable
        End Get
      End Property

      ''' <summary>
      ''' Accessors cast _container to TXTIDTable, so the row only works inside a TXTIDTable.
      ''' </summary>
      Public Class TXTIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As TXTIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return MyBase.Get(CType(_container, TXTIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, TXTIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return MyBase.Get(CType(_container, TXTIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, TXTIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Int32
          Get
            Return MyBase.Get(CType(_container, TXTIDTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            MyBase.Set(CType(_container, TXTIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return MyBase.Get(CType(_container, TXTIDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, TXTIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return MyBase.Get(CType(_container, TXTIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, TXTIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return MyBase.Get(CType(_container, TXTIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, TXTIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return MyBase.Get(CType(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the raw value that ASSEST04Row.TXTID reads and writes; that setter keeps VALUE in
        ''' step with it.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return MyBase.Get(CType(_container, TXTIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, TXTIDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class


    ''' <summary>
    ''' Each property reads and writes through a column of the owning ASSEST04View, so _container
    ''' must be that view.
    ''' </summary>
    Public Class ASSEST04RowView
      Inherits ObroFen.Data.ModelRowView

      <DisplayName("TXTVALUE")>
      Public Property TXTVALUE As String
        Get
          Return MyBase.Get(Of String)(CType(_container, ASSEST04View).TXTVALUEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(CType(_container, ASSEST04View).TXTVALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name differs from the property name: this is TXTID.VALUE, which the table row
      ''' exposes as TXTID_DESC.
      ''' </summary>
      <DisplayName("TXTID_DESC")>
      Public Property TXTID_VALUE As String
        Get
          Return MyBase.Get(Of String)(CType(_container, ASSEST04View).TXTID_VALUEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(CType(_container, ASSEST04View).TXTID_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("TXTID_VALUEFIC")>
      Public Property TXTID_VALUEFIC As String
        Get
          Return MyBase.Get(Of String)(CType(_container, ASSEST04View).TXTID_VALUEFICColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(CType(_container, ASSEST04View).TXTID_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("TXTID_VALUEQMODE")>
      Public Property TXTID_VALUEQMODE As String
        Get
          Return MyBase.Get(Of String)(CType(_container, ASSEST04View).TXTID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(CType(_container, ASSEST04View).TXTID_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("TXTID_VALUEINFOCONDPARAM")>
      Public Property TXTID_VALUEINFOCONDPARAM As String
        Get
          Return MyBase.Get(Of String)(CType(_container, ASSEST04View).TXTID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(CType(_container, ASSEST04View).TXTID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as "TXTID" because VALUEDB is the raw value the table row's TXTID property
      ''' wraps.
      ''' </summary>
      <DisplayName("TXTID")>
      Public Property TXTID_VALUEDB As String
        Get
          Return MyBase.Get(Of String)(CType(_container, ASSEST04View).TXTID_VALUEDBColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(CType(_container, ASSEST04View).TXTID_VALUEDBColumn, value)
        End Set
      End Property


    End Class
  End Class
End Namespace
