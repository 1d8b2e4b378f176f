Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE

   ''' <summary>
   ''' Case-file handlers (Bearbeiter) of a P6.AKTE row, built like AKLIST05View: one row per role.
   ''' Flattened view over the AKTEST04 list: each row exposes the first BEAROLLENID child row and
   ''' the first K067ID child row as plain string columns.
   ''' </summary>
   Public Class AKTEST04View
      Inherits ObroFen.Data.Specialized.ModelView

      ''' <summary>
      ''' These fields stay Nothing until CreateColumns runs, so the public column properties return
      ''' Nothing before that.
      ''' </summary>
      Protected _BEAROLLENID_VALUEColumn As ModelColumn(Of String, String)
      Protected _BEAROLLENID_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _BEAROLLENID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _BEAROLLENID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _BEAROLLENID_VALUEDBColumn As ModelColumn(Of String, String)
      Protected _K067ID_VALUEColumn As ModelColumn(Of String, String)
      Protected _K067ID_VALUEFICColumn As ModelColumn(Of String, String)
      Protected _K067ID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Protected _K067ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Protected _K067ID_VALUEDBColumn As ModelColumn(Of String, String)
      Protected _K067ID_VALUE1Column As ModelColumn(Of String, String)

      ''' <summary>
      ''' Builds the view straight over a table, with no parent row; CreateView uses this when it
      ''' gets no parent row.
      ''' </summary>
      Public Sub New(ByVal mt As AKTEST04View.AKTEST04Table)
         MyBase.New("AKTE_AKTEST04", mt)
      End Sub

      ''' <summary>
      ''' Every constructor passes the same view name "AKTE_AKTEST04"; only the kind of parent row
      ''' differs.
      ''' </summary>
      Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
         MyBase.New("AKTE_AKTEST04", parentRow, relation)
      End Sub

      Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
         MyBase.New("AKTE_AKTEST04", parentRow, relation)
      End Sub

      Public Sub New(ByVal parentRow As AKTEST04View.AKTEST04RowView, ByVal relation As ModelRelation)
         MyBase.New("AKTE_AKTEST04", parentRow, relation)
      End Sub

      Public Sub New(ByVal parentRow As AKTEST04View.AKTEST04Table.AKTEST04Row, ByVal relation As ModelRelation)
         MyBase.New("AKTE_AKTEST04", parentRow, relation)
      End Sub

      ''' <summary>
      ''' Each view column is bound to a column of a child table. Changing the order of Columns.Add
      ''' here changes the order in which the columns are listed.
      ''' </summary>
      Protected Overrides Sub CreateColumns()
         ' The keys must match the names the child tables pass to MyBase.New ("BEAROLLENID",
         ' "K067ID"). DirectCast throws InvalidCastException if the stored table has another type.
         Dim BEAROLLENIDTable As BEAROLLENIDTable = DirectCast(_tables.Value("BEAROLLENID"), BEAROLLENIDTable)
         Dim K067IDTable As K067IDTable = DirectCast(_tables.Value("K067ID"), K067IDTable)

         ' View column names follow "<child table>_<child column>", for example
         ' "BEAROLLENID_VALUE" for BEAROLLENIDTable.VALUE. Screens bind to these names.
         _BEAROLLENID_VALUEColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUE", BEAROLLENIDTable.VALUEColumn, Nothing, Nothing)
         Columns.Add(_BEAROLLENID_VALUEColumn)
         _BEAROLLENID_VALUEFICColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEFIC", BEAROLLENIDTable.VALUEFICColumn, Nothing, Nothing)
         Columns.Add(_BEAROLLENID_VALUEFICColumn)
         _BEAROLLENID_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEQMODE", BEAROLLENIDTable.VALUEQMODEColumn, Nothing, Nothing)
         Columns.Add(_BEAROLLENID_VALUEQMODEColumn)
         _BEAROLLENID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEINFOCONDPARAM", BEAROLLENIDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         Columns.Add(_BEAROLLENID_VALUEINFOCONDPARAMColumn)
         _BEAROLLENID_VALUEDBColumn = New ModelColumn(Of String, String)("BEAROLLENID_VALUEDB", BEAROLLENIDTable.VALUEDBColumn, Nothing, Nothing)
         Columns.Add(_BEAROLLENID_VALUEDBColumn)
         _K067ID_VALUEColumn = New ModelColumn(Of String, String)("K067ID_VALUE", K067IDTable.VALUEColumn, Nothing, Nothing)
         Columns.Add(_K067ID_VALUEColumn)
         _K067ID_VALUEFICColumn = New ModelColumn(Of String, String)("K067ID_VALUEFIC", K067IDTable.VALUEFICColumn, Nothing, Nothing)
         Columns.Add(_K067ID_VALUEFICColumn)
         _K067ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("K067ID_VALUEQMODE", K067IDTable.VALUEQMODEColumn, Nothing, Nothing)
         Columns.Add(_K067ID_VALUEQMODEColumn)
         _K067ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("K067ID_VALUEINFOCONDPARAM", K067IDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         Columns.Add(_K067ID_VALUEINFOCONDPARAMColumn)
         _K067ID_VALUEDBColumn = New ModelColumn(Of String, String)("K067ID_VALUEDB", K067IDTable.VALUEDBColumn, Nothing, Nothing)
         Columns.Add(_K067ID_VALUEDBColumn)
         ' VALUE1 exists only on K067ID, so BEAROLLENID has no matching column.
         _K067ID_VALUE1Column = New ModelColumn(Of String, String)("K067ID_VALUE1", K067IDTable.VALUE1Column, Nothing, Nothing)
         Columns.Add(_K067ID_VALUE1Column)
      End Sub

      Public ReadOnly Property BEAROLLENID_VALUEColumn() As ModelColumn(Of String, String)
         Get
            Return _BEAROLLENID_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property BEAROLLENID_VALUEFICColumn() As ModelColumn(Of String, String)
         Get
            Return _BEAROLLENID_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property BEAROLLENID_VALUEQMODEColumn() As ModelColumn(Of String, String)
         Get
            Return _BEAROLLENID_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property BEAROLLENID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
         Get
            Return _BEAROLLENID_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property BEAROLLENID_VALUEDBColumn() As ModelColumn(Of String, String)
         Get
            Return _BEAROLLENID_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property K067ID_VALUEColumn() As ModelColumn(Of String, String)
         Get
            Return _K067ID_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property K067ID_VALUEFICColumn() As ModelColumn(Of String, String)
         Get
            Return _K067ID_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property K067ID_VALUEQMODEColumn() As ModelColumn(Of String, String)
         Get
            Return _K067ID_VALUEQMODEColumn
         End Get
      End Property

      Public ReadOnly Property K067ID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
         Get
            Return _K067ID_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property K067ID_VALUEDBColumn() As ModelColumn(Of String, String)
         Get
            Return _K067ID_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property K067ID_VALUE1Column() As ModelColumn(Of String, String)
         Get
            Return _K067ID_VALUE1Column
         End Get
      End Property

      ''' <summary>
      ''' The inner row must be an AKTEST04Row. CType throws for any other row type.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
         Return New AKTEST04RowView(Me, CType(innerRow, AKTEST04View.AKTEST04Table.AKTEST04Row))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(AKTEST04RowView)
         End Get
      End Property

      ''' <summary>
      ''' Main table of the list. Each row's PKEY is the key its BEAROLLENID and K067ID child rows
      ''' point to through REFPKEY.
      ''' </summary>
      Public Class AKTEST04Table
         Inherits ObroFen.Data.Specialized.ModelTable


         ''' <summary>
         ''' InitRow fills PKEY from RowIdentifier, so a new row never starts with a Nothing key.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
         ''' <summary>
         ''' IDX starts at 0 when it is not set.
         ''' </summary>
         Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

         ''' <summary>
         ''' This constructor creates no child tables and no relations. Clone uses it.
         ''' </summary>
         Protected Sub New()
            MyBase.New("AKTEST04")
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Order matters: the child tables have to exist before CreateRelation can find their
         ''' REFPKEY columns by name, and InitClass runs last.
         ''' </summary>
         Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New("AKTEST04", parentTable)
            AddColumns()
            CreateChildTables()

            ' Links AKTEST04.PKEY to BEAROLLENID.REFPKEY. BEAROLLENID_Row looks up child rows by
            ' this same pair of keys.
            CreateRelation("AKTEST04_BEAROLLENID", Columns.Column("PKEY"), Column("BEAROLLENID", "REFPKEY"), True)
            CreateRelation("AKTEST04_K067ID", Columns.Column("PKEY"), Column("K067ID", "REFPKEY"), True)
            InitClass()
         End Sub

         ''' <summary>
         ''' The clone is built with the parameterless constructor, so it gets no parent table from
         ''' this constructor. InitClone does the remaining setup.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTEST04Table())
         End Function


         Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
         End Sub

         ''' <summary>
         ''' Creates both child tables with this table as their parent. The locals are not read
         ''' afterwards. An override has to create tables with the same names, or the relations and
         ''' CreateColumns will not find them.
         ''' </summary>
         Protected Overridable Sub CreateChildTables()
            Dim BEAROLLENIDTable As BEAROLLENIDTable = New BEAROLLENIDTable(Me)
            Dim K067IDTable As K067IDTable = New K067IDTable(Me)
         End Sub


         ''' <summary>
         ''' Picks the view constructor that matches the runtime type of parentRow. A Nothing parent
         ''' gives an unparented view. Any other row type falls through to the base implementation.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New AKTEST04View(Me) Else If TypeOf parentRow Is AKTEView.AKTERowView Then Return New AKTEST04View(CType(parentRow, AKTEView.AKTERowView), parentRelation) Else If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then Return New AKTEST04View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation) Else If TypeOf parentRow Is AKTEST04View.AKTEST04RowView Then Return New AKTEST04View(CType(parentRow, AKTEST04View.AKTEST04RowView), parentRelation) Else If TypeOf parentRow Is AKTEST04View.AKTEST04Table.AKTEST04Row Then Return New AKTEST04View(CType(parentRow, AKTEST04View.AKTEST04Table.AKTEST04Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
         End Function


         ''' <summary>
         ''' The primary key is set from RowIdentifier before the base InitRow runs, so the base
         ''' logic already sees a keyed row.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST04Row(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(AKTEST04Row)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.Main
            End Get
         End Property

         ''' <summary>
         ''' Typed row of AKTEST04. The BEAROLLENID and K067ID properties read and write the one
         ''' child row that belongs to this row.
         ''' </summary>
         Public Class AKTEST04Row
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As AKTEST04Table)
               MyBase.New(table)
            End Sub


            Public Property PKEY() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, AKTEST04Table).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, AKTEST04Table).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, AKTEST04Table).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, AKTEST04Table).REFPKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEYMAIN() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, AKTEST04Table).REFPKEYMAINColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, AKTEST04Table).REFPKEYMAINColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return Me.[Get](Of Integer)(CType(_container, AKTEST04Table).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  [Set](Of Integer)(CType(_container, AKTEST04Table).IDXColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Reading this property can change data. When no child row exists, one is created and
            ''' added to the table. So reading BEAROLLENID or BEAROLLENID_DESC on a row without a
            ''' child adds a child row.
            ''' </summary>
            Public ReadOnly Property BEAROLLENID_Row As BEAROLLENIDTable.BEAROLLENIDRow
               Get
                  Dim table As BEAROLLENIDTable = CType(GetSafeChildTableProperties("BEAROLLENID"), BEAROLLENIDTable)
                  ' Looks up child rows through the index on REFPKEY, using this row's PKEY. If
                  ' PKEY is Nothing, no stored child can match it.
                  Dim results = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                  ' When several child rows carry the same REFPKEY, only the first one the index
                  ' returns is used. The others are ignored.
                  If results.Count <> 0 Then
                     Return CType(results(0), BEAROLLENIDTable.BEAROLLENIDRow)
                  Else
                     Dim result As BEAROLLENIDTable.BEAROLLENIDRow = CType(table.NewRow(), BEAROLLENIDTable.BEAROLLENIDRow)
                     ' Replaces the key that InitRow assigned with a new GUID in "N" format: 32
                     ' lowercase hex digits with no hyphens.
                     result.PKEY = Guid.NewGuid().ToString("N")
                     ' Links the new child to this row. Without it, the next lookup would not find
                     ' the child and would create another one.
                     result.REFPKEY = PKEY
                     table.AddRow(result)

                     Return result
                  End If
               End Get
            End Property

            ''' <summary>
            ''' The stored code comes from VALUEDB. The getter goes through BEAROLLENID_Row, so it
            ''' also creates the child row if none exists.
            ''' </summary>
            Public Property BEAROLLENID As String
               Get
                  Return BEAROLLENID_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  With BEAROLLENID_Row
                     ' Writes only when the stored code and the new value differ by this
                     ' comparison. Setting the same code again leaves VALUE as it is.
                     If CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) = False Then
                        .VALUEDB = value
                        ' VALUE is overwritten with the raw code. BEAROLLENID_DESC returns that
                        ' code until VALUE is changed separately.
                        .VALUE = value
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Returns VALUE, not VALUEDB. Right after the setter changes the code, both hold the
            ''' same string.
            ''' </summary>
            Public ReadOnly Property BEAROLLENID_DESC As String
               Get
                  Return BEAROLLENID_Row.VALUE
               End Get
            End Property

            ''' <summary>
            ''' Same lazy lookup-or-create as BEAROLLENID_Row, against the K067ID child table and
            ''' the K067ID index on REFPKEY.
            ''' </summary>
            Public ReadOnly Property K067ID_Row As K067IDTable.K067IDRow
               Get
                  Dim table As K067IDTable = CType(GetSafeChildTableProperties("K067ID"), K067IDTable)
                  Dim results = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                  If results.Count <> 0 Then
                     Return CType(results(0), K067IDTable.K067IDRow)
                  Else
                     Dim result As K067IDTable.K067IDRow = CType(table.NewRow(), K067IDTable.K067IDRow)
                     result.PKEY = Guid.NewGuid().ToString("N")
                     result.REFPKEY = PKEY
                     table.AddRow(result)

                     Return result
                  End If
               End Get
            End Property

            ''' <summary>
            ''' Same change rules as BEAROLLENID, and on a change VALUE1 is also cleared.
            ''' </summary>
            Public Property K067ID As String
               Get
                  Return K067ID_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  With K067ID_Row
                     If CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) = False Then
                        .VALUEDB = value
                        .VALUE = value
                        ' Clearing VALUE1 means a value stored for the previous code does not stay
                        ' with the new code. Setting the same code again keeps VALUE1.
                        .VALUE1 = Nothing
                     End If
                  End With
               End Set
            End Property

            Public ReadOnly Property K067ID_DESC As String
               Get
                  Return K067ID_Row.VALUE
               End Get
            End Property

         End Class

      End Class

      ''' <summary>
      ''' Child table holding at most one row used per AKTEST04 row. REFPKEY stores the parent's
      ''' PKEY.
      ''' </summary>
      Public Class BEAROLLENIDTable
         Inherits ObroFen.Data.Specialized.ModelTable


         Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' This constructor has no parent table. Clone uses it.
         ''' </summary>
         Protected Sub New()
            MyBase.New("BEAROLLENID")
            AddColumns()
            InitClass()
         End Sub

         Public Sub New(ByVal parentTable As AKTEST04View.AKTEST04Table)
            MyBase.New("BEAROLLENID", parentTable)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BEAROLLENIDTable())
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
         ''' Same keying as AKTEST04Table.InitRow. BEAROLLENID_Row then replaces this key with a
         ''' GUID for the rows it creates.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BEAROLLENIDRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(BEAROLLENIDRow)
            End Get
         End Property

         ''' <summary>
         ''' Marked IndividualValueInfo, not Main. K067IDTable uses the same kind.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.IndividualValueInfo
            End Get
         End Property

         Public Class BEAROLLENIDRow
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As BEAROLLENIDTable)
               MyBase.New(table)
            End Sub


            Public Property PKEY() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, BEAROLLENIDTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, BEAROLLENIDTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, BEAROLLENIDTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, BEAROLLENIDTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return Me.[Get](Of Integer)(CType(_container, BEAROLLENIDTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  [Set](Of Integer)(CType(_container, BEAROLLENIDTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, BEAROLLENIDTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, BEAROLLENIDTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, BEAROLLENIDTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, BEAROLLENIDTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, BEAROLLENIDTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, BEAROLLENIDTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, BEAROLLENIDTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, BEAROLLENIDTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, BEAROLLENIDTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, BEAROLLENIDTable).VALUEDBColumn, value)
               End Set
            End Property

         End Class

      End Class

      ''' <summary>
      ''' Child table like BEAROLLENIDTable, with one extra column, VALUE1. The K067ID setter clears
      ''' VALUE1 whenever the code changes.
      ''' </summary>
      Public Class K067IDTable
         Inherits ObroFen.Data.Specialized.ModelTable


         Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
         Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
         ''' <summary>
         ''' Only column not shared with BEAROLLENIDTable. It is listed last in AddColumns, after
         ''' VALUEDB.
         ''' </summary>
         Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)

         Protected Sub New()
            MyBase.New("K067ID")
            AddColumns()
            InitClass()
         End Sub

         Public Sub New(ByVal parentTable As AKTEST04View.AKTEST04Table)
            MyBase.New("K067ID", parentTable)
            AddColumns()
            InitClass()
         End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K067IDTable())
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
            Columns.Add(VALUE1Column)
         End Sub

         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New K067IDRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(K067IDRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.IndividualValueInfo
            End Get
         End Property

         Public Class K067IDRow
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As K067IDTable)
               MyBase.New(table)
            End Sub


            Public Property PKEY() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, K067IDTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, K067IDTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, K067IDTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, K067IDTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return Me.[Get](Of Integer)(CType(_container, K067IDTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  [Set](Of Integer)(CType(_container, K067IDTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, K067IDTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, K067IDTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, K067IDTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, K067IDTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, K067IDTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, K067IDTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, K067IDTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, K067IDTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, K067IDTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, K067IDTable).VALUEDBColumn, value)
               End Set
            End Property

            Public Property VALUE1() As String
               Get
                  Return Me.[Get](Of String)(CType(_container, K067IDTable).VALUE1Column)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, K067IDTable).VALUE1Column, value)
               End Set
            End Property

         End Class

      End Class

      Partial Public Class AKTEST04RowView
         Inherits ModelRowView

         ''' <summary>
         ''' The display name is the row property name, not the column name. BEAROLLENID_VALUE shows
         ''' as "BEAROLLENID_DESC", which is the row property that returns VALUE.
         ''' </summary>
         <DisplayName("BEAROLLENID_DESC")> _
         Public Property BEAROLLENID_VALUE() As String
            Get
               Return [Get](Of String)(CType(_container, AKTEST04View).BEAROLLENID_VALUEColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(CType(_container, AKTEST04View).BEAROLLENID_VALUEColumn, value)
            End Set
         End Property

         <DisplayName("BEAROLLENID_VALUEFIC")> _
         Public Property BEAROLLENID_VALUEFIC() As String
            Get
               Return [Get](Of String)(CType(_container, AKTEST04View).BEAROLLENID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(CType(_container, AKTEST04View).BEAROLLENID_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("BEAROLLENID_VALUEQMODE")> _
         Public Property BEAROLLENID_VALUEQMODE() As String
            Get
               Return [Get](Of String)(CType(_container, AKTEST04View).BEAROLLENID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(CType(_container, AKTEST04View).BEAROLLENID_VALUEQMODEColumn, value)
            End Set
         End Property

         <DisplayName("BEAROLLENID_VALUEINFOCONDPARAM")> _
         Public Property BEAROLLENID_VALUEINFOCONDPARAM() As String
            Get
               Return [Get](Of String)(CType(_container, AKTEST04View).BEAROLLENID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(CType(_container, AKTEST04View).BEAROLLENID_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUEDB shows as "BEAROLLENID", matching the row property that reads and writes the
         ''' stored code. K067ID_VALUEDB and K067ID_VALUE follow the same pattern.
         ''' </summary>
         <DisplayName("BEAROLLENID")> _
         Public Property BEAROLLENID_VALUEDB() As String
            Get
               Return [Get](Of String)(CType(_container, AKTEST04View).BEAROLLENID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(CType(_container, AKTEST04View).BEAROLLENID_VALUEDBColumn, value)
            End Set
         End Property

         <DisplayName("K067ID_DESC")> _
         Public Property K067ID_VALUE() As String
            Get
               Return [Get](Of String)(CType(_container, AKTEST04View).K067ID_VALUEColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(CType(_container, AKTEST04View).K067ID_VALUEColumn, value)
            End Set
         End Property

         <DisplayName("K067ID_VALUEFIC")> _
         Public Property K067ID_VALUEFIC() As String
            Get
               Return [Get](Of String)(CType(_container, AKTEST04View).K067ID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(CType(_container, AKTEST04View).K067ID_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("K067ID_VALUEQMODE")> _
         Public Property K067ID_VALUEQMODE() As String
            Get
               Return [Get](Of String)(CType(_container, AKTEST04View).K067ID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(CType(_container, AKTEST04View).K067ID_VALUEQMODEColumn, value)
            End Set
         End Property

         <DisplayName("K067ID_VALUEINFOCONDPARAM")> _
         Public Property K067ID_VALUEINFOCONDPARAM() As String
            Get
               Return [Get](Of String)(CType(_container, AKTEST04View).K067ID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(CType(_container, AKTEST04View).K067ID_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         <DisplayName("K067ID")> _
         Public Property K067ID_VALUEDB() As String
            Get
               Return [Get](Of String)(CType(_container, AKTEST04View).K067ID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(CType(_container, AKTEST04View).K067ID_VALUEDBColumn, value)
            End Set
         End Property

         <DisplayName("K067ID_VALUE1")> _
         Public Property K067ID_VALUE1() As String
            Get
               Return [Get](Of String)(CType(_container, AKTEST04View).K067ID_VALUE1Column)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(CType(_container, AKTEST04View).K067ID_VALUE1Column, value)
            End Set
         End Property

      End Class

   End Class

End Namespace
