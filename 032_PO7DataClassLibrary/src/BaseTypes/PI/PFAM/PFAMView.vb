' Describes a PFAM record set as model tables and exposes it through a flat view that joins PFAM
' fields with the fields of its REPRESENTATIVE child. Building the view from a document creates a
' PFAMTable. That table adds its five columns, creates five child tables with itself as parent,
' links its PKEY to each child's REFPKEY, and then calls InitClass. The view's CreateColumns wraps
' chosen PFAM and REPRESENTATIVE columns as prefixed view columns, and NewRow wraps each inner
' PFAMRow in a PFAMRowView that reads and writes through them. PFAMRow finds its children by
' looking up a child table's REFPKEY index with its own PKEY; single-value children are created on
' first access, and list children only when the caller asks for them.
Imports System.ComponentModel

Namespace BaseTypes.PI.PFAM

  Partial Public Class PFAMView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Overrides of ModelContainer"

    ''' <summary>
    ''' Builds the view's columns by pairing a view-side name with a column of one of the two source
    ''' tables held in _tables. The names carry a table prefix, so PFAM's BEZEICHNUNG and
    ''' REPRESENTATIVE's VALUE columns can sit in one flat column set without clashing. The fields
    ''' assigned here back the public column properties and every PFAMRowView accessor, so all of
    ''' them stay Nothing until this override has run.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Both lookups expect entries of exactly these table types. CType throws
      ' InvalidCastException for an entry of another type, and an entry that is Nothing fails at
      ' the first column access below. REPRESENTATIVETable is the type PFAMTable creates as a
      ' child in CreateChildTables.
      Dim ptd As PFAMTable = CType(_tables.Value("PFAM"), PFAMTable)
      Dim rptd As REPRESENTATIVETable = CType(_tables.Value("REPRESENTATIVE"), REPRESENTATIVETable)

      ' Each ModelColumn(Of String, String) takes the view column name and the source column. The
      ' two type arguments match the source column's String type, and the Short columns further
      ' down use Short for both arguments.
      _PFAM_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PFAM_BEZEICHNUNG", ptd.BEZEICHNUNGColumn)
      Columns.Add(_PFAM_BEZEICHNUNGColumn)

      _PFAM_FAMILYTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of Short, Short)("PFAM_FAMILYTYPE", ptd.FAMILYTYPEColumn)
      Columns.Add(_PFAM_FAMILYTYPEColumn)

      _PFAM_INPADOCFAMILYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PFAM_INPADOCFAMILY", ptd.INPADOCFAMILYColumn)
      Columns.Add(_PFAM_INPADOCFAMILYColumn)

      _PFAM_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("PFAM_PKEY", ptd.PKEYColumn)
      Columns.Add(_PFAM_PKEYColumn)

      ' REPISFIXED and FAMILYTYPE are Short on the table, and their view columns keep that type,
      ' so PFAMRowView exposes them as Short as well.
      _PFAM_REPISFIXEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Short, Short)("PFAM_REPISFIXED", ptd.REPISFIXEDColumn)
      Columns.Add(_PFAM_REPISFIXEDColumn)

      ' From here on the columns come from the child table rptd. Only its five value columns are
      ' mapped; the PKEY, REFPKEY and IDX columns of REPRESENTATIVE stay out of the view.
      _REPRESENTATIVE_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("REPRESENTATIVE_VALUE", rptd.VALUEColumn)
      Columns.Add(_REPRESENTATIVE_VALUEColumn)

      _REPRESENTATIVE_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("REPRESENTATIVE_VALUEDB", rptd.VALUEDBColumn)
      Columns.Add(_REPRESENTATIVE_VALUEDBColumn)

      _REPRESENTATIVE_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("REPRESENTATIVE_VALUEFIC", rptd.VALUEFICColumn)
      Columns.Add(_REPRESENTATIVE_VALUEFICColumn)

      _REPRESENTATIVE_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("REPRESENTATIVE_VALUEINFOCONDPARAM", rptd.VALUEINFOCONDPARAMColumn)
      Columns.Add(_REPRESENTATIVE_VALUEINFOCONDPARAMColumn)

      _REPRESENTATIVE_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("REPRESENTATIVE_VALUEQMODE", rptd.VALUEQMODEColumn)
      Columns.Add(_REPRESENTATIVE_VALUEQMODEColumn)
    End Sub

    ''' <summary>
    ''' Called for each inner row. It hands this view over as the container, which PFAMRowView's
    ''' accessors cast _container back to. The cast accepts only PFAMRow, the type PFAMTable.NewRow
    ''' creates; a row of any other type raises InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New PFAMRowView(Me, CType(innerRow, PFAMTable.PFAMRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type that NewRow produces, so code that inspects the view sees
    ''' PFAMRowView rather than the inner PFAMRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(PFAMRowView)
      End Get
    End Property

#End Region

#Region "Properties"

    ''' <summary>
    ''' Protected backing field, assigned only in CreateColumns. The read-only property below
    ''' returns it as is, so it is Nothing until that override has run; the same holds for every
    ''' column field in this region.
    ''' </summary>
    Protected _PFAM_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property PFAM_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PFAM_BEZEICHNUNGColumn
      End Get
    End Property


    ''' <summary>
    ''' Short-typed pair over PFAM.FAMILYTYPE, a table column declared with 0 as its second
    ''' constructor argument.
    ''' </summary>
    Protected _PFAM_FAMILYTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
    Public ReadOnly Property PFAM_FAMILYTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
      Get
        Return _PFAM_FAMILYTYPEColumn
      End Get
    End Property


    Protected _PFAM_INPADOCFAMILYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property PFAM_INPADOCFAMILYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PFAM_INPADOCFAMILYColumn
      End Get
    End Property


    ''' <summary>
    ''' Exposes the PFAM primary key in the view; this is the value that the child tables store in
    ''' their REFPKEY column.
    ''' </summary>
    Protected _PFAM_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property PFAM_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _PFAM_PKEYColumn
      End Get
    End Property


    Protected _PFAM_REPISFIXEDColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
    Public ReadOnly Property PFAM_REPISFIXEDColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
      Get
        Return _PFAM_REPISFIXEDColumn
      End Get
    End Property


    ''' <summary>
    ''' This and the following REPRESENTATIVE_* fields map columns of the REPRESENTATIVE child
    ''' table, reached through rptd in CreateColumns, rather than columns of PFAM.
    ''' </summary>
    Protected _REPRESENTATIVE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property REPRESENTATIVE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _REPRESENTATIVE_VALUEColumn
      End Get
    End Property


    ''' <summary>
    ''' VALUEDB is the column that PFAMRow.REPRESENTATIVE reads and writes, while
    ''' REPRESENTATIVE_VALUE above is the one that REPRESENTATIVE_DESC reads.
    ''' </summary>
    Protected _REPRESENTATIVE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property REPRESENTATIVE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _REPRESENTATIVE_VALUEDBColumn
      End Get
    End Property


    Protected _REPRESENTATIVE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property REPRESENTATIVE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _REPRESENTATIVE_VALUEFICColumn
      End Get
    End Property


    Protected _REPRESENTATIVE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property REPRESENTATIVE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _REPRESENTATIVE_VALUEINFOCONDPARAMColumn
      End Get
    End Property


    Protected _REPRESENTATIVE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property REPRESENTATIVE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _REPRESENTATIVE_VALUEQMODEColumn
      End Get
    End Property


#End Region

#Region "Constructors"


    ' Primary Table as Root
    Sub New(ByVal document As PFAMDocument)

      ' Roots the view on a brand-new PFAMTable bound to the document. Each call therefore builds
      ' a fresh table set, with its five child tables and relations, instead of reusing an
      ' existing one.
      Me.New(New PFAMTable(document))

    End Sub

    'Primary Table as Root
    Sub New(ByVal mt As PFAMTable)
      ' Roots the view on an existing table under the name "PFAM"; PFAMTable.CreateView uses this
      ' constructor.
      MyBase.New("PFAM", mt)
    End Sub

    'Child Table
    Sub New(ByVal parentRow As PFAMRowView, ByVal relation As ObroFen.Data.ModelRelation)
      ' Places the view under a parent row along the given relation, instead of over the whole
      ' table.
      MyBase.New("PFAM", parentRow, relation)
    End Sub

    'Child Table
    Sub New(ByVal parentRow As PFAMView.PFAMTable.PFAMRow, ByVal relation As ObroFen.Data.ModelRelation)
      ' Does the same as the overload above, but takes the table's own PFAMRow instead of a row
      ' view, so no view needs to exist for the parent.
      MyBase.New("PFAM", parentRow, relation)
    End Sub

#End Region

#Region "Inner Classes"

    '--------------------------------------------------------------
    ' PFAMTable
    '--------------------------------------------------------------
    Public Class PFAMTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      ''' <summary>
      ''' These column definitions are shared by every row of the table. IsPKey marks PKEY as the
      ''' key column. The String columns are declared with Nothing and the Short ones with 0 as
      ''' their second argument.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      Public ReadOnly INPADOCFAMILYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("INPADOCFAMILY", Nothing)
      Public ReadOnly FAMILYTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Short) = New ObroFen.Data.Generic.ModelColumn(Of Short)("FAMILYTYPE", 0)
      Public ReadOnly REPISFIXEDColumn As ObroFen.Data.Generic.ModelColumn(Of Short) = New ObroFen.Data.Generic.ModelColumn(Of Short)("REPISFIXED", 0)

      ''' <summary>
      ''' Registers the column fields in the table's Columns collection. Both constructors call it
      ''' first, before anything looks columns up by name, such as Columns.Column("PKEY") in the
      ''' document constructor.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(INPADOCFAMILYColumn)
        Columns.Add(FAMILYTYPEColumn)
        Columns.Add(REPISFIXEDColumn)
      End Sub

#End Region

      ''' <summary>
      ''' Bare constructor used by Clone. It sets up the columns and calls InitClass, but it creates
      ''' neither child tables nor relations and attaches no document.
      ''' </summary>
      Protected Sub New()
        MyBase.New("PFAM")
        AddColumns()
        InitClass()
      End Sub

      'Primary Document
      Sub New(ByVal document As PFAMDocument)
        ' The order of steps matters. The columns must exist before Columns.Column("PKEY") can
        ' resolve, and the child tables must exist before Column("PFAMST02", "REFPKEY") and the
        ' others can find them by table name. InitClass comes last, once the structure is
        ' complete.
        MyBase.New("PFAM", document)
        AddColumns()
        CreateChildTables()
        ' Each relation links this table's PKEY to a child's REFPKEY. The PFAMRow child accessors
        ' rely on the same pairing when they look children up by PKEY.
        CreateRelation("PFAM_PFAMST02", Columns.Column("PKEY"), Column("PFAMST02", "REFPKEY"), True)
        CreateRelation("PFAM_PFAMST01", Columns.Column("PKEY"), Column("PFAMST01", "REFPKEY"), True)
        CreateRelation("PFAM_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("PFAM_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("PFAM_REPRESENTATIVE", Columns.Column("PKEY"), Column("REPRESENTATIVE", "REFPKEY"), True)
        InitClass()
      End Sub


      ''' <summary>
      ''' Returns a clone built on the bare constructor and passed through InitClone; this method
      ''' itself creates no child tables or relations for it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New PFAMTable)
      End Function

      ''' <summary>
      ''' Each child constructor receives Me as its parent table. Later code reaches these tables by
      ''' table name through that link, as in Column("REPRESENTATIVE", "REFPKEY") or
      ''' GetSafeChildTableProperties, and never through these locals. Because the method is
      ''' Overridable, a derived table can create a different set, but the constructor's relations
      ''' still name all five tables.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim st02Child As New PFAMST02View.PFAMST02Table(Me)
        Dim st01Child As New PFAMST01View.PFAMST01Table(Me)
        Dim zuidberChild As New USERDATZUIDBERTable(Me)
        Dim aenidberChild As New USERDATAENIDBERTable(Me)
        Dim representativeChild As New REPRESENTATIVETable(Me)
      End Sub

      ''' <summary>
      ''' Ignores both arguments and always returns a root view over this table, so any parent
      ''' relation or parent row passed in is dropped.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New PFAMView(Me)
      End Function

#Region "Overrides of ModelTable"

      ''' <summary>
      ''' A PFAM row starts with the inherited initialPrimaryKeyValue as its key, whereas the child
      ''' tables use the row's RowIdentifier. Children created through PFAMRow copy whatever PKEY is
      ''' current at the moment they are created.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Creates and initialises a row but does not add it to the table; adding takes a separate
      ''' AddRow call, as the child accessors below show.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New PFAMRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(PFAMRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as the primary table; the three child tables defined in this file report
      ''' CHILD_RECORDSET instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.PRIMARY
        End Get
      End Property

#End Region

#Region "Inner Classes"

      '--------------------------------------------------------------
      ' PFAMRow
      '--------------------------------------------------------------
      Public Class PFAMRow
        Inherits ObroFen.Data.ModelRow

#Region "Properties"

        ''' <summary>
        ''' Every accessor casts _container to PFAMTable to reach its typed column, so these rows
        ''' work only inside a PFAMTable; the constructor at the end accepts nothing else.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, PFAMTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, PFAMTable).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return [Get](CType(_container, PFAMTable).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, PFAMTable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property INPADOCFAMILY As String
          Get
            Return [Get](CType(_container, PFAMTable).INPADOCFAMILYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, PFAMTable).INPADOCFAMILYColumn, value)
          End Set
        End Property

        Public Property FAMILYTYPE As Short
          Get
            Return [Get](CType(_container, PFAMTable).FAMILYTYPEColumn)
          End Get
          Set(value As Short)
            [Set](CType(_container, PFAMTable).FAMILYTYPEColumn, value)
          End Set
        End Property

        Public Property REPISFIXED As Short
          Get
            Return [Get](CType(_container, PFAMTable).REPISFIXEDColumn)
          End Get
          Set(value As Short)
            [Set](CType(_container, PFAMTable).REPISFIXEDColumn, value)
          End Set
        End Property

#End Region

#Region "Children"

#Region "PFAMST02-Children"

        ''' <summary>
        ''' Default indexer over the PFAMST02 children of this row, found through the REFPKEY index
        ''' with this row's PKEY. An index inside the existing range returns that row. With
        ''' ensureRow, missing rows are appended until the index exists, and the last one created is
        ''' returned. For example, with 2 children and rowIndex 4, rows with IDX 2, 3 and 4 are
        ''' added and the IDX 4 row comes back. Without ensureRow, an out-of-range index returns
        ''' Nothing.
        ''' </summary>
        Public Default ReadOnly Property PFAMST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As PFAMST02View.PFAMST02Table.PFAMST02Row
          Get
            Dim childTable As PFAMST02View.PFAMST02Table = GetSafeChildTableProperties("PFAMST02")
            ' peerRows is checked again after each AddRow, so the loop below ends only because
            ' this collection grows as rows are added. Count is read without a Nothing check, so
            ' Rows must return a collection even when no child has this PKEY.
            Dim peerRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            ' A negative rowIndex also takes this branch, since every count is greater than it.
            If peerRows.Count > rowIndex Then
              Return peerRows.Item(rowIndex)
            ElseIf ensureRow Then
              Dim newRow As PFAMST02View.PFAMST02Table.PFAMST02Row
              Do
                'ensure the row
                newRow = childTable.NewRow
                ' Child keys are new GUIDs in "N" format, 32 hex digits without hyphens, and do
                ' not depend on the parent key.
                newRow.PKEY = System.Guid.NewGuid.ToString("N")
                newRow.REFPKEY = PKEY
                ' IDX is the count before the row is added, which is the row's 0-based position
                ' among this parent's children; rows created only through this loop therefore get
                ' consecutive indices.
                newRow.IDX = peerRows.Count
                childTable.AddRow(newRow)
              Loop While peerRows.Count <= rowIndex
              Return newRow
            Else
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Children
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property PFAMST02_Rows As IEnumerable(Of PFAMST02View.PFAMST02Table.PFAMST02Row)
          Get
            ' Uses the same lookup as the indexer but only enumerates the existing children as
            ' typed rows. It never creates a row, so a parent without children gives an empty
            ' sequence.
            Dim childTable As PFAMST02View.PFAMST02Table = GetSafeChildTableProperties("PFAMST02")
            Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of PFAMST02View.PFAMST02Table.PFAMST02Row)()
          End Get
        End Property

#End Region

#Region "PFAMST01-Children"

        ''' <summary>
        ''' Mirrors PFAMST02_Row for the PFAMST01 children, including the append loop, the GUID keys
        ''' and the returned last row. It is not the Default property, so callers must use it by
        ''' name.
        ''' </summary>
        Public ReadOnly Property PFAMST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As PFAMST01View.PFAMST01Table.PFAMST01Row
          Get
            Dim childTable As PFAMST01View.PFAMST01Table = GetSafeChildTableProperties("PFAMST01")
            Dim peerRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            If peerRows.Count > rowIndex Then
              Return peerRows.Item(rowIndex)
            ElseIf ensureRow Then
              Dim newRow As PFAMST01View.PFAMST01Table.PFAMST01Row
              Do
                'ensure the row
                newRow = childTable.NewRow
                newRow.PKEY = System.Guid.NewGuid.ToString("N")
                newRow.REFPKEY = PKEY
                ' As for PFAMST02, IDX equals the count before AddRow. For example, an empty list
                ' with rowIndex 0 gets one new row with IDX 0, which is returned.
                newRow.IDX = peerRows.Count
                childTable.AddRow(newRow)
              Loop While peerRows.Count <= rowIndex
              Return newRow
            Else
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Children
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property PFAMST01_Rows As IEnumerable(Of PFAMST01View.PFAMST01Table.PFAMST01Row)
          Get
            ' Enumerates the existing PFAMST01 children only; nothing is created here.
            Dim childTable As PFAMST01View.PFAMST01Table = GetSafeChildTableProperties("PFAMST01")
            Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of PFAMST01View.PFAMST01Table.PFAMST01Row)()
          End Get
        End Property

#End Region

#Region "USERDATZUIDBER-Children"

        ''' <summary>
        ''' One-to-one child accessor. It returns the first USERDATZUIDBER row whose REFPKEY equals
        ''' this PKEY and, when none exists, creates and adds one. Reading it can therefore change
        ''' the child table, and so can reading Author or Author_DESC. Any rows beyond the first are
        ''' never returned.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim childTable As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
            Dim peerRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            If peerRows.Count <> 0 Then
              Return peerRows.Item(0)
            Else
              'ensure the row
              Dim newRow As USERDATZUIDBERTable.USERDATZUIDBERRow = childTable.NewRow
              ' InitRow in NewRow has already set PKEY to the row identifier; this line replaces
              ' it with a GUID before the row is added. IDX is not set and keeps its initial
              ' value.
              newRow.PKEY = System.Guid.NewGuid.ToString("N")
              newRow.REFPKEY = PKEY
              childTable.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' The value is stored in VALUEDB. The setter writes the same text into VALUE as well, so
        ''' Author and Author_DESC agree after a change made through this property.
        ''' </summary>
        Public Property Author As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATZUIDBER_Row
              ' The With block fetches the child row once, creating it if needed. Both columns are
              ' written only when CommonFunctions.Compare.String reports the new value as
              ' different from VALUEDB, so assigning the current value writes nothing.
              If ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE, which can differ from VALUEDB when VALUE is changed directly on the child
        ''' row rather than through Author.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

#End Region

#Region "USERDATAENIDBER-Children"

        ''' <summary>
        ''' Works like USERDATZUIDBER_Row for the USERDATAENIDBER child. It returns the first
        ''' matching row, or on first access adds a new row with a GUID key and this PKEY as
        ''' REFPKEY.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim childTable As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
            Dim peerRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            If peerRows.Count <> 0 Then
              Return peerRows.Item(0)
            Else
              'ensure the row
              Dim newRow As USERDATAENIDBERTable.USERDATAENIDBERRow = childTable.NewRow
              newRow.PKEY = System.Guid.NewGuid.ToString("N")
              newRow.REFPKEY = PKEY
              childTable.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' Uses the same write-both pattern as Author, over the USERDATAENIDBER row. The getter can
        ''' create that row, and the setter leaves both columns untouched when the comparison finds
        ''' no difference.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATAENIDBER_Row
              If ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Display counterpart of LastModifiedBy, read from VALUE.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

#End Region

#Region "REPRESENTATIVE-Children"

        ''' <summary>
        ''' Returns the first REPRESENTATIVE child for this PKEY, creating and adding it on first
        ''' access. It belongs to the same child table whose VALUE columns PFAMView joins into its
        ''' flat column set.
        ''' </summary>
        Public ReadOnly Property REPRESENTATIVE_Row As REPRESENTATIVETable.REPRESENTATIVERow
          Get
            Dim childTable As REPRESENTATIVETable = GetSafeChildTableProperties("REPRESENTATIVE")
            Dim peerRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            If peerRows.Count <> 0 Then
              Return peerRows.Item(0)
            Else
              'ensure the row
              Dim newRow As REPRESENTATIVETable.REPRESENTATIVERow = childTable.NewRow
              ' The key is a GUID string that replaces the RowIdentifier
              ' REPRESENTATIVETable.InitRow placed there.
              newRow.PKEY = System.Guid.NewGuid.ToString("N")
              newRow.REFPKEY = PKEY
              childTable.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' The value lives in VALUEDB, which PFAMRowView shows under the display name
        ''' "REPRESENTATIVE". Setting it also copies the text into VALUE, which the view shows as
        ''' "REPRESENTATIVE_DESC".
        ''' </summary>
        Public Property REPRESENTATIVE As String
          Get
            Return REPRESENTATIVE_Row.VALUEDB
          End Get
          Set(value As String)
            With REPRESENTATIVE_Row
              If ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, the same column that PFAMRowView exposes as REPRESENTATIVE_VALUE.
        ''' </summary>
        Public ReadOnly Property REPRESENTATIVE_DESC As String
          Get
            Return REPRESENTATIVE_Row.VALUE
          End Get
        End Property

#End Region

#End Region

        ''' <summary>
        ''' Rows take their table as container, which every accessor above casts back to PFAMTable.
        ''' </summary>
        Sub New(ByVal table As PFAMTable)
          MyBase.New(table)
        End Sub

      End Class

#End Region

    End Class
    '--------------------------------------------------------------
    ' USERDATZUIDBERTable
    '--------------------------------------------------------------
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      ''' <summary>
      ''' Both USERDAT tables share this layout: a key, the parent reference REFPKEY matched against
      ''' PFAM.PKEY, an integer position IDX, then an ID group and a VALUE group, each with FIC,
      ''' QMODE, INFOCONDPARAM and DB variants. PFAMRow uses only VALUE and VALUEDB.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Registers the columns in field order; both constructors call it before InitClass.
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

#End Region

      ''' <summary>
      ''' Parameterless form used by Clone; it has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        AddColumns()
        InitClass()
      End Sub

      'As Child of PFAMTable
      Sub New(ByVal parentTable As PFAMTable)
        ' Passing the PFAM table as parent links this table to it. Through that link, PFAMTable
        ' resolves Column("USERDATZUIDBER", "REFPKEY") and PFAMRow calls
        ' GetSafeChildTableProperties("USERDATZUIDBER").
        MyBase.New("USERDATZUIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Builds the clone from the parameterless constructor, so it starts without a parent, and
      ''' then passes it through InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATZUIDBERTable)
      End Function

#Region "Overrides of ModelTable"

      ''' <summary>
      ''' Child rows take their RowIdentifier as initial key; the PFAMRow accessors overwrite it
      ''' with a GUID before calling AddRow.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Child record set, as opposed to PFAMTable's PRIMARY kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.CHILD_RECORDSET
        End Get
      End Property

#End Region

#Region "Inner Classes"

      '--------------------------------------------------------------
      ' USERDATZUIDBERRow
      '--------------------------------------------------------------
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

#Region "Properties"

        ''' <summary>
        ''' As in PFAMRow, each accessor casts _container to the owning table to reach its column,
        ''' so the row must belong to a USERDATZUIDBERTable.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Holds the PFAM PKEY that this row belongs to; the REFPKEY index that PFAMRow queries is
        ''' keyed on this value.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Position among siblings. The one-to-one accessor in PFAMRow never sets it, so it keeps
        ''' the column's initial value.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property


        Public Property ID As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property


        Public Property IDFIC As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property


        Public Property IDQMODE As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property


        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property


        Public Property IDDB As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property


        Public Property VALUE As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' VALUEDB backs PFAMRow.Author, and VALUE above backs Author_DESC.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


#End Region

        Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

      End Class

#End Region

    End Class
    '--------------------------------------------------------------
    ' USERDATAENIDBERTable
    '--------------------------------------------------------------
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      ''' <summary>
      ''' The column set is identical to USERDATZUIDBERTable; here VALUEDB and VALUE back
      ''' LastModifiedBy and LastModifiedBy_DESC.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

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

#End Region

      ''' <summary>
      ''' Constructor used by Clone; it has no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        AddColumns()
        InitClass()
      End Sub

      'As Child of PFAMTable
      Sub New(ByVal parentTable As PFAMTable)
        ' Parented form, called from PFAMTable.CreateChildTables.
        MyBase.New("USERDATAENIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Clone starts from the parentless constructor, as in the other tables.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATAENIDBERTable)
      End Function

#Region "Overrides of ModelTable"

      ''' <summary>
      ''' Uses the same RowIdentifier key as the other child tables; PFAMRow replaces it with a
      ''' GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.CHILD_RECORDSET
        End Get
      End Property

#End Region

#Region "Inner Classes"

      '--------------------------------------------------------------
      ' USERDATAENIDBERRow
      '--------------------------------------------------------------
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

#Region "Properties"

        ''' <summary>
        ''' Accessors cast _container to USERDATAENIDBERTable, so a row held by any other table
        ''' fails the cast.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Parent link, matched against PFAM.PKEY through the REFPKEY index.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property


        Public Property ID As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property


        Public Property IDFIC As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property


        Public Property IDQMODE As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property


        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property


        Public Property IDDB As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property


        Public Property VALUE As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Stored value behind LastModifiedBy, and the value its setter compares against.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


#End Region

        Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

      End Class

#End Region

    End Class
    '--------------------------------------------------------------
    ' REPRESENTATIVETable
    '--------------------------------------------------------------
    Public Class REPRESENTATIVETable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      ''' <summary>
      ''' Lacks the ID group of the USERDAT tables: a key, REFPKEY, IDX and the five VALUE columns.
      ''' Those five are exactly the columns PFAMView maps into its REPRESENTATIVE_* columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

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

      ''' <summary>
      ''' Constructor used by Clone; it has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("REPRESENTATIVE")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Child of PFAM, created in CreateChildTables; the relation PFAM_REPRESENTATIVE joins PFAM's
      ''' PKEY to this table's REFPKEY.
      ''' </summary>
      Sub New(ByVal parentTable As PFAMTable)
        MyBase.New("REPRESENTATIVE", parentTable)
        AddColumns()
        InitClass()
      End Sub


      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New REPRESENTATIVETable)
      End Function

#Region "Overrides of ModelTable"

      ''' <summary>
      ''' Same initial key rule as the other child tables: RowIdentifier first, replaced by a GUID
      ''' in PFAMRow.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New REPRESENTATIVERow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(REPRESENTATIVERow)
        End Get
      End Property

      ''' <summary>
      ''' CHILD_RECORDSET, like the other child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.CHILD_RECORDSET
        End Get
      End Property

#End Region

#Region "Inner Classes"

      '--------------------------------------------------------------
      ' REPRESENTATIVERow
      '--------------------------------------------------------------
      Public Class REPRESENTATIVERow
        Inherits ObroFen.Data.ModelRow

#Region "Properties"

        ''' <summary>
        ''' Accessors cast _container to REPRESENTATIVETable to reach the typed columns.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, REPRESENTATIVETable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, REPRESENTATIVETable).PKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Carries the owning PFAM key; PFAMRow.REPRESENTATIVE_Row finds this row by it.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, REPRESENTATIVETable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, REPRESENTATIVETable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, REPRESENTATIVETable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, REPRESENTATIVETable).IDXColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' VALUE is read by PFAMRow.REPRESENTATIVE_DESC and mapped into the view as
        ''' REPRESENTATIVE_VALUE.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, REPRESENTATIVETable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, REPRESENTATIVETable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, REPRESENTATIVETable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, REPRESENTATIVETable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, REPRESENTATIVETable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, REPRESENTATIVETable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, REPRESENTATIVETable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, REPRESENTATIVETable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' VALUEDB is what PFAMRow.REPRESENTATIVE reads and what its setter compares against.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, REPRESENTATIVETable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, REPRESENTATIVETable).VALUEDBColumn, value)
          End Set
        End Property


#End Region

        Sub New(ByVal table As REPRESENTATIVETable)
          MyBase.New(table)
        End Sub

      End Class

#End Region

    End Class
    '--------------------------------------------------------------
    ' PFAMRowView
    '--------------------------------------------------------------
    Partial Public Class PFAMRowView
      Inherits ObroFen.Data.ModelRowView

#Region "Properties"

      ''' <summary>
      ''' Row view accessors go through PFAMView's column fields rather than the table columns,
      ''' casting _container to PFAMView, so CreateColumns must have filled those fields.
      ''' DisplayName, from System.ComponentModel, sets the label that property-based UI and data
      ''' binding show.
      ''' </summary>
      <DisplayName("BEZEICHNUNG")>
      Public Property PFAM_BEZEICHNUNG As String
        Get
          Return [Get](CType(_container, PFAMView).PFAM_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, PFAMView).PFAM_BEZEICHNUNGColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Short, matching the Short view column.
      ''' </summary>
      <DisplayName("FAMILYTYPE")>
      Public Property PFAM_FAMILYTYPE As Short
        Get
          Return [Get](CType(_container, PFAMView).PFAM_FAMILYTYPEColumn)
        End Get
        Set(value As Short)
          [Set](CType(_container, PFAMView).PFAM_FAMILYTYPEColumn, value)
        End Set
      End Property


      <DisplayName("INPADOCFAMILY")>
      Public Property PFAM_INPADOCFAMILY As String
        Get
          Return [Get](CType(_container, PFAMView).PFAM_INPADOCFAMILYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, PFAMView).PFAM_INPADOCFAMILYColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Reads and writes the PFAM primary key through the view column built on ptd.PKEYColumn.
      ''' </summary>
      <DisplayName("PKEY")>
      Public Property PFAM_PKEY As String
        Get
          Return [Get](CType(_container, PFAMView).PFAM_PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, PFAMView).PFAM_PKEYColumn, value)
        End Set
      End Property


      <DisplayName("REPISFIXED")>
      Public Property PFAM_REPISFIXED As Short
        Get
          Return [Get](CType(_container, PFAMView).PFAM_REPISFIXEDColumn)
        End Get
        Set(value As Short)
          [Set](CType(_container, PFAMView).PFAM_REPISFIXEDColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' The display names swap the naming here: the VALUE column shows as "REPRESENTATIVE_DESC"
      ''' and VALUEDB, next, as "REPRESENTATIVE". This is the same pairing PFAMRow uses for
      ''' REPRESENTATIVE_DESC and REPRESENTATIVE.
      ''' </summary>
      <DisplayName("REPRESENTATIVE_DESC")>
      Public Property REPRESENTATIVE_VALUE As String
        Get
          Return [Get](CType(_container, PFAMView).REPRESENTATIVE_VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, PFAMView).REPRESENTATIVE_VALUEColumn, value)
        End Set
      End Property


      <DisplayName("REPRESENTATIVE")>
      Public Property REPRESENTATIVE_VALUEDB As String
        Get
          Return [Get](CType(_container, PFAMView).REPRESENTATIVE_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, PFAMView).REPRESENTATIVE_VALUEDBColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' The remaining REPRESENTATIVE columns keep their property name as display name.
      ''' </summary>
      <DisplayName("REPRESENTATIVE_VALUEFIC")>
      Public Property REPRESENTATIVE_VALUEFIC As String
        Get
          Return [Get](CType(_container, PFAMView).REPRESENTATIVE_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, PFAMView).REPRESENTATIVE_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("REPRESENTATIVE_VALUEINFOCONDPARAM")>
      Public Property REPRESENTATIVE_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, PFAMView).REPRESENTATIVE_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, PFAMView).REPRESENTATIVE_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      <DisplayName("REPRESENTATIVE_VALUEQMODE")>
      Public Property REPRESENTATIVE_VALUEQMODE As String
        Get
          Return [Get](CType(_container, PFAMView).REPRESENTATIVE_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, PFAMView).REPRESENTATIVE_VALUEQMODEColumn, value)
        End Set
      End Property


#End Region

    End Class

#End Region

  End Class

End Namespace
