' Gives a row of the P5AKTE table typed access to rows in several child tables that point back to
' it by holding this row's PKEY in their REFPKEY column. For each child table, a _Row property
' finds the child at a position (or, for some tables, at a position among the children with a
' given IDDB) and can append children until that position exists. _Rows properties enumerate the
' matching children without changing anything. Id and El properties read or write the IDDB or
' VALUEDB column of one such child. Getters call their row lookup with False and setters with
' True, so for the lookups defined here a read never adds rows and a write past the end first
' fills the gap with new children. Each call fetches the child table and its index again, so the
' child tables are the only state these members share.
Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class P5AKTEView
  Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class P5AKTETable
    Inherits ObroFen.Data.Specialized.ModelTable

    Partial Public Class P5AKTERow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' Gets or sets RT_TAXLIBEAST  in the BV_RT_TAXLITYPBER table.
      ''' </summary>
      Public Property RT_TAXLIBEASTEl( _
       ByVal index As Integer _
      ) As String
        Get
          ' Passing False means a plain read never creates a row.
          Dim row As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow = BV_RT_TAXLITYPBER_Row(index, False)
          ' A missing row gives Nothing instead of an error, so a missing row and a row whose
          ' RT_TAXLIBEAST is Nothing read the same.
          Return If(row Is Nothing, Nothing, row.RT_TAXLIBEAST)
        End Get
        Set(ByVal value As String)
          ' The result is used at once, so the lookup called with True must hand back a row here.
          BV_RT_TAXLITYPBER_Row(index, True).RT_TAXLIBEAST = value
        End Set
      End Property

      ''' <summary>
      '''UID BE ADR
      ''' </summary>
      Public ReadOnly Property UIDBEABER_Row( _
        ByVal rowIndex As Integer _
        , Optional ByVal ensureRow As Boolean = False _
      ) As UIDBEABERView.UIDBEABERTable.UIDBEABERRow
        Get
          ' DirectCast throws an InvalidCastException if the child table under this name is not a
          ' UIDBEABERTable.
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("UIDBEABER"), UIDBEABERView.UIDBEABERTable)
          ' The rows are those whose REFPKEY equals this row's PKEY, in the order the index
          ' returns them. rowIndex is a position in that list, not a value of the IDX column.
          Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
          ' A position below the current count is an existing child and is returned unchanged,
          ' whatever ensureRow says.
          If rows.Count > rowIndex Then
            Return rows(rowIndex)
          ElseIf ensureRow Then
            ' With 2 existing children and rowIndex 4, the loop adds three rows with IDX 2, 3 and
            ' 4 and returns the last one, which now sits at position 4.
            Dim row As UIDBEABERView.UIDBEABERTable.UIDBEABERRow
            Do
              row = table.NewRow
              ' The "N" format gives 32 hex digits without hyphens, a fresh key for each new
              ' child.
              row.PKEY = System.Guid.NewGuid.ToString("N")
              ' Setting REFPKEY to this row's PKEY is what makes the new child match this parent
              ' in the REFPKEY index.
              row.REFPKEY = Me.PKEY
              ' IDX takes the count before this row is added, so new children are numbered on from
              ' the existing ones.
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
            Return row
          End If
          ' Reached only when the position does not exist and ensureRow is False; no row is added.
          Return Nothing
        End Get
      End Property

      ''' <summary>
      '''UID BE ADR
      ''' </summary>
      Public ReadOnly Property UIDBEABER_Rows() As IEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("UIDBEABER"), UIDBEABERView.UIDBEABERTable)
          ' Enumerates the same REFPKEY-matched children that UIDBEABER_Row indexes into, without
          ' creating any.
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)()
        End Get
      End Property

      ''' <summary>
      '''UID BE ADR
      ''' </summary>
      Public Property UIDBEAEl( _
       ByVal index As Integer _
      ) As String
        Get
          Dim row As UIDBEABERView.UIDBEABERTable.UIDBEABERRow = UIDBEABER_Row(index, False)
          ' An index beyond the existing children yields Nothing and adds no row.
          Return If(row Is Nothing, Nothing, row.VALUEDB)
        End Get
        Set(ByVal value As String)
          ' Writing at index 3 of a parent with one child first creates children at positions 1
          ' and 2, left as NewRow made them, then sets VALUEDB on position 3. Assigning Nothing
          ' still creates those rows.
          UIDBEABER_Row(index, True).VALUEDB = value
        End Set
      End Property

      ''' <summary>
      ''' Gets or sets ADRSIDBER row entity in the ADRSIDBER table for the row by the given position index. Adds a new one if the index is out of count.
      ''' </summary>
      Public ReadOnly Property ADRSIDBER_Row( _
       ByVal rowIndex As Integer _
       , Optional ByVal ensureRow As Boolean = False _
     ) As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("ADRSIDBER"), ADRSIDBERView.ADRSIDBERTable)
          ' Positions here count all of this parent's ADRSIDBER children, whatever IDDB they
          ' carry.
          Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
          If rows.Count > rowIndex Then
            Return rows(rowIndex)
          ElseIf ensureRow Then
            Dim row As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow
            Do
              row = table.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              ' In this overload IDX counts every child of this parent, whereas the id overload
              ' numbers only the children that share one IDDB.
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
            Return row
          End If
          Return Nothing
        End Get
      End Property

      ''' <summary>
      ''' Gets or sets ADRSIDBER row entity in the ADRSIDBER table for the given id and index. Adds a new one if the index was out of count.
      ''' </summary>
      Public ReadOnly Property ADRSIDBER_Row( _
       ByVal id As String _
       , Optional ByVal ensureRow As Boolean = False _
       , Optional ByVal skipRows As Integer = 0 _
      ) As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("ADRSIDBER"), ADRSIDBERView.ADRSIDBERTable)
          ' The two-column index narrows the children to those with this parent's PKEY and IDDB
          ' equal to id. skipRows is a position within that narrower list.
          Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(Me.PKEY, id)
          ' skipRows 0 picks the first child with that id, and skipRows 1 the second.
          If rows.Count > skipRows Then
            Return rows(skipRows)
          ElseIf ensureRow Then
            Dim row As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow
            Do
              row = table.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              ' rows holds only the children with this id, so IDX numbers the row within its id
              ' group. With one existing child under id and skipRows 2, two rows are added with
              ' IDX 1 and 2.
              row.IDX = rows.Count
              ' IDDB has to be set before AddRow so the new row enters this id's index result,
              ' which the loop condition re-counts.
              row.IDDB = id
              table.AddRow(row)
            Loop While rows.Count <= skipRows
            Return row
          End If
          ' Nothing when fewer than skipRows + 1 children carry this id and ensureRow is False.
          Return Nothing
        End Get
      End Property

      ''' <summary>
      ''' Enumerates ADRSIDBER rows in the ADRSIDBER table
      ''' </summary>
      Public ReadOnly Property ADRSIDBER_Rows() As IEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("ADRSIDBER"), ADRSIDBERView.ADRSIDBERTable)
          ' Yields every ADRSIDBER child of this row, whatever its IDDB.
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' Enumerates ADRSIDBER rows in the ADRSIDBER table for the given id
      ''' </summary>
      Public ReadOnly Property ADRSIDBER_Rows( _
       ByVal id As String _
     ) As IEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("ADRSIDBER"), ADRSIDBERView.ADRSIDBERTable)
          ' Yields only the children whose IDDB equals id; no rows are created.
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(Me.PKEY, id).AsEnumerable(Of ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)()
        End Get
      End Property

      ''' <summary>
      '''Anredegruppe
      ''' </summary>
      Public ReadOnly Property FEGRU_Row( _
        ByVal rowIndex As Integer _
        , Optional ByVal ensureRow As Boolean = False _
      ) As FEGRUView.FEGRUTable.FEGRURow
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
          ' FEGRU children are reached only by position; no IDDB lookup is defined for this table.
          Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
          If rows.Count > rowIndex Then
            Return rows(rowIndex)
          ElseIf ensureRow Then
            Dim row As FEGRUView.FEGRUTable.FEGRURow
            Do
              row = table.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              ' When rowIndex equals the current count, exactly one row is added, with IDX equal
              ' to that count.
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
            Return row
          End If
          Return Nothing
        End Get
      End Property

      ''' <summary>
      '''Anredegruppe
      ''' </summary>
      Public ReadOnly Property FEGRU_Rows() As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
          ' Read-only; FEGRU children are added only through FEGRU_Row with ensureRow True.
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)()
        End Get
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public ReadOnly Property C01TEXTEIDBER_Row( _
        ByVal rowIndex As Integer _
        , Optional ByVal ensureRow As Boolean = False _
      ) As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("C01TEXTEIDBER"), C01TEXTEIDBERView.C01TEXTEIDBERTable)
          Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
          ' With no children, rowIndex 0 and ensureRow False, nothing matches and the getter ends
          ' with Nothing.
          If rows.Count > rowIndex Then
            Return rows(rowIndex)
          ElseIf ensureRow Then
            Dim row As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
            Do
              row = table.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
            Return row
          End If
          Return Nothing
        End Get
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public ReadOnly Property C01TEXTEIDBER_Row( _
       ByVal id As String _
       , Optional ByVal ensureRow As Boolean = False _
       , Optional ByVal skipRows As Integer = 0 _
      ) As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("C01TEXTEIDBER"), C01TEXTEIDBERView.C01TEXTEIDBERTable)
          ' A child created by the position-based overload keeps IDDB as NewRow set it, so it
          ' matches here only if id equals that value.
          Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(Me.PKEY, id)
          If rows.Count > skipRows Then
            Return rows(skipRows)
          ElseIf ensureRow Then
            Dim row As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
            Do
              row = table.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              row.IDX = rows.Count
              ' The new row is tagged with the requested id, so C01TEXTEEl(id, skipRows) finds it
              ' on the next call.
              row.IDDB = id
              table.AddRow(row)
            Loop While rows.Count <= skipRows
            Return row
          End If
          Return Nothing
        End Get
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public ReadOnly Property C01TEXTEIDBER_Rows() As IEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("C01TEXTEIDBER"), C01TEXTEIDBERView.C01TEXTEIDBERTable)
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)()
        End Get
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public ReadOnly Property C01TEXTEIDBER_Rows( _
       ByVal id As String _
     ) As IEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("C01TEXTEIDBER"), C01TEXTEIDBERView.C01TEXTEIDBERTable)
          ' Children of this parent under other ids are left out.
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(Me.PKEY, id).AsEnumerable(Of C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)()
        End Get
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public Property C01TEXTEId( _
       ByVal index As Integer _
      ) As String
        Get
          ' The null-conditional operator returns Nothing when no child exists at index, instead
          ' of dereferencing a missing row.
          Return C01TEXTEIDBER_Row(index, False)?.IDDB
        End Get
        Set(ByVal value As String)
          ' IDDB is the key the id-based overloads match on, so this setter decides under which id
          ' this child's VALUEDB is later read by C01TEXTEEl(id).
          C01TEXTEIDBER_Row(index, True).IDDB = value
        End Set
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public Property C01TEXTEEl( _
       ByVal id As String _
       , Optional ByVal skipRows As Integer = 0 _
      ) As String
        Get
          ' A lookup by id and skipRows with ensureRow False, so a read never adds a row.
          Dim row As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow = C01TEXTEIDBER_Row(id, False, skipRows)
          Return If(row Is Nothing, Nothing, row.VALUEDB)
        End Get
        Set(ByVal value As String)
          ' Setting C01TEXTEEl("x", 1) when no child has id "x" adds two children with IDDB "x"
          ' and IDX 0 and 1, then writes the value to the second.
          C01TEXTEIDBER_Row(id, True, skipRows).VALUEDB = value
        End Set
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public Property C01TEXTEEl( _
       ByVal index As Integer _
      ) As String
        Get
          Dim row As C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow = C01TEXTEIDBER_Row(index, False)
          ' Positions count all children regardless of IDDB, so index 0 may be a row under any id.
          Return If(row Is Nothing, Nothing, row.VALUEDB)
        End Get
        Set(ByVal value As String)
          C01TEXTEIDBER_Row(index, True).VALUEDB = value
        End Set
      End Property

      ''' <summary>
      '''Bemerkung
      ''' </summary>
      Public ReadOnly Property BMERKIDBER_Row( _
        ByVal rowIndex As Integer _
        , Optional ByVal ensureRow As Boolean = False _
      ) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
          Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
          If rows.Count > rowIndex Then
            Return rows(rowIndex)
          ElseIf ensureRow Then
            Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
            Do
              row = table.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              row.IDX = rows.Count
              ' AddRow runs after PKEY, REFPKEY and IDX are set, so the row has all three when the
              ' table receives it.
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
            Return row
          End If
          Return Nothing
        End Get
      End Property

      ''' <summary>
      '''Bemerkung
      ''' </summary>
      Public ReadOnly Property BMERKIDBER_Row( _
       ByVal id As String _
       , Optional ByVal ensureRow As Boolean = False _
       , Optional ByVal skipRows As Integer = 0 _
      ) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
          ' Both keys must match exactly; children of this parent under other ids don't count
          ' against skipRows.
          Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(Me.PKEY, id)
          If rows.Count > skipRows Then
            Return rows(skipRows)
          ElseIf ensureRow Then
            Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
            Do
              row = table.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              row.IDX = rows.Count
              ' Rows created here carry id, while rows made by the position-based BMERKIDBER_Row
              ' do not get an IDDB.
              row.IDDB = id
              table.AddRow(row)
            Loop While rows.Count <= skipRows
            Return row
          End If
          Return Nothing
        End Get
      End Property

      ''' <summary>
      '''Bemerkung
      ''' </summary>
      Public ReadOnly Property BMERKIDBER_Rows() As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)()
        End Get
      End Property

      ''' <summary>
      '''Bemerkung
      ''' </summary>
      Public ReadOnly Property BMERKIDBER_Rows( _
       ByVal id As String _
     ) As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(Me.PKEY, id).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)()
        End Get
      End Property

      ''' <summary>
      '''Bemerkung
      ''' </summary>
      Public Property BMERKId( _
       ByVal index As Integer _
      ) As String
        Get
          ' Reading the id at a position shows which id a child is filed under before BMERKEl(id)
          ' is used.
          Return BMERKIDBER_Row(index, False)?.IDDB
        End Get
        Set(ByVal value As String)
          ' Assigning an id at index 2 of a parent with no BMERK children creates three rows and
          ' sets IDDB only on the third.
          BMERKIDBER_Row(index, True).IDDB = value
        End Set
      End Property

      ''' <summary>
      '''Bemerkung
      ''' </summary>
      Public Property BMERKEl( _
       ByVal id As String _
       , Optional ByVal skipRows As Integer = 0 _
      ) As String
        Get
          Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow = BMERKIDBER_Row(id, False, skipRows)
          Return If(row Is Nothing, Nothing, row.VALUEDB)
        End Get
        Set(ByVal value As String)
          ' The first write for a new id appends a child carrying that id. Later writes with the
          ' same id and skipRows overwrite that child's VALUEDB.
          BMERKIDBER_Row(id, True, skipRows).VALUEDB = value
        End Set
      End Property

      ''' <summary>
      '''Bemerkung
      ''' </summary>
      Public Property BMERKEl( _
       ByVal index As Integer _
      ) As String
        Get
          Dim row As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow = BMERKIDBER_Row(index, False)
          Return If(row Is Nothing, Nothing, row.VALUEDB)
        End Get
        Set(ByVal value As String)
          ' Updates the child at that position in place if it exists, otherwise pads with children
          ' up to it.
          BMERKIDBER_Row(index, True).VALUEDB = value
        End Set
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public ReadOnly Property MENGEIDBER_Row( _
        ByVal rowIndex As Integer _
        , Optional ByVal ensureRow As Boolean = False _
      ) As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("MENGEIDBER"), MENGEIDBERView.MENGEIDBERTable)
          Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
          ' rowIndex is compared with the count of all MENGE children of this parent, not with any
          ' IDX value.
          If rows.Count > rowIndex Then
            Return rows(rowIndex)
          ElseIf ensureRow Then
            Dim row As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow
            Do
              row = table.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
            Return row
          End If
          Return Nothing
        End Get
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public ReadOnly Property MENGEIDBER_Row( _
       ByVal id As String _
       , Optional ByVal ensureRow As Boolean = False _
       , Optional ByVal skipRows As Integer = 0 _
      ) As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("MENGEIDBER"), MENGEIDBERView.MENGEIDBERTable)
          ' Rows(Me.PKEY, id) takes its keys in the order of the index columns, REFPKEY first and
          ' IDDB second.
          Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(Me.PKEY, id)
          If rows.Count > skipRows Then
            Return rows(skipRows)
          ElseIf ensureRow Then
            Dim row As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow
            Do
              row = table.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              row.IDX = rows.Count
              ' IDX here is the count of children already under this id, so each id group starts
              ' its numbering at 0.
              row.IDDB = id
              table.AddRow(row)
            Loop While rows.Count <= skipRows
            Return row
          End If
          Return Nothing
        End Get
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public ReadOnly Property MENGEIDBER_Rows() As IEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("MENGEIDBER"), MENGEIDBERView.MENGEIDBERTable)
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)()
        End Get
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public ReadOnly Property MENGEIDBER_Rows( _
       ByVal id As String _
     ) As IEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("MENGEIDBER"), MENGEIDBERView.MENGEIDBERTable)
          ' Each call queries the index again, so rows added through the MENGE setters since the
          ' last call are included.
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(Me.PKEY, id).AsEnumerable(Of MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)()
        End Get
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public Property MENGEId( _
       ByVal index As Integer _
      ) As String
        Get
          ' Nothing both when no child exists at index and when that child has no IDDB.
          Return MENGEIDBER_Row(index, False)?.IDDB
        End Get
        Set(ByVal value As String)
          ' Creates the child at index if needed and replaces any id it already had.
          MENGEIDBER_Row(index, True).IDDB = value
        End Set
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public Property MENGEEl( _
       ByVal id As String _
       , Optional ByVal skipRows As Integer = 0 _
      ) As String
        Get
          Dim row As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow = MENGEIDBER_Row(id, False, skipRows)
          Return If(row Is Nothing, Nothing, row.VALUEDB)
        End Get
        Set(ByVal value As String)
          ' skipRows selects among several children sharing the same id, so one id can hold a list
          ' of values.
          MENGEIDBER_Row(id, True, skipRows).VALUEDB = value
        End Set
      End Property

      ''' <summary>
      '''Textfeld können max.30 Zeichen aufgenommen werden
      ''' </summary>
      Public Property MENGEEl( _
       ByVal index As Integer _
      ) As String
        Get
          Dim row As MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow = MENGEIDBER_Row(index, False)
          Return If(row Is Nothing, Nothing, row.VALUEDB)
        End Get
        Set(ByVal value As String)
          ' Reads and writes through this overload ignore IDDB entirely.
          MENGEIDBER_Row(index, True).VALUEDB = value
        End Set
      End Property

      ''' <summary>
      ''' Gets or sets KLASSPTBER row entity in the KLASSPTBER table for the row by the given position index. Adds a new one if the index is out of count.
      ''' </summary>
      Public ReadOnly Property KLASSPTBER_Row( _
       ByVal rowIndex As Integer _
       , Optional ByVal ensureRow As Boolean = False _
     ) As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("KLASSPTBER"), KLASSPTBERView.KLASSPTBERTable)
          Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
          ' A rowIndex within range returns the stored row even if its IDX differs from rowIndex.
          If rows.Count > rowIndex Then
            Return rows(rowIndex)
          ElseIf ensureRow Then
            Dim row As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow
            Do
              row = table.NewRow
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = Me.PKEY
              ' KLASSPTBER rows are numbered only by position, since nothing in this class sets
              ' their IDDB.
              row.IDX = rows.Count
              table.AddRow(row)
            Loop While rows.Count <= rowIndex
            Return row
          End If
          Return Nothing
        End Get
      End Property

      ''' <summary>
      ''' Enumerates KLASSPTBER rows in the KLASSPTBER table
      ''' </summary>
      Public ReadOnly Property KLASSPTBER_Rows() As IEnumerable(Of KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow)
        Get
          Dim table = DirectCast(MyBase.GetSafeChildTableProperties("KLASSPTBER"), KLASSPTBERView.KLASSPTBERTable)
          ' Yields all KLASSPTBER children of this row, without creating any.
          Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow)()
        End Get
      End Property

      ''' <summary>
      ''' Gets or sets VALUEDB in the KLASSPTBER table for the row found by the given index
      ''' </summary>
      Public Property KLASSPTEl( _
       ByVal index As Integer _
      ) As String
        Get
          Dim row As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow = KLASSPTBER_Row(index, False)
          ' Reads VALUEDB of the child at that position, or Nothing when there is none.
          Return If(row Is Nothing, Nothing, row.VALUEDB)
        End Get
        Set(ByVal value As String)
          ' Writing past the last child appends children up to index before setting VALUEDB on the
          ' last one.
          KLASSPTBER_Row(index, True).VALUEDB = value
        End Set
      End Property

    End Class

  End Class

End Class
End Namespace
