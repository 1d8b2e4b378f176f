' Defines the STAK table, its typed row, two single-row user-data child tables and the typed
' properties of STAKRowView. Building a STAKTable from a STAKDocument adds its twelve columns and
' constructs seven child tables with this table as parent. It then relates STAK's PKEY to each
' child's REFPKEY. A STAKRow reaches its children by looking up its own PKEY in a child table's
' REFPKEY index: the numbered accessors read by position and can append rows with fresh GUID keys
' and running IDX values, while the user-data accessors return the first child and create it when
' none exists. STAKRowView reads and writes through the prefixed view columns that the view's
' CreateColumns sets up.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports CF = ObroFen.Common.CommonFunctions.Compare

Namespace BaseTypes.P6.STAK


Partial Public Class STAKView
  Inherits ObroFen.Data.Specialized.ModelView

#Region "STAKTable"
  ''' <summary>
  ''' Holds STAK records in a table named "STAK"; each column is a read-only field so rows can reach
  ''' it directly, and AddColumns puts the same objects into Columns.
  ''' </summary>
  Public Class STAKTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Flagged IsPKey; InitRow gives new rows the base's initialPrimaryKeyValue here, and every
    ''' child accessor in STAKRow matches children on this value through their REFPKEY column.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

    Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

    Public ReadOnly TIMEFLTColumn As New ModelColumn(Of String)("TIMEFLT", Nothing)

    Public ReadOnly TIMEFLTVONColumn As New ModelColumn(Of String)("TIMEFLTVON", Nothing)

    Public ReadOnly TIMEFLTBISColumn As New ModelColumn(Of String)("TIMEFLTBIS", Nothing)

    Public ReadOnly TIMEFLTTURNColumn As New ModelColumn(Of String)("TIMEFLTTURN", Nothing)

    Public ReadOnly VALUEFLTColumn As New ModelColumn(Of String)("VALUEFLT", Nothing)

    ''' <summary>
    ''' Integer column with 0 as its second argument, where every string column here has Nothing.
    ''' </summary>
    Public ReadOnly VALUEFLTSTATICColumn As New ModelColumn(Of Integer)("VALUEFLTSTATIC", 0)

    Public ReadOnly VALUEFLTLISTColumn As New ModelColumn(Of String)("VALUEFLTLIST", Nothing)

    Public ReadOnly TIMEFLTIDColumn As New ModelColumn(Of String)("TIMEFLTID", Nothing)

    Public ReadOnly HFILTERColumn As New ModelColumn(Of String)("HFILTER", Nothing)

    Public ReadOnly HBEZColumn As New ModelColumn(Of String)("HBEZ", Nothing)

    ''' <summary>
    ''' Called by Clone; it sets up the columns and runs InitClass, but passes no document to the
    ''' base and creates no child tables and no relations.
    ''' </summary>
    Protected Sub New()
      MyBase.New("STAK")
      Me.AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Main constructor for a table attached to a document; the order is columns first, then child
    ''' tables, then the seven relations, and InitClass last, after the whole structure exists.
    ''' </summary>
    Public Sub New(document As STAKDocument)
      MyBase.New("STAK", document)
      Me.AddColumns()
      CreateChildTables()

      ' Each relation links STAK's PKEY to the REFPKEY column of a child table found by name
      ' through Me.Column, so the child tables built just before must be in place for these
      ' lookups; relation names are STAK_ plus the child table name.
      Me.CreateRelation("STAK_FILTERBEZBER", Me.Columns.Column("PKEY"), Me.Column("FILTERBEZBER", "REFPKEY"), True)
      Me.CreateRelation("STAK_DARSTBER", Me.Columns.Column("PKEY"), Me.Column("DARSTBER", "REFPKEY"), True)
      Me.CreateRelation("STAK_FILTERIDBER", Me.Columns.Column("PKEY"), Me.Column("FILTERIDBER", "REFPKEY"), True)
      Me.CreateRelation("STAK_FIXPROG1BER", Me.Columns.Column("PKEY"), Me.Column("FIXPROG1BER", "REFPKEY"), True)
      Me.CreateRelation("STAK_FEGRU", Me.Columns.Column("PKEY"), Me.Column("FEGRU", "REFPKEY"), True)
      Me.CreateRelation("STAK_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
      Me.CreateRelation("STAK_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
      InitClass()
    End Sub

    ''' <summary>
    ''' Starts from a bare STAKTable made by the protected constructor and lets the base InitClone
    ''' fill it.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New STAKTable())
    End Function

    ''' <summary>
    ''' Adds the field columns to Columns in declaration order; both constructors call it first,
    ''' before InitClass and before any relation looks up PKEY by name.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.BEZEICHNUNGColumn)
      Me.Columns.Add(Me.TIMEFLTColumn)
      Me.Columns.Add(Me.TIMEFLTVONColumn)
      Me.Columns.Add(Me.TIMEFLTBISColumn)
      Me.Columns.Add(Me.TIMEFLTTURNColumn)
      Me.Columns.Add(Me.VALUEFLTColumn)
      Me.Columns.Add(Me.VALUEFLTSTATICColumn)
      Me.Columns.Add(Me.VALUEFLTLISTColumn)
      Me.Columns.Add(Me.TIMEFLTIDColumn)
      Me.Columns.Add(Me.HFILTERColumn)
      Me.Columns.Add(Me.HBEZColumn)
    End Sub

    ''' <summary>
    ''' If you add new members and relation to this tables, override this method
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      ' Each child table receives this table in its constructor. An override must still create all
      ' seven tables, because the document constructor creates relations to each of them by name
      ' right after this call.
      Dim filterbezberTable = New FILTERBEZBERView.FILTERBEZBERTable(Me)
      Dim darstberTable = New DARSTBERView.DARSTBERTable(Me)
      Dim filteridberTable = New FILTERIDBERView.FILTERIDBERTable(Me)
      Dim fixprog1berTable = New FIXPROG1BERView.FIXPROG1BERTable(Me)
      Dim fegruTable = New FEGRUView.FEGRUTable(Me)
      ' The two user-data tables are the sibling classes declared in STAKView; the other five come
      ' from their own view classes.
      Dim userdatzuidberTable = New USERDATZUIDBERTable(Me)
      Dim userdataenidberTable = New USERDATAENIDBERTable(Me)

    End Sub

    ''' <summary>
    ''' Returns a new STAKView over this table through the table constructor; parentRelation and
    ''' parentRow are not passed on, so the parent-row constructors of STAKView are not used here.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      Return New STAKView(Me)
    End Function

    ''' <summary>
    ''' Fills the primary key of each new STAKRow with the shared initialPrimaryKeyValue from the
    ''' base table, whereas the user-data tables use the row's RowIdentifier.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
      Return result
    End Function

    ''' <summary>
    ''' Creates a STAKRow bound to this table and passes it through InitRow, so its primary key is
    ''' set before the caller sees it.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New STAKRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(STAKRow)
      End Get
    End Property

    ''' <summary>
    ''' Reported as DataTable, whereas the two user-data child tables report UserDatTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.DataTable
      End Get
    End Property

#Region "STAKRow"
    ''' <summary>
    ''' Typed row over a STAKTable; the column properties cast _container to STAKTable to reach the
    ''' column fields, so a STAKRow works only inside a STAKTable. Children are found by the current
    ''' PKEY, so changing PKEY leaves children that carry the old value in REFPKEY unmatched.
    ''' </summary>
    Public Class STAKRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As STAKTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Each column property reads and writes through the STAKTable column field of the same name;
      ''' PKEY is also the value that every child accessor below matches against REFPKEY.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, STAKTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, STAKTable).PKEYColumn, value)
        End Set
      End Property

      Public Property BEZEICHNUNG As String
        Get
          Return Me.Get(DirectCast(_container, STAKTable).BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, STAKTable).BEZEICHNUNGColumn, value)
        End Set
      End Property

      Public Property TIMEFLT As String
        Get
          Return Me.Get(DirectCast(_container, STAKTable).TIMEFLTColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, STAKTable).TIMEFLTColumn, value)
        End Set
      End Property

      Public Property TIMEFLTVON As String
        Get
          Return Me.Get(DirectCast(_container, STAKTable).TIMEFLTVONColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, STAKTable).TIMEFLTVONColumn, value)
        End Set
      End Property

      Public Property TIMEFLTBIS As String
        Get
          Return Me.Get(DirectCast(_container, STAKTable).TIMEFLTBISColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, STAKTable).TIMEFLTBISColumn, value)
        End Set
      End Property

      Public Property TIMEFLTTURN As String
        Get
          Return Me.Get(DirectCast(_container, STAKTable).TIMEFLTTURNColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, STAKTable).TIMEFLTTURNColumn, value)
        End Set
      End Property

      Public Property VALUEFLT As String
        Get
          Return Me.Get(DirectCast(_container, STAKTable).VALUEFLTColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, STAKTable).VALUEFLTColumn, value)
        End Set
      End Property

      Public Property VALUEFLTSTATIC As Integer
        Get
          Return Me.Get(DirectCast(_container, STAKTable).VALUEFLTSTATICColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, STAKTable).VALUEFLTSTATICColumn, value)
        End Set
      End Property

      Public Property VALUEFLTLIST As String
        Get
          Return Me.Get(DirectCast(_container, STAKTable).VALUEFLTLISTColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, STAKTable).VALUEFLTLISTColumn, value)
        End Set
      End Property

      Public Property TIMEFLTID As String
        Get
          Return Me.Get(DirectCast(_container, STAKTable).TIMEFLTIDColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, STAKTable).TIMEFLTIDColumn, value)
        End Set
      End Property

      Public Property HFILTER As String
        Get
          Return Me.Get(DirectCast(_container, STAKTable).HFILTERColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, STAKTable).HFILTERColumn, value)
        End Set
      End Property

      Public Property HBEZ As String
        Get
          Return Me.Get(DirectCast(_container, STAKTable).HBEZColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, STAKTable).HBEZColumn, value)
        End Set
      End Property

#Region "Relations"
      ''' <summary>
      ''' Returns the FILTERBEZBER child at position rowIndex among this row's children; past the
      ''' end, ensureRow False gives Nothing and ensureRow True appends rows until that position
      ''' exists. It is declared Default, so it can also be called through the row's indexer, as in
      ''' row(0, True).
      ''' </summary>
      Default Public Overloads ReadOnly Property FILTERBEZBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FILTERBEZBERView.FILTERBEZBERTable.FILTERBEZBERRow
        Get
          Dim result As FILTERBEZBERView.FILTERBEZBERTable.FILTERBEZBERRow

          ' Ensureing the child table
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("FILTERBEZBER"), FILTERBEZBERView.FILTERBEZBERTable)

          ' Children come from the child table's index on REFPKEY, keyed by this row's PKEY;
          ' positions follow the order of that index result, not the IDX values stored in the
          ' rows.
          Dim rows = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)

          ' A position within range returns the existing child whatever ensureRow says.
          If rows.Count > rowIndex Then
            result = DirectCast(rows(rowIndex), FILTERBEZBERView.FILTERBEZBERTable.FILTERBEZBERRow)
          Else
            If ensureRow Then
              ' Appends one child per pass until the position exists, so any gap is filled as
              ' well. Example: with two children (IDX 0 and 1) and rowIndex 4, rows with IDX 2, 3
              ' and 4 are added and the last one is returned. The test re-reads rows.Count, so the
              ' loop depends on AddRow's new children showing up in the rows result fetched above.
              Do
                ' NewRow only builds the row; it becomes a child only through the AddRow call
                ' after its keys are set.
                result = DirectCast(cTable.NewRow(), FILTERBEZBERView.FILTERBEZBERTable.FILTERBEZBERRow)
                ' Each appended child gets a new GUID in "N" format (32 hex digits, no hyphens) as
                ' its key, and this row's PKEY as REFPKEY.
                result.PKEY = System.Guid.NewGuid.ToString("N")
                result.REFPKEY = Me.PKEY
                ' IDX takes the count before the add, giving 0, 1, 2 and so on as children are
                ' appended in order.
                result.IDX = rows.Count
                cTable.AddRow(result)
              Loop Until rows.Count > rowIndex
            Else
              ' With ensureRow False an out-of-range position yields Nothing, which the El getters
              ' turn into a Nothing value.
              result = Nothing
            End If
          End If

          Return result

        End Get
      End Property

      ''' <summary>
      ''' Yields all FILTERBEZBER children of this row from the same REFPKEY index, typed through
      ''' AsEnumerable; nothing is created here.
      ''' </summary>
      Public ReadOnly Property FILTERBEZBER_Rows As IEnumerable(Of FILTERBEZBERView.FILTERBEZBERTable.FILTERBEZBERRow)
        Get
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("FILTERBEZBER"), FILTERBEZBERView.FILTERBEZBERTable)
          With cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
            Return .AsEnumerable(Of FILTERBEZBERView.FILTERBEZBERTable.FILTERBEZBERRow)
          End With
        End Get
      End Property

      ''' <summary>
      ''' Value accessor over FILTERBEZBER children by position: reading returns VALUEDB of the
      ''' child at index, or Nothing when there is none, without creating rows.
      ''' </summary>
      Public Property FILTERBEZEl(index As Integer) As String
        Get
          Dim row As FILTERBEZBERView.FILTERBEZBERTable.FILTERBEZBERRow = Me.FILTERBEZBER_Row(index, False)
          If Not row Is Nothing Then
            Return row.VALUEDB
          Else
            Return Nothing
          End If
        End Get
        Set(value As String)
          ' Writing uses ensureRow True, so children are appended up to index first. Example:
          ' setting FILTERBEZEl(3) on a row with no children adds four children with IDX 0 to 3,
          ' and only the one at position 3 gets VALUEDB; the other three stay as NewRow built
          ' them.
          Me.FILTERBEZBER_Row(index, True).VALUEDB = value
        End Set
      End Property
      ''' <summary>
      ''' Same read-or-append logic as FILTERBEZBER_Row, for DARSTBER children; this one is not the
      ''' Default property, so it is always called by name.
      ''' </summary>
      Public ReadOnly Property DARSTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DARSTBERView.DARSTBERTable.DARSTBERRow
        Get
          Dim result As DARSTBERView.DARSTBERTable.DARSTBERRow

          ' Ensureing the child table
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("DARSTBER"), DARSTBERView.DARSTBERTable)

          Dim rows = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)

          If rows.Count > rowIndex Then
            result = DirectCast(rows(rowIndex), DARSTBERView.DARSTBERTable.DARSTBERRow)
          Else
            If ensureRow Then
              Do
                result = DirectCast(cTable.NewRow(), DARSTBERView.DARSTBERTable.DARSTBERRow)
                result.PKEY = System.Guid.NewGuid.ToString("N")
                result.REFPKEY = Me.PKEY
                result.IDX = rows.Count
                cTable.AddRow(result)
              Loop Until rows.Count > rowIndex
            Else
              result = Nothing
            End If
          End If

          Return result

        End Get
      End Property

      Public ReadOnly Property DARSTBER_Rows As IEnumerable(Of DARSTBERView.DARSTBERTable.DARSTBERRow)
        Get
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("DARSTBER"), DARSTBERView.DARSTBERTable)
          With cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
            Return .AsEnumerable(Of DARSTBERView.DARSTBERTable.DARSTBERRow)
          End With
        End Get
      End Property

      ''' <summary>
      ''' Works like FILTERBEZEl but on DARSTBER children: reads never create rows, and writes
      ''' append rows up to index and set VALUEDB.
      ''' </summary>
      Public Property DARSTEl(index As Integer) As String
        Get
          Dim row As DARSTBERView.DARSTBERTable.DARSTBERRow = Me.DARSTBER_Row(index, False)
          If Not row Is Nothing Then
            Return row.VALUEDB
          Else
            Return Nothing
          End If
        End Get
        Set(value As String)
          Me.DARSTBER_Row(index, True).VALUEDB = value
        End Set
      End Property
      ''' <summary>
      ''' Read-or-append accessor for FILTERIDBER children, behaving like DARSTBER_Row.
      ''' </summary>
      Public ReadOnly Property FILTERIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow
        Get
          Dim result As FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow

          ' Ensureing the child table
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("FILTERIDBER"), FILTERIDBERView.FILTERIDBERTable)

          Dim rows = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)

          If rows.Count > rowIndex Then
            result = DirectCast(rows(rowIndex), FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow)
          Else
            If ensureRow Then
              Do
                result = DirectCast(cTable.NewRow(), FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow)
                result.PKEY = System.Guid.NewGuid.ToString("N")
                result.REFPKEY = Me.PKEY
                result.IDX = rows.Count
                cTable.AddRow(result)
              Loop Until rows.Count > rowIndex
            Else
              result = Nothing
            End If
          End If

          Return result

        End Get
      End Property

      Public ReadOnly Property FILTERIDBER_Rows As IEnumerable(Of FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow)
        Get
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("FILTERIDBER"), FILTERIDBERView.FILTERIDBERTable)
          With cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
            Return .AsEnumerable(Of FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow)
          End With
        End Get
      End Property

      ''' <summary>
      ''' Reads and writes VALUEDB of FILTERIDBER children by position, following the same rules as
      ''' FILTERBEZEl: no rows created on read, rows appended on write.
      ''' </summary>
      Public Property FILTEREl(index As Integer) As String
        Get
          Dim row As FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow = Me.FILTERIDBER_Row(index, False)
          If Not row Is Nothing Then
            Return row.VALUEDB
          Else
            Return Nothing
          End If
        End Get
        Set(value As String)
          Me.FILTERIDBER_Row(index, True).VALUEDB = value
        End Set
      End Property
      ''' <summary>
      ''' Read-or-append accessor for FIXPROG1BER children, with the same steps and IDX numbering as
      ''' the others.
      ''' </summary>
      Public ReadOnly Property FIXPROG1BER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow
        Get
          Dim result As FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow

          ' Ensureing the child table
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("FIXPROG1BER"), FIXPROG1BERView.FIXPROG1BERTable)

          Dim rows = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)

          If rows.Count > rowIndex Then
            result = DirectCast(rows(rowIndex), FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow)
          Else
            If ensureRow Then
              Do
                result = DirectCast(cTable.NewRow(), FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow)
                result.PKEY = System.Guid.NewGuid.ToString("N")
                result.REFPKEY = Me.PKEY
                result.IDX = rows.Count
                cTable.AddRow(result)
              Loop Until rows.Count > rowIndex
            Else
              result = Nothing
            End If
          End If

          Return result

        End Get
      End Property

      Public ReadOnly Property FIXPROG1BER_Rows As IEnumerable(Of FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow)
        Get
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("FIXPROG1BER"), FIXPROG1BERView.FIXPROG1BERTable)
          With cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
            Return .AsEnumerable(Of FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow)
          End With
        End Get
      End Property

      ''' <summary>
      ''' VALUEDB by position on FIXPROG1BER children; a write past the end appends the rows in
      ''' between.
      ''' </summary>
      Public Property FIXPROG1El(index As Integer) As String
        Get
          Dim row As FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow = Me.FIXPROG1BER_Row(index, False)
          If Not row Is Nothing Then
            Return row.VALUEDB
          Else
            Return Nothing
          End If
        End Get
        Set(value As String)
          Me.FIXPROG1BER_Row(index, True).VALUEDB = value
        End Set
      End Property
      ''' <summary>
      ''' Read-or-append accessor for FEGRU children, keyed and numbered like the others.
      ''' </summary>
      Public ReadOnly Property FEGRU_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
        Get
          Dim result As FEGRUView.FEGRUTable.FEGRURow

          ' Ensureing the child table
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)

          Dim rows = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)

          If rows.Count > rowIndex Then
            result = DirectCast(rows(rowIndex), FEGRUView.FEGRUTable.FEGRURow)
          Else
            If ensureRow Then
              Do
                result = DirectCast(cTable.NewRow(), FEGRUView.FEGRUTable.FEGRURow)
                result.PKEY = System.Guid.NewGuid.ToString("N")
                result.REFPKEY = Me.PKEY
                result.IDX = rows.Count
                cTable.AddRow(result)
              Loop Until rows.Count > rowIndex
            Else
              result = Nothing
            End If
          End If

          Return result

        End Get
      End Property

      ''' <summary>
      ''' Enumerates the FEGRU children of this row without creating any.
      ''' </summary>
      Public ReadOnly Property FEGRU_Rows As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
        Get
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
          With cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
            Return .AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
          End With
        End Get
      End Property


#End Region
      ''' <summary>
      ''' Returns this row's single USERDATZUIDBER child: the first match in the REFPKEY index, or a
      ''' new child added on the spot. There is no ensureRow switch, so even a read through Author
      ''' or Author_DESC adds a child row when none exists.
      ''' </summary>
      Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
          Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow

          ' Ensureing the child table
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

          Dim rows = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)

          ' Only position 0 is used; any further children with the same REFPKEY are passed over by
          ' this accessor.
          If rows.Count > 0 Then
            result = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
          Else

            result = DirectCast(cTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
            ' InitRow has already set the key to RowIdentifier; it is replaced here by a GUID in
            ' "N" format, and IDX is not assigned.
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            cTable.AddRow(result)

          End If

          Return result

        End Get
      End Property

      ''' <summary>
      ''' Maps to VALUEDB of the USERDATZUIDBER child.
      ''' </summary>
      Public Property Author As String
        Get
          ' Each read goes through USERDATZUIDBER_Row, so it repeats the index lookup and may
          ' create the child.
          Return Me.USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With Me.USERDATZUIDBER_Row
            ' Writes only when CF.String returns False for the stored VALUEDB and the new value;
            ' then VALUEDB and VALUE receive the same string together.
            If Not CF.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE of the same child; after a setter call that wrote, it equals Author until
      ''' VALUE is changed elsewhere.
      ''' </summary>
      Public ReadOnly Property Author_DESC As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUE
        End Get

      End Property
      ''' <summary>
      ''' Same single-child get-or-create logic as USERDATZUIDBER_Row, for the USERDATAENIDBER table
      ''' that backs LastModifiedBy.
      ''' </summary>
      Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
          Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow

          ' Ensureing the child table
          Dim cTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

          Dim rows = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)

          If rows.Count > 0 Then
            result = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
          Else

            result = DirectCast(cTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            cTable.AddRow(result)

          End If

          Return result

        End Get
      End Property

      ''' <summary>
      ''' Maps to VALUEDB of the USERDATAENIDBER child, with the same write-only-on-difference
      ''' setter as Author; reading it can add that child row.
      ''' </summary>
      Public Property LastModifiedBy As String

        Get
          Return Me.USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With Me.USERDATAENIDBER_Row
            If Not CF.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set

      End Property

      ''' <summary>
      ''' VALUE of the same child, set equal to LastModifiedBy whenever the setter writes.
      ''' </summary>
      Public ReadOnly Property LastModifiedBy_DESC() As String
        Get
          Return Me.USERDATAENIDBER_Row.VALUE
        End Get

      End Property
    End Class
#End Region
  End Class
#End Region


#Region "USERDATZUIDBERTable"
  ''' <summary>
  ''' Child table of user data for STAK rows, linked to the parent by REFPKEY; STAKRow treats it as
  ''' one row per parent, and its thirteen columns mirror those of USERDATAENIDBERTable one for one.
  ''' </summary>
  Public Class USERDATZUIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

    ''' <summary>
    ''' Holds the parent STAK row's PKEY; STAK's document constructor relates it to STAK's PKEY, and
    ''' STAKRow finds children through an index on it.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

    ''' <summary>
    ''' Integer column with 0 as its second argument; the STAKRow accessor does not assign it.
    ''' </summary>
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

    Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)

    Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)

    Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)

    Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

    Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)

    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

    ''' <summary>
    ''' Used by Clone; like the parent-taking form it adds columns and runs InitClass, but passes no
    ''' parent table to the base.
    ''' </summary>
    Protected Sub New()
      MyBase.New("USERDATZUIDBER")
      Me.AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Called from STAKTable.CreateChildTables with the STAK table as parent; "USERDATZUIDBER" is
    ''' the name that the relation's column lookup and the STAKRow accessor pass as strings.
    ''' </summary>
    Public Sub New(parentTable As STAKTable)
      MyBase.New("USERDATZUIDBER", parentTable)
      Me.AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New USERDATZUIDBERTable())
    End Function

    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.IDColumn)
      Me.Columns.Add(Me.IDFICColumn)
      Me.Columns.Add(Me.IDQMODEColumn)
      Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
      Me.Columns.Add(Me.IDDBColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

#Region "Row"

    ''' <summary>
    ''' Sets the primary key from the row's RowIdentifier, whereas STAKTable uses the shared
    ''' initialPrimaryKeyValue; the STAKRow accessor later overwrites this key with a GUID.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New USERDATZUIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(USERDATZUIDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Reported as UserDatTable, unlike the DataTable kind of STAKTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.UserDatTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row whose properties cast _container to USERDATZUIDBERTable, so it must belong to that
    ''' table.
    ''' </summary>
    Public Class USERDATZUIDBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As USERDATZUIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class
#End Region

  End Class
#End Region

#Region "USERDATAENIDBERTable"
  ''' <summary>
  ''' Column-for-column twin of USERDATZUIDBERTable under the name "USERDATAENIDBER"; STAKRow uses
  ''' its single child row for LastModifiedBy.
  ''' </summary>
  Public Class USERDATAENIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

    Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)

    Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)

    Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)

    Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

    Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)

    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

    Protected Sub New()
      MyBase.New("USERDATAENIDBER")
      Me.AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Created by STAKTable.CreateChildTables with the STAK table as parent.
    ''' </summary>
    Public Sub New(parentTable As STAKTable)
      MyBase.New("USERDATAENIDBER", parentTable)
      Me.AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Clones through InitClone from a parameterless instance, as the other user-data table does.
      Return MyBase.InitClone(New USERDATAENIDBERTable())
    End Function

    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.IDColumn)
      Me.Columns.Add(Me.IDFICColumn)
      Me.Columns.Add(Me.IDQMODEColumn)
      Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
      Me.Columns.Add(Me.IDDBColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

#Region "Row"

    ''' <summary>
    ''' Same RowIdentifier-based key as the other user-data table, later replaced by a GUID when
    ''' STAKRow creates the child.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New USERDATAENIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(USERDATAENIDBERRow)
      End Get
    End Property


    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.UserDatTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row over USERDATAENIDBERTable; LastModifiedBy and LastModifiedBy_DESC in STAKRow read
    ''' its VALUEDB and VALUE.
    ''' </summary>
    Public Class USERDATAENIDBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As USERDATAENIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class
#End Region

  End Class
#End Region


#Region "ModelRowView"
  Partial Public Class STAKRowView
    Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' STAKRowView properties go through the view's prefixed columns rather than the table's;
    ''' DisplayName from System.ComponentModel supplies the unprefixed column name as the caption
    ''' that property-based UI and data binding show.
    ''' </summary>
    <DisplayName("BEZEICHNUNG")> _
    Public Property STAK_BEZEICHNUNG As String
      Get
        ' Casts _container to STAKView, so a STAKRowView must come from a STAKView, as its NewRow
        ' provides; the view column wraps the table column of the same base name.
        Return Me.Get(DirectCast(_container, STAKView).STAK_BEZEICHNUNGColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, STAKView).STAK_BEZEICHNUNGColumn, value)
      End Set
    End Property
    <DisplayName("HBEZ")> _
    Public Property STAK_HBEZ As String
      Get
        Return Me.Get(DirectCast(_container, STAKView).STAK_HBEZColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, STAKView).STAK_HBEZColumn, value)
      End Set
    End Property
    <DisplayName("HFILTER")> _
    Public Property STAK_HFILTER As String
      Get
        Return Me.Get(DirectCast(_container, STAKView).STAK_HFILTERColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, STAKView).STAK_HFILTERColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' The primary key as seen through the view; STAKRow's child accessors match children on the
    ''' underlying PKEY.
    ''' </summary>
    <DisplayName("PKEY")> _
    Public Property STAK_PKEY As String
      Get
        Return Me.Get(DirectCast(_container, STAKView).STAK_PKEYColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, STAKView).STAK_PKEYColumn, value)
      End Set
    End Property
    <DisplayName("TIMEFLT")> _
    Public Property STAK_TIMEFLT As String
      Get
        Return Me.Get(DirectCast(_container, STAKView).STAK_TIMEFLTColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, STAKView).STAK_TIMEFLTColumn, value)
      End Set
    End Property
    <DisplayName("TIMEFLTBIS")> _
    Public Property STAK_TIMEFLTBIS As String
      Get
        Return Me.Get(DirectCast(_container, STAKView).STAK_TIMEFLTBISColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, STAKView).STAK_TIMEFLTBISColumn, value)
      End Set
    End Property
    <DisplayName("TIMEFLTID")> _
    Public Property STAK_TIMEFLTID As String
      Get
        Return Me.Get(DirectCast(_container, STAKView).STAK_TIMEFLTIDColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, STAKView).STAK_TIMEFLTIDColumn, value)
      End Set
    End Property
    <DisplayName("TIMEFLTTURN")> _
    Public Property STAK_TIMEFLTTURN As String
      Get
        Return Me.Get(DirectCast(_container, STAKView).STAK_TIMEFLTTURNColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, STAKView).STAK_TIMEFLTTURNColumn, value)
      End Set
    End Property
    <DisplayName("TIMEFLTVON")> _
    Public Property STAK_TIMEFLTVON As String
      Get
        Return Me.Get(DirectCast(_container, STAKView).STAK_TIMEFLTVONColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, STAKView).STAK_TIMEFLTVONColumn, value)
      End Set
    End Property
    <DisplayName("VALUEFLT")> _
    Public Property STAK_VALUEFLT As String
      Get
        Return Me.Get(DirectCast(_container, STAKView).STAK_VALUEFLTColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, STAKView).STAK_VALUEFLTColumn, value)
      End Set
    End Property
    <DisplayName("VALUEFLTLIST")> _
    Public Property STAK_VALUEFLTLIST As String
      Get
        Return Me.Get(DirectCast(_container, STAKView).STAK_VALUEFLTLISTColumn)
      End Get
      Set(value As String)
        Me.Set(DirectCast(_container, STAKView).STAK_VALUEFLTLISTColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' The one Integer property of the view, backed by the view column built with 0 as its last
    ''' argument.
    ''' </summary>
    <DisplayName("VALUEFLTSTATIC")> _
    Public Property STAK_VALUEFLTSTATIC As Integer
      Get
        Return Me.Get(DirectCast(_container, STAKView).STAK_VALUEFLTSTATICColumn)
      End Get
      Set(value As Integer)
        Me.Set(DirectCast(_container, STAKView).STAK_VALUEFLTSTATICColumn, value)
      End Set
    End Property

  End Class
#End Region

End Class

End Namespace
