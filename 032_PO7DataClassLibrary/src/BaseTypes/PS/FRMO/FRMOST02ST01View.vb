' Models records that sit under FRMOST02 rows, each with one RELATIONSID detail row, and exposes
' the detail columns as a flat view. FRMOST02ST01Table holds the records. When it is built with a
' parent table, it creates a RELATIONSIDTable child and relates its own PKEY to the child's
' REFPKEY. Each record reaches its detail row through RELATIONSID_Row, which returns the first
' detail row whose REFPKEY equals the record's PKEY, or creates and adds one. The outer view maps
' thirteen detail columns onto prefixed view columns in CreateColumns, and FRMOST02ST01RowView
' reads and writes through those view columns.
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions
Imports System.ComponentModel

Namespace BaseTypes.PS.FRMO

   Partial Public Class FRMOST02ST01View : Inherits ObroFen.Data.Specialized.ModelView


#Region "construction"
      ''' <summary>
      ''' Builds the view over a whole FRMOST02ST01Table with no parent row; CreateView takes this
      ''' path when it gets no parent row. All five constructors pass the same view name to the base
      ''' class.
      ''' </summary>
      Public Sub New(ByVal mt As FRMOST02ST01Table)
         MyBase.New("FRMOST02_FRMOST02ST01", mt)
      End Sub
      ''' <summary>
      ''' The four parent-row overloads take a FRMOST02 row or row view, or a row or row view of
      ''' this same table, together with the relation to follow. CreateView chooses among them by
      ''' the runtime type of the parent row.
      ''' </summary>
      Public Sub New(ByVal parentRow As FRMOST02View.FRMOST02RowView, ByVal relation As ModelRelation)
         MyBase.New("FRMOST02_FRMOST02ST01", parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As FRMOST02View.FRMOST02Table.FRMOST02Row, ByVal relation As ModelRelation)
         MyBase.New("FRMOST02_FRMOST02ST01", parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As FRMOST02ST01RowView, ByVal relation As ModelRelation)
         MyBase.New("FRMOST02_FRMOST02ST01", parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As FRMOST02ST01Table.FRMOST02ST01Row, ByVal relation As ModelRelation)
         MyBase.New("FRMOST02_FRMOST02ST01", parentRow, relation)
      End Sub
#End Region


#Region "columns"

      ''' <summary>
      ''' Each view column below wraps one column of RELATIONSIDTable. The fields stay Nothing until
      ''' CreateColumns assigns them, so the public properties return Nothing before then.
      ''' </summary>
      Protected _RELATIONSID_VALUEColumn As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUEColumn() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUEColumn
         End Get
      End Property

      Protected _RELATIONSID_VALUEFICColumn As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUEFICColumn() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUEFICColumn
         End Get
      End Property

      Protected _RELATIONSID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUEQMODEColumn() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUEQMODEColumn
         End Get
      End Property

      Protected _RELATIONSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Protected _RELATIONSID_VALUEDBColumn As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUEDBColumn() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUEDBColumn
         End Get
      End Property

      Protected _RELATIONSID_VALUE1Column As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUE1Column() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUE1Column
         End Get
      End Property

      Protected _RELATIONSID_VALUE2Column As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUE2Column() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUE2Column
         End Get
      End Property

      Protected _RELATIONSID_VALUE3Column As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUE3Column() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUE3Column
         End Get
      End Property

      Protected _RELATIONSID_VALUE4Column As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUE4Column() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUE4Column
         End Get
      End Property

      Protected _RELATIONSID_VALUE5Column As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUE5Column() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUE5Column
         End Get
      End Property

      Protected _RELATIONSID_VALUE6Column As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUE6Column() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUE6Column
         End Get
      End Property

      Protected _RELATIONSID_VALUE7Column As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUE7Column() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUE7Column
         End Get
      End Property

      Protected _RELATIONSID_VALUE8Column As ModelColumn(Of String, String)
      Public ReadOnly Property RELATIONSID_VALUE8Column() As ModelColumn(Of String, String)
         Get
            Return _RELATIONSID_VALUE8Column
         End Get
      End Property
#End Region

      ''' <summary>
      ''' Builds the thirteen view columns from the detail table stored under "RELATIONSID" in
      ''' _tables. Each view column is named with the RELATIONSID_ prefix plus the detail column's
      ''' name; for example, VALUEDB becomes RELATIONSID_VALUEDB. The detail key columns PKEY,
      ''' REFPKEY and IDX get no view column.
      ''' </summary>
      Protected Overrides Sub CreateColumns()
         ' DirectCast throws an InvalidCastException if the "RELATIONSID" entry holds anything
         ' other than a RELATIONSIDTable.
         Dim RELATIONSIDTable As FRMOST02ST01View.RELATIONSIDTable = DirectCast(_tables("RELATIONSID"), FRMOST02ST01View.RELATIONSIDTable)
         ' Each field is assigned before Columns.Add, so the public property and the Columns
         ' collection hold the same column instance.
         _RELATIONSID_VALUEColumn = New ModelColumn(Of String, String)("RELATIONSID_VALUE", RELATIONSIDTable.VALUEColumn)
         Columns.Add(_RELATIONSID_VALUEColumn)
         _RELATIONSID_VALUEFICColumn = New ModelColumn(Of String, String)("RELATIONSID_VALUEFIC", RELATIONSIDTable.VALUEFICColumn)
         Columns.Add(_RELATIONSID_VALUEFICColumn)
         _RELATIONSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("RELATIONSID_VALUEQMODE", RELATIONSIDTable.VALUEQMODEColumn)
         Columns.Add(_RELATIONSID_VALUEQMODEColumn)
         _RELATIONSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RELATIONSID_VALUEINFOCONDPARAM", RELATIONSIDTable.VALUEINFOCONDPARAMColumn)
         Columns.Add(_RELATIONSID_VALUEINFOCONDPARAMColumn)
         _RELATIONSID_VALUEDBColumn = New ModelColumn(Of String, String)("RELATIONSID_VALUEDB", RELATIONSIDTable.VALUEDBColumn)
         Columns.Add(_RELATIONSID_VALUEDBColumn)
         _RELATIONSID_VALUE1Column = New ModelColumn(Of String, String)("RELATIONSID_VALUE1", RELATIONSIDTable.VALUE1Column)
         Columns.Add(_RELATIONSID_VALUE1Column)
         _RELATIONSID_VALUE2Column = New ModelColumn(Of String, String)("RELATIONSID_VALUE2", RELATIONSIDTable.VALUE2Column)
         Columns.Add(_RELATIONSID_VALUE2Column)
         _RELATIONSID_VALUE3Column = New ModelColumn(Of String, String)("RELATIONSID_VALUE3", RELATIONSIDTable.VALUE3Column)
         Columns.Add(_RELATIONSID_VALUE3Column)
         _RELATIONSID_VALUE4Column = New ModelColumn(Of String, String)("RELATIONSID_VALUE4", RELATIONSIDTable.VALUE4Column)
         Columns.Add(_RELATIONSID_VALUE4Column)
         _RELATIONSID_VALUE5Column = New ModelColumn(Of String, String)("RELATIONSID_VALUE5", RELATIONSIDTable.VALUE5Column)
         Columns.Add(_RELATIONSID_VALUE5Column)
         _RELATIONSID_VALUE6Column = New ModelColumn(Of String, String)("RELATIONSID_VALUE6", RELATIONSIDTable.VALUE6Column)
         Columns.Add(_RELATIONSID_VALUE6Column)
         _RELATIONSID_VALUE7Column = New ModelColumn(Of String, String)("RELATIONSID_VALUE7", RELATIONSIDTable.VALUE7Column)
         Columns.Add(_RELATIONSID_VALUE7Column)
         _RELATIONSID_VALUE8Column = New ModelColumn(Of String, String)("RELATIONSID_VALUE8", RELATIONSIDTable.VALUE8Column)
         Columns.Add(_RELATIONSID_VALUE8Column)

      End Sub


      ''' <summary>
      ''' Wraps an inner row in this view's row view. The CType expects a FRMOST02ST01Table row, so
      ''' an inner row of an unrelated type fails with an InvalidCastException.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
         Return New FRMOST02ST01RowView(Me, CType(innerRow, FRMOST02ST01Table.FRMOST02ST01Row))
      End Function
      ''' <summary>
      ''' returns the type of the implemented Row class of the current TableClass 
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
         Get
            ' Must name the same class that NewRow creates, so the two change together.
            Return GetType(FRMOST02ST01RowView)
         End Get
      End Property

#Region "tables"

#Region "FRMOST02ST01Table"
      ''' <summary>
      ''' Holds the FRMOST02ST01 records in six columns, with PKEY as the primary key. It also owns
      ''' the RELATIONSID child table and the relation that ties records to their detail rows.
      ''' </summary>
      Public Class FRMOST02ST01Table : Inherits ObroFen.Data.Specialized.ModelTable
#Region "column properties"

         ''' <summary>
         ''' PKEY is the only column marked IsPKey. InitRow fills it from the row identifier, and
         ''' RELATIONSID_Row matches it against the detail table's REFPKEY.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

         Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
         Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
         Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
         ''' <summary>
         ''' The only non-string column of the record table; the typed row reads and writes it as
         ''' Integer.
         ''' </summary>
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

#End Region
#Region "construction"
         ''' <summary>
         ''' Adds the columns only, with no child table and no relation. Clone builds its new
         ''' instance through this constructor.
         ''' </summary>
         Protected Sub New()
            MyBase.New("FRMOST02ST01")

            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' The order matters here. The columns must exist before CreateRelation reads
         ''' Columns("PKEY"), and the child table must exist before Me("RELATIONSID", "REFPKEY") can
         ''' find it by name. InitClass runs last, after the table is fully assembled.
         ''' </summary>
         Public Sub New(ByVal parentTable As FRMOST02View.FRMOST02Table)
            MyBase.New("FRMOST02ST01", parentTable)

            AddColumns()
            ' Creates the detail table with this table as its parent.
            CreateChildTables()
            ' Relates each record's PKEY to REFPKEY in the detail table. RELATIONSID_Row looks up
            ' the same key pair through the REFPKEY index.
            CreateRelation("FRMOST02ST01_RELATIONSID", Columns("PKEY"), Me("RELATIONSID", "REFPKEY"), True)

            InitClass()
         End Sub
         '
         ' <summary>
         ' Creates a new clone Of this instance.
         ' </summary>
         ' <returns>A clone Of this instance</returns>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts from the parameterless constructor, so this method itself adds no
            ' child table and no relation; anything beyond that comes from InitClone.
            Return InitClone(New FRMOST02ST01Table())
         End Function

         ''' <summary>
         ''' Both constructors call this first, before any code looks columns up by name.
         ''' </summary>
         Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
         End Sub


         ''' <summary>
         ''' The new child table is not kept in a field. Later code finds it only by the name
         ''' "RELATIONSID": in the constructor's CreateRelation call and in
         ''' GetSafeChildTableProperties. Because the method is Overridable, a subclass that
         ''' replaces it must still provide a table under that name.
         ''' </summary>
         Protected Overridable Sub CreateChildTables()
            Dim relationsidTable As New RELATIONSIDTable(Me)
         End Sub


         ''' <summary>
         ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a view
         ''' over the whole table. The four known row and row view types go to the matching
         ''' parent-row constructor together with parentRelation. Any other type falls back to the
         ''' base implementation. For example, a FRMOST02RowView parent produces a FRMOST02ST01View
         ''' built from that row view and parentRelation.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
               Return New FRMOST02ST01View(Me)
            ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02RowView Then
               Return New FRMOST02ST01View(CType(parentRow, FRMOST02View.FRMOST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02Table.FRMOST02Row Then
               Return New FRMOST02ST01View(CType(parentRow, FRMOST02View.FRMOST02Table.FRMOST02Row), parentRelation)
            ElseIf TypeOf parentRow Is FRMOST02ST01RowView Then
               Return New FRMOST02ST01View(CType(parentRow, FRMOST02ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is FRMOST02ST01Table.FRMOST02ST01Row Then
               Return New FRMOST02ST01View(CType(parentRow, FRMOST02ST01Table.FRMOST02ST01Row), parentRelation)
            Else
               Return MyBase.CreateView(parentRelation, parentRow)
            End If

         End Function

         ''' <summary>
         ''' Sets the primary key to the row's RowIdentifier, so every row from NewRow has a PKEY
         ''' before a detail row can refer to it.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            ' A row built directly with New FRMOST02ST01Row would skip InitRow; this method is the
            ' path that sets PKEY.
            Return InitRow(New FRMOST02ST01Row(Me))
         End Function

#End Region

         ''' <summary>
         ''' returns the type of the implemented Row class of the current TableClass 
         ''' </summary>
         Public Overrides ReadOnly Property RowType() As Type
            Get
               Return GetType(FRMOST02ST01Row)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
               ' Reports child level one; RELATIONSIDTable below reports TTYPCHILD2.
               Return PatConstants.enumTableKind.TTYPCHILD1
            End Get
         End Property

#Region "Modular Row"


         ''' <summary>
         ''' Typed row over FRMOST02ST01Table. Each property reads or writes one column, which it
         ''' finds by casting _container to FRMOST02ST01Table, so the row must belong to a table of
         ''' that type.
         ''' </summary>
         Public Class FRMOST02ST01Row
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As FRMOST02ST01Table)
               MyBase.New(table)

            End Sub

            ''' <summary>
            ''' RELATIONSID_Row looks up detail rows by the current PKEY value. A detail row whose
            ''' REFPKEY still holds an older PKEY value is not found, and the next access creates a
            ''' new detail row.
            ''' </summary>
            Public Property PKEY As String
               Get
                  Return [Get](Of String)(CType(_container, FRMOST02ST01Table).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, FRMOST02ST01Table).PKEYColumn, value)
               End Set
            End Property


            Public Property USERDATZUIDBER As String
               Get
                  Return [Get](Of String)(CType(_container, FRMOST02ST01Table).USERDATZUIDBERColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, FRMOST02ST01Table).USERDATZUIDBERColumn, value)
               End Set
            End Property


            Public Property USERDATAENIDBER As String
               Get
                  Return [Get](Of String)(CType(_container, FRMOST02ST01Table).USERDATAENIDBERColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, FRMOST02ST01Table).USERDATAENIDBERColumn, value)
               End Set
            End Property


            Public Property REFPKEY As String
               Get
                  Return [Get](Of String)(CType(_container, FRMOST02ST01Table).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, FRMOST02ST01Table).REFPKEYColumn, value)
               End Set
            End Property


            Public Property REFPKEYMAIN As String
               Get
                  Return [Get](Of String)(CType(_container, FRMOST02ST01Table).REFPKEYMAINColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, FRMOST02ST01Table).REFPKEYMAINColumn, value)
               End Set
            End Property


            Public Property IDX As Integer
               Get
                  Return [Get](Of Integer)(CType(_container, FRMOST02ST01Table).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  [Set](Of Integer)(CType(_container, FRMOST02ST01Table).IDXColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Finds or creates the detail row. It fetches the RELATIONSID child table and asks its
            ''' REFPKEY index for the rows matching this record's PKEY. It returns the first match,
            ''' or creates one when there is none, so even a plain read can add a row to the detail
            ''' table.
            ''' </summary>
            Public ReadOnly Property RELATIONSID_Row() As RELATIONSIDTable.RELATIONSIDRow
               Get
                  Dim result As RELATIONSIDTable.RELATIONSIDRow
                  ' The cast requires the child table registered as "RELATIONSID" to be a
                  ' RELATIONSIDTable.
                  Dim t As RELATIONSIDTable = CType(GetSafeChildTableProperties("RELATIONSID"), FRMOST02ST01View.RELATIONSIDTable)
                  ' Uses the index on REFPKEY rather than scanning every detail row.
                  Dim rows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

                  ' When several detail rows share this REFPKEY, only the first is returned.
                  ' RELATIONSID and RELATIONSID_DESC then read and write that row alone.
                  If rows.Count <> 0 Then
                     result = CType(rows(0), RELATIONSIDTable.RELATIONSIDRow)
                  Else
                     ' NewRow runs InitRow, which sets PKEY from the row identifier; the next line
                     ' overwrites that value.
                     result = CType(t.NewRow, RELATIONSIDTable.RELATIONSIDRow)
                     ' Format "N" writes the GUID as 32 hex digits with no hyphens. A GUID
                     ' normally shown with four hyphens is stored without them.
                     result.PKEY = System.Guid.NewGuid.ToString("N")
                     ' REFPKEY ties the new row to this record; it is the value the index lookup
                     ' above matches on.
                     result.REFPKEY = PKEY
                     ' Once added, the row stays in the detail table even when the caller only
                     ' wanted to read a value.
                     t.AddRow(result)
                  End If

                  Return result
               End Get
            End Property

            ''' <summary>
            ''' Stores the relation key in the detail row's VALUEDB. Every get and every set goes
            ''' through RELATIONSID_Row, so either one can create the detail row.
            ''' </summary>
            Public Property RELATIONSID As String
               Get
                  Return RELATIONSID_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  With RELATIONSID_Row
                     ' Only a real change resets the detail row. VALUEDB and VALUE take the new
                     ' value, VALUE1 to VALUE8 are cleared, and VALUEFIC, VALUEQMODE and
                     ' VALUEINFOCONDPARAM are kept. Example: with VALUEDB "A", setting "B" leaves
                     ' VALUEDB and VALUE as "B" and VALUE1 to VALUE8 as Nothing. Setting "B" a
                     ' second time changes nothing, so values written to VALUE1 to VALUE8 after
                     ' the first set survive.
                     If Not Compare.String(.VALUEDB, value) Then
                        .VALUEDB = value
                        ' VALUE starts out equal to the key, and RELATIONSID_DESC returns that
                        ' until something else writes VALUE.
                        .VALUE = value
                        .VALUE1 = Nothing
                        .VALUE2 = Nothing
                        .VALUE3 = Nothing
                        .VALUE4 = Nothing
                        .VALUE5 = Nothing
                        .VALUE6 = Nothing
                        .VALUE7 = Nothing
                        .VALUE8 = Nothing
                     End If
                  End With
               End Set
            End Property

            ''' <summary>
            ''' Read-only, but it still goes through RELATIONSID_Row, so reading it can create a
            ''' missing detail row.
            ''' </summary>
            Public ReadOnly Property RELATIONSID_DESC As String
               Get
                  Return RELATIONSID_Row.VALUE
               End Get
            End Property


         End Class


#End Region

      End Class

#End Region

#Region "RELATIONSIDTable"
      ''' <summary>
      ''' Holds the detail rows. Each row is tied to a FRMOST02ST01 record through REFPKEY and
      ''' carries the relation key in VALUEDB, a text in VALUE, three further string fields and
      ''' eight extra values, VALUE1 to VALUE8.
      ''' </summary>
      Public Class RELATIONSIDTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "column properties"

         ''' <summary>
         ''' For rows created by RELATIONSID_Row, PKEY is set twice: InitRow fills it with the row
         ''' identifier, then the caller replaces it with a GUID string.
         ''' </summary>
         Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

         ''' <summary>
         ''' Holds the PKEY of the owning FRMOST02ST01 record; FRMOST02ST01Row.RELATIONSID_Row looks
         ''' rows up through an index on this column.
         ''' </summary>
         Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
         Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
         Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
         Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
         Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
         Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
         Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
         Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
         Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
         Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")
         Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4")
         Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5")
         Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6")
         Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7")
         Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8")

#End Region
#Region "construction"
         ''' <summary>
         ''' Clone uses this constructor; the table it builds has no parent table.
         ''' </summary>
         Protected Sub New()
            MyBase.New("RELATIONSID")

            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' FRMOST02ST01Table.CreateChildTables calls this constructor, passing itself as the
         ''' parent.
         ''' </summary>
         Public Sub New(ByVal parentTable As FRMOST02ST01View.FRMOST02ST01Table)
            MyBase.New("RELATIONSID", parentTable)

            AddColumns()
            InitClass()
         End Sub
         '
         ' <summary>
         ' Creates a new clone Of this instance.
         ' </summary>
         ' <returns>A clone Of this instance</returns>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RELATIONSIDTable())
         End Function

         ''' <summary>
         ''' Adds the sixteen columns in a fixed order. Each of VALUE1 to VALUE8 also gets a
         ''' distinct string under the ColFunction extended property, set right after the column is
         ''' added. No code in this file reads those strings.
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
            Columns.Add(VALUE1Column)
            VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
            Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
            Columns.Add(VALUE4Column)
            VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
            Columns.Add(VALUE5Column)
            VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
            Columns.Add(VALUE6Column)
            VALUE6Column.ExtendedProperties("ColFunction") = "UP"
            Columns.Add(VALUE7Column)
            VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
            Columns.Add(VALUE8Column)
            VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
         End Sub

         ''' <summary>
         ''' Same rule as the record table: PKEY starts as the row identifier.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RELATIONSIDRow(Me))
         End Function


#End Region

         ''' <summary>
         ''' returns the type of the implemented Row class of the current TableClass 
         ''' </summary>
         Public Overrides ReadOnly Property RowType() As Type
            Get
               Return GetType(RELATIONSIDRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
               ' One level below FRMOST02ST01Table, which reports TTYPCHILD1.
               Return PatConstants.enumTableKind.TTYPCHILD2
            End Get
         End Property

#Region "Modular Row"

         ''' <summary>
         ''' Typed row over RELATIONSIDTable. Each property reads or writes one column through the
         ''' owning table, found by casting _container, so the row must sit in a RELATIONSIDTable.
         ''' </summary>
         Public Class RELATIONSIDRow
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As RELATIONSIDTable)
               MyBase.New(table)

            End Sub

            Public Property PKEY As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX As Integer
               Get
                  Return [Get](Of Integer)(CType(_container, RELATIONSIDTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  [Set](Of Integer)(CType(_container, RELATIONSIDTable).IDXColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' FRMOST02ST01Row.RELATIONSID writes both VALUE and VALUEDB when the key changes, and
            ''' RELATIONSID_DESC reads VALUE.
            ''' </summary>
            Public Property VALUE As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Holds the key that FRMOST02ST01Row.RELATIONSID returns and compares against before
            ''' it resets the row.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUEDBColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUE1 to VALUE8 are set to Nothing whenever FRMOST02ST01Row.RELATIONSID changes
            ''' VALUEDB.
            ''' </summary>
            Public Property VALUE1 As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUE1Column)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUE1Column, value)
               End Set
            End Property

            Public Property VALUE2 As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUE2Column)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUE2Column, value)
               End Set
            End Property

            Public Property VALUE3 As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUE3Column)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUE3Column, value)
               End Set
            End Property

            Public Property VALUE4 As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUE4Column)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUE4Column, value)
               End Set
            End Property

            Public Property VALUE5 As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUE5Column)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUE5Column, value)
               End Set
            End Property

            Public Property VALUE6 As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUE6Column)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUE6Column, value)
               End Set
            End Property

            Public Property VALUE7 As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUE7Column)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUE7Column, value)
               End Set
            End Property

            Public Property VALUE8 As String
               Get
                  Return [Get](Of String)(CType(_container, RELATIONSIDTable).VALUE8Column)
               End Get
               Set(ByVal value As String)
                  [Set](Of String)(CType(_container, RELATIONSIDTable).VALUE8Column, value)
               End Set
            End Property

         End Class


#End Region

      End Class
#End Region

#End Region

      Partial Public Class FRMOST02ST01RowView
         Inherits ModelRowView

         ''' <summary>
         ''' The display name RELATIONSID_DESC matches the table row property that also returns the
         ''' detail VALUE column. Reads and writes go through RELATIONSID_VALUEColumn, which
         ''' CreateColumns must already have created.
         ''' </summary>
         <DisplayName("RELATIONSID_DESC")> Public Overloads Property RELATIONSID_VALUE As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUEColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUEColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' The FRMOST02ST01Row.RELATIONSID setter leaves this value, VALUEQMODE and
         ''' VALUEINFOCONDPARAM as they are when the key changes.
         ''' </summary>
         <DisplayName("RELATIONSID_VALUEFIC")> Public Overloads Property RELATIONSID_VALUEFIC As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUEFICColumn, value)
            End Set
         End Property

         <DisplayName("RELATIONSID_VALUEQMODE")> Public Overloads Property RELATIONSID_VALUEQMODE As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUEQMODEColumn, value)
            End Set
         End Property

         <DisplayName("RELATIONSID_VALUEINFOCONDPARAM")> Public Overloads Property RELATIONSID_VALUEINFOCONDPARAM As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' Displayed as RELATIONSID because VALUEDB holds the key that FRMOST02ST01Row.RELATIONSID
         ''' returns. This setter only writes the view column; it does not itself copy the value
         ''' into VALUE or clear VALUE1 to VALUE8, as that property's setter does.
         ''' </summary>
         <DisplayName("RELATIONSID")> Public Overloads Property RELATIONSID_VALUEDB As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' This property and the seven after it use their own names as display names and map one
         ''' to one onto VALUE1 to VALUE8 of the detail table.
         ''' </summary>
         <DisplayName("RELATIONSID_VALUE1")> Public Overloads Property RELATIONSID_VALUE1 As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE1Column)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE1Column, value)
            End Set
         End Property

         <DisplayName("RELATIONSID_VALUE2")> Public Overloads Property RELATIONSID_VALUE2 As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE2Column)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE2Column, value)
            End Set
         End Property

         <DisplayName("RELATIONSID_VALUE3")> Public Overloads Property RELATIONSID_VALUE3 As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE3Column)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE3Column, value)
            End Set
         End Property

         <DisplayName("RELATIONSID_VALUE4")> Public Overloads Property RELATIONSID_VALUE4 As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE4Column)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE4Column, value)
            End Set
         End Property

         <DisplayName("RELATIONSID_VALUE5")> Public Overloads Property RELATIONSID_VALUE5 As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE5Column)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE5Column, value)
            End Set
         End Property

         <DisplayName("RELATIONSID_VALUE6")> Public Overloads Property RELATIONSID_VALUE6 As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE6Column)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE6Column, value)
            End Set
         End Property

         <DisplayName("RELATIONSID_VALUE7")> Public Overloads Property RELATIONSID_VALUE7 As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE7Column)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE7Column, value)
            End Set
         End Property

         <DisplayName("RELATIONSID_VALUE8")> Public Overloads Property RELATIONSID_VALUE8 As String
            Get
               Return [Get](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE8Column)
            End Get
            Set(ByVal value As String)
               [Set](Of String)(DirectCast(_container, FRMOST02ST01View).RELATIONSID_VALUE8Column, value)
            End Set
         End Property

      End Class

   End Class

End Namespace
