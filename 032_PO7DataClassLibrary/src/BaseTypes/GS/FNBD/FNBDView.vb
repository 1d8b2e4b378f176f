' Defines a model view over a table named "FNBD", along with that table, its typed rows and its
' two user-data child tables. Constructing the view from a document builds a new FNBDTable. That
' table's document constructor creates three child tables and links its PKEY to each child's
' REFPKEY, and CreateColumns then wraps every table column in an "FNBD_"-prefixed view column.
' Rows reach child data through an index on the child's REFPKEY column, queried with the parent
' row's PKEY, and can create missing child rows on demand. Author and LastModifiedBy are stored as
' VALUEDB/VALUE pairs in single child rows of the two user-data tables.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace BaseTypes.GS.FNBD
  Partial Public Class FNBDView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' View-level columns with the "FNBD_" prefix, each bound in CreateColumns to the same-named
    ''' column of the underlying FNBDTable. They remain Nothing until CreateColumns has assigned
    ''' them, and the public accessors below simply return them.
    ''' </summary>
    Protected _FNBD_BARDOCKSTYLEColumn As ModelColumn(Of Integer, Integer)
    Protected _FNBD_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _FNBD_FIXEDColumn As ModelColumn(Of Integer, Integer)
    Protected _FNBD_ICONINDEXColumn As ModelColumn(Of Double, Double)
    Protected _FNBD_ICONSOURCEColumn As ModelColumn(Of Double, Double)
    Protected _FNBD_PKEYColumn As ModelColumn(Of String, String)
    Protected _FNBD_RIBBONDISPLAYTEXTColumn As ModelColumn(Of String, String)
    Protected _FNBD_RIBBONPAGECAPTIONColumn As ModelColumn(Of String, String)
    Protected _FNBD_USEWHOLEROWColumn As ModelColumn(Of Integer, Integer)


    ''' <summary>
    ''' Always creates a new FNBDTable for the given document, which also builds the child tables
    ''' and relations, and then hands it to the table constructor. Two views made from the same
    ''' document therefore do not share a table instance through this path.
    ''' </summary>
    Public Sub New(document As FNBDDocument)
      Me.New(New FNBDTable(document))
    End Sub
    ''' <summary>
    ''' Registers the table under the name "FNBD". CreateColumns later fetches it by that exact key,
    ''' so the two strings must stay identical.
    ''' </summary>
    Public Sub New(mt As FNBDTable)
      MyBase.New("FNBD", mt)
    End Sub
    ''' <summary>
    ''' Builds a view scoped to a parent row view and a relation, under the same "FNBD" name as the
    ''' top-level constructors.
    ''' </summary>
    Public Sub New(parentRow As FNBDView.FNBDRowView, relation As ModelRelation)
      MyBase.New("FNBD", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the previous constructor, but takes a raw FNBDRow as the parent instead of a row
    ''' view.
    ''' </summary>
    Public Sub New(parentRow As FNBDTable.FNBDRow, relation As ModelRelation)
      MyBase.New("FNBD", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks up the table stored under "FNBD" and wraps each of its columns in a typed view column.
    ''' The DirectCast throws InvalidCastException if that entry is not an FNBDTable. Every column
    ''' passes Nothing as the third argument and repeats the table column's default: 0 for Integer,
    ''' 0.0 for Double and Nothing for String.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim BaseTable As FNBDTable = DirectCast(_tables.Value("FNBD"), FNBDTable)

      ' Columns are added in alphabetical order, which differs from the table's order in
      ' AddColumns (that one starts with PKEY). Code that addresses view columns by position must
      ' not assume the two orders match.
      _FNBD_BARDOCKSTYLEColumn = New ModelColumn(Of Integer, Integer)("FNBD_BARDOCKSTYLE", BaseTable.BARDOCKSTYLEColumn, Nothing, 0)
      Columns.Add(_FNBD_BARDOCKSTYLEColumn)

      _FNBD_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("FNBD_BEZEICHNUNG", BaseTable.BEZEICHNUNGColumn, Nothing, Nothing)
      Columns.Add(_FNBD_BEZEICHNUNGColumn)

      _FNBD_FIXEDColumn = New ModelColumn(Of Integer, Integer)("FNBD_FIXED", BaseTable.FIXEDColumn, Nothing, 0)
      Columns.Add(_FNBD_FIXEDColumn)

      ' The # suffix makes 0.0 a Double literal, matching the generic type and the table column's
      ' default of 0.0#.
      _FNBD_ICONINDEXColumn = New ModelColumn(Of Double, Double)("FNBD_ICONINDEX", BaseTable.ICONINDEXColumn, Nothing, 0.0#)
      Columns.Add(_FNBD_ICONINDEXColumn)

      _FNBD_ICONSOURCEColumn = New ModelColumn(Of Double, Double)("FNBD_ICONSOURCE", BaseTable.ICONSOURCEColumn, Nothing, 0.0#)
      Columns.Add(_FNBD_ICONSOURCEColumn)

      ' The view column carries no IsPKey flag of its own; only the table's PKEYColumn is marked
      ' as the key.
      _FNBD_PKEYColumn = New ModelColumn(Of String, String)("FNBD_PKEY", BaseTable.PKEYColumn, Nothing, Nothing)
      Columns.Add(_FNBD_PKEYColumn)

      _FNBD_RIBBONDISPLAYTEXTColumn = New ModelColumn(Of String, String)("FNBD_RIBBONDISPLAYTEXT", BaseTable.RIBBONDISPLAYTEXTColumn, Nothing, Nothing)
      Columns.Add(_FNBD_RIBBONDISPLAYTEXTColumn)

      _FNBD_RIBBONPAGECAPTIONColumn = New ModelColumn(Of String, String)("FNBD_RIBBONPAGECAPTION", BaseTable.RIBBONPAGECAPTIONColumn, Nothing, Nothing)
      Columns.Add(_FNBD_RIBBONPAGECAPTIONColumn)

      _FNBD_USEWHOLEROWColumn = New ModelColumn(Of Integer, Integer)("FNBD_USEWHOLEROW", BaseTable.USEWHOLEROWColumn, Nothing, 0)
      Columns.Add(_FNBD_USEWHOLEROWColumn)

    End Sub
    ''' <summary>
    ''' Read-only accessors over the protected fields; each returns Nothing if read before
    ''' CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property FNBD_BARDOCKSTYLEColumn As ModelColumn(Of Integer, Integer)
      Get
        Return Me._FNBD_BARDOCKSTYLEColumn
      End Get
    End Property
    Public ReadOnly Property FNBD_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        Return Me._FNBD_BEZEICHNUNGColumn
      End Get
    End Property
    Public ReadOnly Property FNBD_FIXEDColumn As ModelColumn(Of Integer, Integer)
      Get
        Return Me._FNBD_FIXEDColumn
      End Get
    End Property
    Public ReadOnly Property FNBD_ICONINDEXColumn As ModelColumn(Of Double, Double)
      Get
        Return Me._FNBD_ICONINDEXColumn
      End Get
    End Property
    Public ReadOnly Property FNBD_ICONSOURCEColumn As ModelColumn(Of Double, Double)
      Get
        Return Me._FNBD_ICONSOURCEColumn
      End Get
    End Property
    Public ReadOnly Property FNBD_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return Me._FNBD_PKEYColumn
      End Get
    End Property
    Public ReadOnly Property FNBD_RIBBONDISPLAYTEXTColumn As ModelColumn(Of String, String)
      Get
        Return Me._FNBD_RIBBONDISPLAYTEXTColumn
      End Get
    End Property
    Public ReadOnly Property FNBD_RIBBONPAGECAPTIONColumn As ModelColumn(Of String, String)
      Get
        Return Me._FNBD_RIBBONPAGECAPTIONColumn
      End Get
    End Property
    Public ReadOnly Property FNBD_USEWHOLEROWColumn As ModelColumn(Of Integer, Integer)
      Get
        Return Me._FNBD_USEWHOLEROWColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in an FNBDRowView bound to this view. The DirectCast accepts only
    ''' FNBDTable.FNBDRow instances (or subclasses); any other ModelRowBase throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New FNBDRowView(Me, DirectCast(innerRow, FNBDView.FNBDTable.FNBDRow))
    End Function
    ''' <summary>
    ''' Reports the row-view type, whereas FNBDTable.RowType reports FNBDRow, so the view layer and
    ''' the table layer each advertise their own row class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(FNBDRowView)
      End Get
    End Property
    ''' <summary>
    ''' Table with nine typed columns keyed by PKEY. Its document constructor also attaches the
    ''' FNBDST01, USERDATZUIDBER and USERDATAENIDBER child tables, each linked by relation through
    ''' REFPKEY.
    ''' </summary>
    Public Class FNBDTable
      Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' ReadOnly fields assigned only in the constructors, so each table instance owns its own
      ''' column objects. Rows and views reach them through the table they belong to.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
      Public ReadOnly BARDOCKSTYLEColumn As ModelColumn(Of Integer)
      Public ReadOnly FIXEDColumn As ModelColumn(Of Integer)
      Public ReadOnly USEWHOLEROWColumn As ModelColumn(Of Integer)
      Public ReadOnly RIBBONDISPLAYTEXTColumn As ModelColumn(Of String)
      Public ReadOnly ICONSOURCEColumn As ModelColumn(Of Double)
      Public ReadOnly ICONINDEXColumn As ModelColumn(Of Double)
      Public ReadOnly RIBBONPAGECAPTIONColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Protected constructor used by Clone. It builds and adds the same nine columns but creates
      ''' no child tables and no relations, and it passes no document to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FNBD")
        ' PKEY is the only column flagged IsPKey; the others default to Nothing, 0 or 0.0
        ' depending on type.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        BARDOCKSTYLEColumn = New ModelColumn(Of Integer)("BARDOCKSTYLE", 0)
        FIXEDColumn = New ModelColumn(Of Integer)("FIXED", 0)
        USEWHOLEROWColumn = New ModelColumn(Of Integer)("USEWHOLEROW", 0)
        RIBBONDISPLAYTEXTColumn = New ModelColumn(Of String)("RIBBONDISPLAYTEXT", Nothing)
        ICONSOURCEColumn = New ModelColumn(Of Double)("ICONSOURCE", 0.0#)
        ICONINDEXColumn = New ModelColumn(Of Double)("ICONINDEX", 0.0#)
        RIBBONPAGECAPTIONColumn = New ModelColumn(Of String)("RIBBONPAGECAPTION", Nothing)
        ' AddColumns must come after every field assignment, because it adds the fields themselves
        ' and would add Nothing references if called earlier. InitClass runs last, once the
        ' columns are registered.
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Document-bound constructor. It adds columns, then creates the child tables, then the
      ''' relations, and finally calls InitClass. The relations find child columns by table and
      ''' column name, so CreateChildTables must run before the CreateRelation calls.
      ''' </summary>
      Public Sub New(document As FNBDDocument)
        MyBase.New("FNBD", document)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        BARDOCKSTYLEColumn = New ModelColumn(Of Integer)("BARDOCKSTYLE", 0)
        FIXEDColumn = New ModelColumn(Of Integer)("FIXED", 0)
        USEWHOLEROWColumn = New ModelColumn(Of Integer)("USEWHOLEROW", 0)
        RIBBONDISPLAYTEXTColumn = New ModelColumn(Of String)("RIBBONDISPLAYTEXT", Nothing)
        ICONSOURCEColumn = New ModelColumn(Of Double)("ICONSOURCE", 0.0#)
        ICONINDEXColumn = New ModelColumn(Of Double)("ICONINDEX", 0.0#)
        RIBBONPAGECAPTIONColumn = New ModelColumn(Of String)("RIBBONPAGECAPTION", Nothing)
        AddColumns()
        CreateChildTables()
        ' Each relation pairs this table's PKEY column with the child's REFPKEY column. All three
        ' pass True as the last argument, and their names follow the pattern "FNBD_" plus the
        ' child table name.
        CreateRelation("FNBD_FNBDST01", Columns.Column("PKEY"), Me.Column("FNBDST01", "REFPKEY"), True)
        CreateRelation("FNBD_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("FNBD_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        InitClass()
      End Sub
      ''' <summary>
      ''' Clones through the protected parameterless constructor, so the new instance starts with
      ''' columns only. Anything else it ends up with is supplied by InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New FNBDTable)
      End Function
      ''' <summary>
      ''' Defines the table's column order, with PKEY first. Both constructors call this only after
      ''' assigning every column field.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(BARDOCKSTYLEColumn)
        Columns.Add(FIXEDColumn)
        Columns.Add(USEWHOLEROWColumn)
        Columns.Add(RIBBONDISPLAYTEXTColumn)
        Columns.Add(ICONSOURCEColumn)
        Columns.Add(ICONINDEXColumn)
        Columns.Add(RIBBONPAGECAPTIONColumn)
      End Sub
      ''' <summary>
      ''' Constructing each child with Me as its parent is the whole effect of this method. An
      ''' override must still produce children named FNBDST01, USERDATZUIDBER and USERDATAENIDBER,
      ''' because the constructor's relations and the row getters look them up by those names.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim fnbdst01Table As New FNBDST01View.FNBDST01Table(Me)
        Dim userDatZuidberTable As New FNBDView.USERDATZUIDBERTable(Me)
        Dim userDatAenidberTable As New FNBDView.USERDATAENIDBERTable(Me)
      End Sub
      ''' <summary>
      ''' Ignores both arguments and always returns a top-level FNBDView over this table, so the
      ''' result is not scoped to the given parent row or relation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New FNBDView(Me)
      End Function
      ''' <summary>
      ''' A new parent row receives initialPrimaryKeyValue as its key. The two user-data child
      ''' tables instead seed their keys from RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function
      ''' <summary>
      ''' Creates and initialises a row without adding it to the table; callers add it themselves,
      ''' as the child getters below do with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FNBDRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(FNBDRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports Model for this table, while both user-data child tables report Normal.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Model
        End Get
      End Property

      ''' <summary>
      ''' Typed row of FNBDTable. Every accessor casts _container to FNBDTable to reach the column,
      ''' so a row attached to any other container throws on first access.
      ''' </summary>
      Public Class FNBDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As FNBDTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Values live in the base row and are reached through the table's typed column via Get and
        ''' Set; the property keeps no copy of its own.
        ''' </summary>
        Public Property [PKEY] As String
          Get
            Return Me.Get(DirectCast(_container, FNBDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, FNBDTable).PKEYColumn, value)
          End Set
        End Property
        Public Property [BEZEICHNUNG] As String
          Get
            Return Me.Get(DirectCast(_container, FNBDTable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, FNBDTable).BEZEICHNUNGColumn, value)
          End Set
        End Property
        Public Property [BARDOCKSTYLE] As Integer
          Get
            Return Me.Get(DirectCast(_container, FNBDTable).BARDOCKSTYLEColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, FNBDTable).BARDOCKSTYLEColumn, value)
          End Set
        End Property
        Public Property [FIXED] As Integer
          Get
            Return Me.Get(DirectCast(_container, FNBDTable).FIXEDColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, FNBDTable).FIXEDColumn, value)
          End Set
        End Property
        Public Property [USEWHOLEROW] As Integer
          Get
            Return Me.Get(DirectCast(_container, FNBDTable).USEWHOLEROWColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, FNBDTable).USEWHOLEROWColumn, value)
          End Set
        End Property
        Public Property [RIBBONDISPLAYTEXT] As String
          Get
            Return Me.Get(DirectCast(_container, FNBDTable).RIBBONDISPLAYTEXTColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, FNBDTable).RIBBONDISPLAYTEXTColumn, value)
          End Set
        End Property
        Public Property [ICONSOURCE] As Double
          Get
            Return Me.Get(DirectCast(_container, FNBDTable).ICONSOURCEColumn)
          End Get
          Set(ByVal value As Double)
            Me.Set(DirectCast(_container, FNBDTable).ICONSOURCEColumn, value)
          End Set
        End Property
        Public Property [ICONINDEX] As Double
          Get
            Return Me.Get(DirectCast(_container, FNBDTable).ICONINDEXColumn)
          End Get
          Set(ByVal value As Double)
            Me.Set(DirectCast(_container, FNBDTable).ICONINDEXColumn, value)
          End Set
        End Property
        Public Property [RIBBONPAGECAPTION] As String
          Get
            Return Me.Get(DirectCast(_container, FNBDTable).RIBBONPAGECAPTIONColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, FNBDTable).RIBBONPAGECAPTIONColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Default indexed property that returns the rowIndex-th FNBDST01 child whose REFPKEY
        ''' equals this row's PKEY. When fewer children exist, it returns Nothing, unless ensureRow
        ''' is True, in which case it first creates rows up to that index.
        ''' </summary>
        Default Public ReadOnly Property FNBDST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FNBDST01View.FNBDST01Table.FNBDST01Row
          Get
            Dim resultTable As FNBDST01View.FNBDST01Table = DirectCast(GetSafeChildTableProperties("FNBDST01"), FNBDST01View.FNBDST01Table)
            ' The index on REFPKEY is queried with this row's current PKEY, so PKEY must be set
            ' before children are read or created. Otherwise the lookup and the new rows' REFPKEY
            ' use whatever value PKEY holds.
            Dim mrc As ObroFen.Data.Collections.ModelRowCollection = resultTable.IndexContainer.GetIndex(New ModelColumn() {resultTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

            ' Example: with 2 children, rowIndex 1 returns mrc(1), while rowIndex 2 goes to the
            ' creation branch. A negative rowIndex passes this test and is handed to mrc
            ' unchanged.
            If mrc.Count > rowIndex Then
              Return DirectCast(mrc(rowIndex), FNBDST01View.FNBDST01Table.FNBDST01Row)
            Else
              If ensureRow Then
                Dim mr As FNBDST01View.FNBDST01Table.FNBDST01Row
                ' The loop ends only if mrc grows as rows are added to resultTable. Each pass adds
                ' one child, and the last row added is returned. Example: with 2 children and
                ' rowIndex 4, rows with IDX 2, 3 and 4 are added and the one with IDX 4 is
                ' returned.
                Do
                  mr = DirectCast(resultTable.NewRow, FNBDST01View.FNBDST01Table.FNBDST01Row)
                  ' Each created child gets a new GUID key in "N" format (32 hex digits, no
                  ' hyphens), replacing the key the child table's InitRow set from RowIdentifier.
                  mr.PKEY = System.Guid.NewGuid.ToString("N")
                  mr.REFPKEY = Me.PKEY
                  ' IDX is the count before this row is added, so new rows are numbered
                  ' consecutively after the existing ones.
                  mr.IDX = mrc.Count
                  resultTable.AddRow(mr)
                Loop While mrc.Count <= rowIndex
                Return mr
              Else
                Return Nothing
              End If
            End If
          End Get
        End Property

        ''' <summary>
        ''' Lists every FNBDST01 child of this row through the same REFPKEY index and never creates
        ''' rows. The sequence follows whatever order the index returns.
        ''' </summary>
        Public ReadOnly Property FNBDST01_Rows As IEnumerable(Of FNBDST01View.FNBDST01Table.FNBDST01Row)
          Get
            Dim resultTable As FNBDST01View.FNBDST01Table = DirectCast(GetSafeChildTableProperties("FNBDST01"), FNBDST01View.FNBDST01Table)
            Return resultTable.IndexContainer.GetIndex(New ModelColumn() {resultTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of FNBDST01View.FNBDST01Table.FNBDST01Row)()
          End Get
        End Property

        ''' <summary>
        ''' Returns the first USERDATZUIDBER child keyed by this row's PKEY. If none exists, it
        ''' creates and adds one, so even a read can add a row to the child table. When several
        ''' children match, only mrc(0) is used. A row created here keeps the IDX column default of
        ''' 0.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim resultTable As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim mrc As ObroFen.Data.Collections.ModelRowCollection = resultTable.IndexContainer.GetIndex(New ModelColumn() {resultTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

            If mrc.Count <> 0 Then
              Return DirectCast(mrc(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              Dim mr As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(resultTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
              ' Overwrites the RowIdentifier-based key from InitRow with a GUID string. REFPKEY is
              ' then set to this row's PKEY so the REFPKEY index finds the child on the next
              ' access.
              mr.PKEY = System.Guid.NewGuid.ToString("N")
              mr.REFPKEY = Me.PKEY
              resultTable.AddRow(mr)
              Return mr
            End If
          End Get
        End Property
        ''' <summary>
        ''' Author maps onto VALUEDB of the USERDATZUIDBER child, so reading it also creates that
        ''' child if it is missing.
        ''' </summary>
        Public Property Author As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' The With block evaluates USERDATZUIDBER_Row once, so the comparison and both writes
            ' hit the same child row.
            With USERDATZUIDBER_Row
              ' Writes only when the shared string comparer reports that the new value differs
              ' from VALUEDB. It then sets VALUEDB and VALUE together, so Author and Author_DESC
              ' agree afterwards; an equal value leaves the row untouched.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE, not VALUEDB. The two match after the Author setter runs, but can differ
        ''' if VALUE is written elsewhere.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup as USERDATZUIDBER_Row, applied to the USERDATAENIDBER child
        ''' table. A read with no matching child adds a row keyed by a new GUID.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim resultTable As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim mrc As ObroFen.Data.Collections.ModelRowCollection = resultTable.IndexContainer.GetIndex(New ModelColumn() {resultTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

            If mrc.Count <> 0 Then
              Return DirectCast(mrc(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              Dim mr As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(resultTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
              mr.PKEY = System.Guid.NewGuid.ToString("N")
              mr.REFPKEY = Me.PKEY
              resultTable.AddRow(mr)
              Return mr
            End If
          End Get
        End Property
        ''' <summary>
        ''' LastModifiedBy follows the same pattern as Author but is stored in the USERDATAENIDBER
        ''' child. Reading it creates the child when missing.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATAENIDBER_Row
              ' As in Author, both VALUEDB and VALUE are written only when the comparer reports
              ' that the value changed.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE of the USERDATAENIDBER child, which LastModifiedBy's setter keeps equal to
        ''' VALUEDB.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUE
          End Get
        End Property
      End Class
    End Class
    ''' <summary>
    ''' Child table of FNBDTable with thirteen columns: a PKEY key, a REFPKEY link to the parent's
    ''' PKEY, an Integer IDX, and two parallel string families built on ID and VALUE. The parent row
    ''' reads and writes only VALUE and VALUEDB.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Protected constructor used by Clone. It adds the columns but is not attached to any parent
      ''' table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Attaches this table to the given FNBDTable through the base constructor. Unlike the parent
      ''' table, it creates no children or relations of its own.
      ''' </summary>
      Public Sub New(parentTable As FNBDTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Clones through the protected constructor, so the new table starts without a parent.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New USERDATZUIDBERTable)
      End Function
      ''' <summary>
      ''' Column order starts with PKEY and REFPKEY; both constructors call this only after
      ''' assigning every field.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub
      ''' <summary>
      ''' Seeds the primary key from the row's RowIdentifier. The FNBDRow getters replace it with a
      ''' GUID right after NewRow.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates and initialises a row without adding it; the FNBDRow getters add it with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports Normal, unlike the parent FNBDTable, which reports Model.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Normal
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose accessors cast _container to USERDATZUIDBERTable, so it only works while
      ''' attached to that table type.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property [PKEY] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property [REFPKEY] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property [IDX] As Integer
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property [ID] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property [IDFIC] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property [IDQMODE] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property [IDINFOCONDPARAM] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property [IDDB] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property [VALUE] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property [VALUEDB] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class
    ''' <summary>
    ''' Column-for-column identical to USERDATZUIDBERTable; only the table name and the type names
    ''' differ. A schema change must therefore be made in both classes.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Protected constructor used by Clone; it adds the columns but does not attach to a parent
      ''' table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Attaches this table to the given FNBDTable through the base constructor and, like its
      ''' twin, creates no further children or relations.
      ''' </summary>
      Public Sub New(parentTable As FNBDTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Clones through the protected constructor, so the new table starts without a parent.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New USERDATAENIDBERTable)
      End Function
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub
      ''' <summary>
      ''' Seeds the primary key from RowIdentifier. The LastModifiedBy path in FNBDRow then
      ''' overwrites it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates and initialises a row without adding it to the table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports Normal, the same as the other user-data child table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Normal
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose accessors cast _container to USERDATAENIDBERTable, so it only works while
      ''' attached to that table type.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property [PKEY] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property [REFPKEY] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property [IDX] As Integer
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property [ID] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property [IDFIC] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property [IDQMODE] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property [IDINFOCONDPARAM] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property [IDDB] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property [VALUE] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property [VALUEFIC] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property [VALUEQMODE] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property [VALUEINFOCONDPARAM] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property [VALUEDB] As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class
    Partial Public Class FNBDRowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName shows the column name without the "FNBD_" prefix. Get and Set go through the
      ''' view's column, not the table's, so the row view must belong to an FNBDView or the
      ''' DirectCast throws.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("BARDOCKSTYLE")>
      Public Property FNBD_BARDOCKSTYLE As Integer
        Get
          Return Me.Get(DirectCast(Me._container, FNBDView).FNBD_BARDOCKSTYLEColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(DirectCast(Me._container, FNBDView).FNBD_BARDOCKSTYLEColumn, Value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property FNBD_BEZEICHNUNG As String
        Get
          Return Me.Get(DirectCast(Me._container, FNBDView).FNBD_BEZEICHNUNGColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, FNBDView).FNBD_BEZEICHNUNGColumn, Value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("FIXED")>
      Public Property FNBD_FIXED As Integer
        Get
          Return Me.Get(DirectCast(Me._container, FNBDView).FNBD_FIXEDColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(DirectCast(Me._container, FNBDView).FNBD_FIXEDColumn, Value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("ICONINDEX")>
      Public Property FNBD_ICONINDEX As Double
        Get
          Return Me.Get(DirectCast(Me._container, FNBDView).FNBD_ICONINDEXColumn)
        End Get
        Set(ByVal Value As Double)
          Me.Set(DirectCast(Me._container, FNBDView).FNBD_ICONINDEXColumn, Value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("ICONSOURCE")>
      Public Property FNBD_ICONSOURCE As Double
        Get
          Return Me.Get(DirectCast(Me._container, FNBDView).FNBD_ICONSOURCEColumn)
        End Get
        Set(ByVal Value As Double)
          Me.Set(DirectCast(Me._container, FNBDView).FNBD_ICONSOURCEColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' The key is readable and writable through the view like any other column; nothing here
      ''' prevents changing PKEY on an existing row.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("PKEY")>
      Public Property FNBD_PKEY As String
        Get
          Return Me.Get(DirectCast(Me._container, FNBDView).FNBD_PKEYColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, FNBDView).FNBD_PKEYColumn, Value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("RIBBONDISPLAYTEXT")>
      Public Property FNBD_RIBBONDISPLAYTEXT As String
        Get
          Return Me.Get(DirectCast(Me._container, FNBDView).FNBD_RIBBONDISPLAYTEXTColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, FNBDView).FNBD_RIBBONDISPLAYTEXTColumn, Value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("RIBBONPAGECAPTION")>
      Public Property FNBD_RIBBONPAGECAPTION As String
        Get
          Return Me.Get(DirectCast(Me._container, FNBDView).FNBD_RIBBONPAGECAPTIONColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, FNBDView).FNBD_RIBBONPAGECAPTIONColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' The last of the nine row-view properties, all of which follow one pattern. A new table
      ''' column needs a table field, an entry in AddColumns, a view column in CreateColumns and a
      ''' property here.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("USEWHOLEROW")>
      Public Property FNBD_USEWHOLEROW As Integer
        Get
          Return Me.Get(DirectCast(Me._container, FNBDView).FNBD_USEWHOLEROWColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(DirectCast(Me._container, FNBDView).FNBD_USEWHOLEROWColumn, Value)
        End Set
      End Property

    End Class

  End Class

End Namespace
