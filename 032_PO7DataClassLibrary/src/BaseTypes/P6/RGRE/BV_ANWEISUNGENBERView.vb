' Defines a typed in-memory model for BV_ANWEISUNGENBER records, built from three parts. The first
' is a main table with PKEY, REFPKEY and IDX. The second is a pair of child tables, BEFEHLSCODEBER
' and SLWORTPARBER, that carry VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. The
' third is a view that flattens the columns of both children into one row shape. The table's
' public constructor builds both children and relates each one by linking the main PKEY to the
' child REFPKEY. The row class reaches each child row by searching the child's REFPKEY index, and
' it creates and adds a child row when none exists. The view fetches the child tables by name in
' CreateColumns and wraps every child column in a prefixed view column, which the row view's
' properties read and write. CreateView on the table picks the view constructor that matches the
' runtime type of the parent row, so a view can sit at root level, under an RGRE row, or under
' another BV_ANWEISUNGENBER row.
Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.RGRE
  Partial Public Class BV_ANWEISUNGENBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
    ''' <summary>
    ''' These ten view columns are assigned only in CreateColumns, so they and the matching
    ''' properties below are Nothing until it has run. Each one wraps one child-table column and is
    ''' named after the child table, an underscore and the child column.
    ''' </summary>
    Protected _BEFEHLSCODEBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _BEFEHLSCODEBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BEFEHLSCODEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BEFEHLSCODEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BEFEHLSCODEBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The SLWORTPARBER fields mirror the five BEFEHLSCODEBER fields above, one for each column of
    ''' the second child table.
    ''' </summary>
    Protected _SLWORTPARBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _SLWORTPARBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SLWORTPARBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SLWORTPARBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SLWORTPARBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "Construction and initialization"

#Region "Constructor"
    ''' <summary>
    ''' Constructor for the view. INTERNAL USE ONLY!
    ''' </summary>
    ''' <remarks>ACHTUNG! Dieser Konstruktor wird ausschließlich von BV_ANWEISUNGENBERTable für interne Belange verwendet!</remarks>
    Public Sub New(mt As BV_ANWEISUNGENBERTable)
      ' Builds a root view over the table passed in. All five constructors pass the same name,
      ' "RGRE_BV_ANWEISUNGENBER", to the base class, so every instance carries that view name
      ' whatever its parent.
      MyBase.New("RGRE_BV_ANWEISUNGENBER", mt)
    End Sub
    ''' <summary>
    ''' The four parent-row constructors differ only in the static type of the parent: an RGRE row
    ''' view, an RGRE row, or a row view or row of this same type. BV_ANWEISUNGENBERTable.CreateView
    ''' chooses among them by the parent's runtime type.
    ''' </summary>
    Public Sub New(parentRow As RGREView.RGRERowView, relation As ModelRelation)
      MyBase.New("RGRE_BV_ANWEISUNGENBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As RGREView.RGRETable.RGRERow, relation As ModelRelation)
      MyBase.New("RGRE_BV_ANWEISUNGENBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As BV_ANWEISUNGENBERRowView, relation As ModelRelation)
      MyBase.New("RGRE_BV_ANWEISUNGENBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow, relation As ModelRelation)
      MyBase.New("RGRE_BV_ANWEISUNGENBER", parentRow, relation)
    End Sub

#End Region ' Constructor
    Protected Overrides Sub CreateColumns()
      ' Both child tables are fetched from _tables by name and cast. An entry of another table
      ' type makes DirectCast throw InvalidCastException here, before any view column is created.
      Dim btBEFEHLSCODEBER = DirectCast(_tables("BEFEHLSCODEBER"), BEFEHLSCODEBERTable)
      Dim btSLWORTPARBER = DirectCast(_tables("SLWORTPARBER"), SLWORTPARBERTable)

      ' Each view column is bound to the child column it is named after; for example,
      ' "BEFEHLSCODEBER_VALUEDB" wraps btBEFEHLSCODEBER.VALUEDBColumn. The Add calls fix the order
      ' of Columns: the five BEFEHLSCODEBER columns come first, then the five SLWORTPARBER
      ' columns.
      _BEFEHLSCODEBER_VALUEColumn = New ModelColumn(Of String, String)("BEFEHLSCODEBER_VALUE", btBEFEHLSCODEBER.VALUEColumn)
      Columns.Add(_BEFEHLSCODEBER_VALUEColumn)
      _BEFEHLSCODEBER_VALUEFICColumn = New ModelColumn(Of String, String)("BEFEHLSCODEBER_VALUEFIC", btBEFEHLSCODEBER.VALUEFICColumn)
      Columns.Add(_BEFEHLSCODEBER_VALUEFICColumn)
      _BEFEHLSCODEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEFEHLSCODEBER_VALUEQMODE", btBEFEHLSCODEBER.VALUEQMODEColumn)
      Columns.Add(_BEFEHLSCODEBER_VALUEQMODEColumn)
      _BEFEHLSCODEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEFEHLSCODEBER_VALUEINFOCONDPARAM", btBEFEHLSCODEBER.VALUEINFOCONDPARAMColumn)
      Columns.Add(_BEFEHLSCODEBER_VALUEINFOCONDPARAMColumn)
      _BEFEHLSCODEBER_VALUEDBColumn = New ModelColumn(Of String, String)("BEFEHLSCODEBER_VALUEDB", btBEFEHLSCODEBER.VALUEDBColumn)
      Columns.Add(_BEFEHLSCODEBER_VALUEDBColumn)
      ' This block repeats the same five child column names for SLWORTPARBER, so only the prefix
      ' keeps the two sets apart within Columns.
      _SLWORTPARBER_VALUEColumn = New ModelColumn(Of String, String)("SLWORTPARBER_VALUE", btSLWORTPARBER.VALUEColumn)
      Columns.Add(_SLWORTPARBER_VALUEColumn)
      _SLWORTPARBER_VALUEFICColumn = New ModelColumn(Of String, String)("SLWORTPARBER_VALUEFIC", btSLWORTPARBER.VALUEFICColumn)
      Columns.Add(_SLWORTPARBER_VALUEFICColumn)
      _SLWORTPARBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SLWORTPARBER_VALUEQMODE", btSLWORTPARBER.VALUEQMODEColumn)
      Columns.Add(_SLWORTPARBER_VALUEQMODEColumn)
      _SLWORTPARBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SLWORTPARBER_VALUEINFOCONDPARAM", btSLWORTPARBER.VALUEINFOCONDPARAMColumn)
      Columns.Add(_SLWORTPARBER_VALUEINFOCONDPARAMColumn)
      _SLWORTPARBER_VALUEDBColumn = New ModelColumn(Of String, String)("SLWORTPARBER_VALUEDB", btSLWORTPARBER.VALUEDBColumn)
      Columns.Add(_SLWORTPARBER_VALUEDBColumn)

    End Sub

#End Region

#Region "Properties"
    ''' <summary>
    ''' These accessors return the fields that CreateColumns filled. The row view casts its
    ''' container to this class and reads them to address its values.
    ''' </summary>
    Public ReadOnly Property BEFEHLSCODEBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BEFEHLSCODEBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property BEFEHLSCODEBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BEFEHLSCODEBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property BEFEHLSCODEBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BEFEHLSCODEBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BEFEHLSCODEBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BEFEHLSCODEBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property BEFEHLSCODEBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BEFEHLSCODEBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property SLWORTPARBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._SLWORTPARBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property SLWORTPARBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._SLWORTPARBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property SLWORTPARBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._SLWORTPARBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property SLWORTPARBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._SLWORTPARBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property SLWORTPARBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._SLWORTPARBER_VALUEDBColumn
      End Get
    End Property

#End Region ' Properties

#Region "View Extensions "

#Region "Table Extensions "
    ''' <summary>
    ''' Wraps an inner table row in the typed row view. DirectCast throws InvalidCastException
    ''' unless the inner row is a BV_ANWEISUNGENBERRow, so only rows of BV_ANWEISUNGENBERTable can
    ''' back this view.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New BV_ANWEISUNGENBERRowView(Me, DirectCast(innerRow, BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view class, the type NewRow above builds. The table's own RowType reports
    ''' the table row class instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(BV_ANWEISUNGENBERRowView)
      End Get
    End Property

#End Region ' BV_ANWEISUNGENBERTable Extensions 

#End Region ' View Extensions 

  End Class ' BV_ANWEISUNGENBERView

  Partial Public Class BV_ANWEISUNGENBERView
    ''' <summary>
    ''' Holds the main records. Each row's PKEY is the value that its BEFEHLSCODEBER and
    ''' SLWORTPARBER child rows store in REFPKEY.
    ''' </summary>
    Public Class BV_ANWEISUNGENBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Construction"

      ''' <summary>
      ''' These ReadOnly fields are assigned once in each constructor, and they must be assigned
      ''' before AddColumns runs, because AddColumns adds them to Columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)

#Region "Constructor"
      ''' <summary>
      ''' Constructor for a detached in-memory table.
      ''' </summary>
      Protected Sub New()
        ' Clone uses this constructor. It adds the three key columns and calls InitClass, but it
        ' builds no child tables and no relations itself.
        MyBase.New("BV_ANWEISUNGENBER")
        ' PKEY is flagged as the primary key. For every row made by NewRow, InitRow writes the row
        ' identifier into PrimaryKeyColumn.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
          .IsPKey = True
        }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor for a regular in-memory table.
      ''' </summary>
      Public Sub New(parentTable As RGREView.RGRETable)
        ' Regular construction under an RGRE parent table, where the order of steps matters.
        ' AddColumns must run before Columns("PKEY") is read, and CreateChildTables must run
        ' before Me("BEFEHLSCODEBER", "REFPKEY") can resolve a child column.
        MyBase.New("BV_ANWEISUNGENBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
          .IsPKey = True
        }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")

        AddColumns()
        CreateChildTables()
        ' Each relation links this table's PKEY to the REFPKEY column of one child table. This is
        ' the same pairing the row class uses when it searches for its child rows.
        CreateRelation("BV_ANWEISUNGENBER_BEFEHLSCODEBER", Columns("PKEY"), Me("BEFEHLSCODEBER", "REFPKEY"), True)
        CreateRelation("BV_ANWEISUNGENBER_SLWORTPARBER", Columns("PKEY"), Me("SLWORTPARBER", "REFPKEY"), True)

        ' Both constructors call InitClass last, once the columns, and in this constructor the
        ' children and relations, are in place.
        InitClass()
      End Sub

#End Region ' Constructor

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Starts the clone from the protected parameterless constructor and hands it to InitClone.
        Return InitClone(New BV_ANWEISUNGENBERTable())
      End Function ' Clone

      ''' <summary>
      ''' Adds the three key columns in the order PKEY, REFPKEY, IDX. Both constructors call it
      ''' directly after assigning the column fields.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
      End Sub

      ''' <summary>
      ''' Constructs each child table with Me as its parent table. Because the method is
      ''' Overridable, a subclass may build other children, but the public constructor still looks
      ''' up tables named BEFEHLSCODEBER and SLWORTPARBER right after this call.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim childTable As ObroFen.Data.Specialized.ModelTable = New BEFEHLSCODEBERTable(Me)

        childTable = New SLWORTPARBERTable(Me)
      End Sub


#Region "Table Extensions "

#End Region ' BV_ANWEISUNGENBERTable Extensions 

      ''' <summary>
      ''' Picks a view constructor from the runtime type of parentRow. Nothing gives a root view
      ''' over this table and ignores parentRelation. Four row types each give a child view under
      ''' that row and parentRelation: an RGRE row view, an RGRE row, a BV_ANWEISUNGENBER row view
      ''' or a BV_ANWEISUNGENBER row. Any other type goes to the base implementation. For example,
      ''' an RGRERowView parent matches the second test and is cast to that type.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim result As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          result = New BV_ANWEISUNGENBERView(Me)
        ElseIf TypeOf parentRow Is RGREView.RGRERowView Then
          result = New BV_ANWEISUNGENBERView(DirectCast(parentRow, RGREView.RGRERowView), parentRelation)
        Else
          If TypeOf parentRow Is RGREView.RGRETable.RGRERow Then
            result = New BV_ANWEISUNGENBERView(DirectCast(parentRow, RGREView.RGRETable.RGRERow), parentRelation)
          Else
            If TypeOf parentRow Is BV_ANWEISUNGENBERRowView Then
              result = New BV_ANWEISUNGENBERView(DirectCast(parentRow, BV_ANWEISUNGENBERRowView), parentRelation)
            Else
              If TypeOf parentRow Is BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow Then
                result = New BV_ANWEISUNGENBERView(DirectCast(parentRow, BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow), parentRelation)
              Else
                result = MyBase.CreateView(parentRelation, parentRow)
              End If
            End If
          End If
        End If

        Return result
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column, so a row coming from NewRow
      ''' already has a key when a caller adds it.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Builds the typed row and keys it through InitRow. The child-row properties in the row
      ''' classes show callers then adding such rows with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_ANWEISUNGENBERRow(Me))
      End Function

#End Region ' Construction

      Public Overrides ReadOnly Property RowType As Type
        Get

          Return GetType(BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow)
        End Get
      End Property
      ''' <summary>
      ''' The main table reports the detached kind, while both child tables below report the child
      ''' kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.detached
        End Get
      End Property

#Region "Row class"

      ''' <summary>
      ''' Typed row over BV_ANWEISUNGENBERTable. Every property casts _container to that table to
      ''' reach its column fields, so the row must belong to a table of that type.
      ''' </summary>
      Public Class BV_ANWEISUNGENBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_ANWEISUNGENBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is the value that child rows store in REFPKEY. If it changes after child rows
        ''' exist, the lookups below search for the new value and, finding no match, create fresh
        ''' child rows.
        ''' </summary>
        Public Property [PKEY]() As String
          Get
            Return [Get](DirectCast(_container, BV_ANWEISUNGENBERTable).PKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, BV_ANWEISUNGENBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property [REFPKEY]() As String
          Get
            Return [Get](DirectCast(_container, BV_ANWEISUNGENBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, BV_ANWEISUNGENBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property [IDX]() As Integer
          Get
            Return [Get](DirectCast(_container, BV_ANWEISUNGENBERTable).IDXColumn)
          End Get
          Set
            [Set](DirectCast(_container, BV_ANWEISUNGENBERTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Returns the child row whose REFPKEY equals this row's PKEY, found through the REFPKEY
        ''' index of the child table. When several rows match, only the first is returned.
        ''' </summary>
        Public ReadOnly Property BEFEHLSCODEBER_Row() As BEFEHLSCODEBERTable.BEFEHLSCODEBERRow
          Get
            ' GetSafeChildTableProperties supplies the child table by name, and DirectCast
            ' requires it to be a BEFEHLSCODEBERTable.
            Dim btBEFEHLSCODEBER = DirectCast(GetSafeChildTableProperties("BEFEHLSCODEBER"), BEFEHLSCODEBERTable)
            Dim rows = btBEFEHLSCODEBER.IndexContainer.GetIndex(btBEFEHLSCODEBER.REFPKEYColumn).Rows(PKEY)

            ' When no row matches, reading this property has a side effect: it creates a child
            ' row, links it to this row and adds it to the child table. For example, a row with
            ' PKEY "P1" and no child gains a BEFEHLSCODEBER row whose REFPKEY is "P1".
            If rows.Count <> 0 Then
              Return DirectCast(rows(0), BEFEHLSCODEBERTable.BEFEHLSCODEBERRow)
            Else
              Dim result = DirectCast(btBEFEHLSCODEBER.NewRow, BEFEHLSCODEBERTable.BEFEHLSCODEBERRow)
              ' Gives the new child a GUID in format "N", which is 32 hex digits with no hyphens.
              ' This replaces any PKEY value that InitRow set during NewRow.
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              btBEFEHLSCODEBER.AddRow(result)
              Return result
            End If

          End Get
        End Property


        ''' <summary>
        ''' Reads and writes VALUEDB of the linked child row. Because it goes through
        ''' BEFEHLSCODEBER_Row, even a plain read can add a child row.
        ''' </summary>
        Public Property BEFEHLSCODE As String
          Get
            Return BEFEHLSCODEBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' The With block evaluates BEFEHLSCODEBER_Row once, so the comparison and both writes
            ' act on the same child row and at most one child row is created.
            With BEFEHLSCODEBER_Row
              ' Writes only when Compare.String reports a difference, and then it sets both
              ' VALUEDB and VALUE to the new value. Setting "A" over "A" changes nothing. Setting
              ' "B" over "A" leaves both columns "B", so BEFEHLSCODE_DESC returns the code itself
              ' until VALUE is changed elsewhere.
              If Not Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property


        ''' <summary>
        ''' Returns VALUE of the same child row, the column into which the BEFEHLSCODE setter copies
        ''' the code.
        ''' </summary>
        Public ReadOnly Property BEFEHLSCODE_DESC As String
          Get
            Return BEFEHLSCODEBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Uses the same find-or-create scheme as BEFEHLSCODEBER_Row, against SLWORTPARBERTable,
        ''' and it also adds a child row with a GUID PKEY when none matches.
        ''' </summary>
        Public ReadOnly Property SLWORTPARBER_Row() As SLWORTPARBERTable.SLWORTPARBERRow
          Get
            Dim btSLWORTPARBER = DirectCast(GetSafeChildTableProperties("SLWORTPARBER"), SLWORTPARBERTable)
            Dim rows = btSLWORTPARBER.IndexContainer.GetIndex(btSLWORTPARBER.REFPKEYColumn).Rows(PKEY)

            If rows.Count <> 0 Then
              Return DirectCast(rows(0), SLWORTPARBERTable.SLWORTPARBERRow)
            Else
              Dim result = DirectCast(btSLWORTPARBER.NewRow, SLWORTPARBERTable.SLWORTPARBERRow)
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              btSLWORTPARBER.AddRow(result)
              Return result
            End If

          End Get
        End Property


        ''' <summary>
        ''' SLWORTPAR and SLWORTPAR_DESC pair VALUEDB and VALUE of the SLWORTPARBER child row
        ''' exactly as BEFEHLSCODE and BEFEHLSCODE_DESC do, including the write that happens only on
        ''' a change.
        ''' </summary>
        Public Property SLWORTPAR As String
          Get
            Return SLWORTPARBER_Row.VALUEDB
          End Get
          Set(value As String)
            With SLWORTPARBER_Row
              If Not Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property


        Public ReadOnly Property SLWORTPAR_DESC As String
          Get
            Return SLWORTPARBER_Row.VALUE
          End Get
        End Property


      End Class ' BV_ANWEISUNGENBERRow

#End Region ' Row class

    End Class ' BV_ANWEISUNGENBERTable

    ''' <remarks>BEFEHLSCODEBER TABLE: </remarks>
    Public Class BEFEHLSCODEBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Construction"

      ''' <summary>
      ''' A BEFEHLSCODEBER row carries its own PKEY and a REFPKEY that holds the PKEY of its
      ''' BV_ANWEISUNGENBER row. It also carries IDX and five string columns, which the view exposes
      ''' under the BEFEHLSCODEBER_ prefix.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#Region "Constructor"
      ''' <summary>
      ''' Constructor for a detached in-memory table.
      ''' </summary>
      Protected Sub New()
        ' Clone uses this constructor, which takes no parent table.
        MyBase.New("BEFEHLSCODEBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
          .IsPKey = True
        }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor for a regular in-memory table.
      ''' </summary>
      Public Sub New(parentTable As BV_ANWEISUNGENBERTable)
        ' BV_ANWEISUNGENBERTable.CreateChildTables calls this constructor with itself as parent.
        ' It creates no relation of its own, because the parent constructor relates its PKEY to
        ' this table's REFPKEY.
        MyBase.New("BEFEHLSCODEBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
          .IsPKey = True
        }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

#End Region ' Constructor

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BEFEHLSCODEBERTable())
      End Function ' Clone

      ''' <summary>
      ''' Adds the columns in the order PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
      ''' VALUEINFOCONDPARAM, VALUEDB.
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
      End Sub


#Region "Table Extensions "

#End Region ' BEFEHLSCODEBERTable Extensions 

#Region "Row factory"

      ''' <summary>
      ''' Uses the same keying step as the main table. BEFEHLSCODEBER_Row then overwrites PKEY with
      ''' a GUID on the rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BEFEHLSCODEBERRow(Me))
      End Function

#End Region '  Row factory

#End Region ' Construction

      Public Overrides ReadOnly Property RowType As Type
        Get

          Return GetType(BEFEHLSCODEBERTable.BEFEHLSCODEBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports the child kind, where the main table reports detached.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.child
        End Get
      End Property

#Region "Row class"

      ''' <summary>
      ''' Every property casts _container to BEFEHLSCODEBERTable. The parent row's BEFEHLSCODE reads
      ''' VALUEDB, and its BEFEHLSCODE_DESC reads VALUE.
      ''' </summary>
      Public Class BEFEHLSCODEBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BEFEHLSCODEBERTable)
          MyBase.New(table)
        End Sub

        Public Property [PKEY]() As String
          Get
            Return [Get](DirectCast(_container, BEFEHLSCODEBERTable).PKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, BEFEHLSCODEBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property [REFPKEY]() As String
          Get
            Return [Get](DirectCast(_container, BEFEHLSCODEBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, BEFEHLSCODEBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property [IDX]() As Integer
          Get
            Return [Get](DirectCast(_container, BEFEHLSCODEBERTable).IDXColumn)
          End Get
          Set
            [Set](DirectCast(_container, BEFEHLSCODEBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property [VALUE]() As String
          Get
            Return [Get](DirectCast(_container, BEFEHLSCODEBERTable).VALUEColumn)
          End Get
          Set
            [Set](DirectCast(_container, BEFEHLSCODEBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property [VALUEFIC]() As String
          Get
            Return [Get](DirectCast(_container, BEFEHLSCODEBERTable).VALUEFICColumn)
          End Get
          Set
            [Set](DirectCast(_container, BEFEHLSCODEBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property [VALUEQMODE]() As String
          Get
            Return [Get](DirectCast(_container, BEFEHLSCODEBERTable).VALUEQMODEColumn)
          End Get
          Set
            [Set](DirectCast(_container, BEFEHLSCODEBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM]() As String
          Get
            Return [Get](DirectCast(_container, BEFEHLSCODEBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            [Set](DirectCast(_container, BEFEHLSCODEBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property [VALUEDB]() As String
          Get
            Return [Get](DirectCast(_container, BEFEHLSCODEBERTable).VALUEDBColumn)
          End Get
          Set
            [Set](DirectCast(_container, BEFEHLSCODEBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class ' BEFEHLSCODEBERRow
#End Region ' Row class

    End Class ' BEFEHLSCODEBERTable

    ''' <remarks>SLWORTPARBER TABLE: </remarks>
    Public Class SLWORTPARBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Construction"

      ''' <summary>
      ''' Matches BEFEHLSCODEBERTable column for column. The two tables differ in table name and row
      ''' type, and the view separates their columns only by prefix.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#Region "Constructor"
      ''' <summary>
      ''' Constructor for a detached in-memory table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SLWORTPARBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
          .IsPKey = True
        }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor for a regular in-memory table.
      ''' </summary>
      Public Sub New(parentTable As BV_ANWEISUNGENBERTable)
        ' Built by the parent's CreateChildTables. The parent constructor then relates its PKEY to
        ' this table's REFPKEY.
        MyBase.New("SLWORTPARBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
          .IsPKey = True
        }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

#End Region ' Constructor

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New SLWORTPARBERTable())
      End Function ' Clone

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


#Region "Table Extensions "

#End Region ' SLWORTPARBERTable Extensions 

#Region "Row factory"

      ''' <summary>
      ''' Keys new rows the same way as the other two tables. SLWORTPARBER_Row replaces PKEY with a
      ''' GUID on the rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New SLWORTPARBERRow(Me))
      End Function

#End Region '  Row factory

#End Region ' Construction

      Public Overrides ReadOnly Property RowType As Type
        Get

          Return GetType(SLWORTPARBERTable.SLWORTPARBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports the child kind, as BEFEHLSCODEBERTable does.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.child
        End Get
      End Property

#Region "Row class"

      ''' <summary>
      ''' Every property casts _container to SLWORTPARBERTable. The parent row's SLWORTPAR reads
      ''' VALUEDB, and its SLWORTPAR_DESC reads VALUE.
      ''' </summary>
      Public Class SLWORTPARBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As SLWORTPARBERTable)
          MyBase.New(table)
        End Sub

        Public Property [PKEY]() As String
          Get
            Return [Get](DirectCast(_container, SLWORTPARBERTable).PKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, SLWORTPARBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property [REFPKEY]() As String
          Get
            Return [Get](DirectCast(_container, SLWORTPARBERTable).REFPKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, SLWORTPARBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property [IDX]() As Integer
          Get
            Return [Get](DirectCast(_container, SLWORTPARBERTable).IDXColumn)
          End Get
          Set
            [Set](DirectCast(_container, SLWORTPARBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property [VALUE]() As String
          Get
            Return [Get](DirectCast(_container, SLWORTPARBERTable).VALUEColumn)
          End Get
          Set
            [Set](DirectCast(_container, SLWORTPARBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property [VALUEFIC]() As String
          Get
            Return [Get](DirectCast(_container, SLWORTPARBERTable).VALUEFICColumn)
          End Get
          Set
            [Set](DirectCast(_container, SLWORTPARBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property [VALUEQMODE]() As String
          Get
            Return [Get](DirectCast(_container, SLWORTPARBERTable).VALUEQMODEColumn)
          End Get
          Set
            [Set](DirectCast(_container, SLWORTPARBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property [VALUEINFOCONDPARAM]() As String
          Get
            Return [Get](DirectCast(_container, SLWORTPARBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            [Set](DirectCast(_container, SLWORTPARBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property [VALUEDB]() As String
          Get
            Return [Get](DirectCast(_container, SLWORTPARBERTable).VALUEDBColumn)
          End Get
          Set
            [Set](DirectCast(_container, SLWORTPARBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class ' SLWORTPARBERRow
#End Region ' Row class

    End Class ' SLWORTPARBERTable

    Partial Public Class BV_ANWEISUNGENBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' Each row-view property gets and sets through one view column, and that column is bound to
      ''' a child-table column. The DisplayName shows this VALUE column as BEFEHLSCODEBER_DESC, the
      ''' same pairing the table row uses for BEFEHLSCODE_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEFEHLSCODEBER_DESC")>
      Public Property [BEFEHLSCODEBER_VALUE]() As String
        Get
          Return [Get](DirectCast(_container, BV_ANWEISUNGENBERView).BEFEHLSCODEBER_VALUEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_ANWEISUNGENBERView).BEFEHLSCODEBER_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BEFEHLSCODEBER_VALUEFIC")>
      Public Property [BEFEHLSCODEBER_VALUEFIC]() As String
        Get
          Return [Get](DirectCast(_container, BV_ANWEISUNGENBERView).BEFEHLSCODEBER_VALUEFICColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_ANWEISUNGENBERView).BEFEHLSCODEBER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BEFEHLSCODEBER_VALUEQMODE")>
      Public Property [BEFEHLSCODEBER_VALUEQMODE]() As String
        Get
          Return [Get](DirectCast(_container, BV_ANWEISUNGENBERView).BEFEHLSCODEBER_VALUEQMODEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_ANWEISUNGENBERView).BEFEHLSCODEBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BEFEHLSCODEBER_VALUEINFOCONDPARAM")>
      Public Property [BEFEHLSCODEBER_VALUEINFOCONDPARAM]() As String
        Get
          Return [Get](DirectCast(_container, BV_ANWEISUNGENBERView).BEFEHLSCODEBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_ANWEISUNGENBERView).BEFEHLSCODEBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEDB column is displayed under the bare child table name, matching the table row's
      ''' BEFEHLSCODE property, which reads and writes VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEFEHLSCODEBER")>
      Public Property [BEFEHLSCODEBER_VALUEDB]() As String
        Get
          Return [Get](DirectCast(_container, BV_ANWEISUNGENBERView).BEFEHLSCODEBER_VALUEDBColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_ANWEISUNGENBERView).BEFEHLSCODEBER_VALUEDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The SLWORTPARBER VALUE column is labelled SLWORTPARBER_DESC, in the same way as its
      ''' BEFEHLSCODEBER counterpart above.
      ''' </summary>
      <System.ComponentModel.DisplayName("SLWORTPARBER_DESC")>
      Public Property [SLWORTPARBER_VALUE]() As String
        Get
          Return [Get](DirectCast(_container, BV_ANWEISUNGENBERView).SLWORTPARBER_VALUEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_ANWEISUNGENBERView).SLWORTPARBER_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SLWORTPARBER_VALUEFIC")>
      Public Property [SLWORTPARBER_VALUEFIC]() As String
        Get
          Return [Get](DirectCast(_container, BV_ANWEISUNGENBERView).SLWORTPARBER_VALUEFICColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_ANWEISUNGENBERView).SLWORTPARBER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SLWORTPARBER_VALUEQMODE")>
      Public Property [SLWORTPARBER_VALUEQMODE]() As String
        Get
          Return [Get](DirectCast(_container, BV_ANWEISUNGENBERView).SLWORTPARBER_VALUEQMODEColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_ANWEISUNGENBERView).SLWORTPARBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SLWORTPARBER_VALUEINFOCONDPARAM")>
      Public Property [SLWORTPARBER_VALUEINFOCONDPARAM]() As String
        Get
          Return [Get](DirectCast(_container, BV_ANWEISUNGENBERView).SLWORTPARBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_ANWEISUNGENBERView).SLWORTPARBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The SLWORTPARBER VALUEDB column takes the bare table name as its label, mirroring the
      ''' table row's SLWORTPAR property.
      ''' </summary>
      <System.ComponentModel.DisplayName("SLWORTPARBER")>
      Public Property [SLWORTPARBER_VALUEDB]() As String
        Get
          Return [Get](DirectCast(_container, BV_ANWEISUNGENBERView).SLWORTPARBER_VALUEDBColumn)
        End Get
        Set
          [Set](DirectCast(_container, BV_ANWEISUNGENBERView).SLWORTPARBER_VALUEDBColumn, Value)
        End Set
      End Property


    End Class ' BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERRowView 

  End Class ' BV_ANWEISUNGENBERView

End Namespace
