' Defines a typed two-table data model and a flattened view over it. ADRSST02Table holds the main
' rows and owns an AMTKRZTable child whose rows point back to a main row by storing its PKEY in
' REFPKEY. ADRSST02View wraps selected columns of both tables into one column set and hands out
' ADRSST02RowView objects that read and write through those view columns. Only the ADRSTable-based
' table constructor creates the child table and the ADRSST02_AMTKRZ relation; the parameterless
' one used by Clone creates neither. A main row reaches its child through AMTKRZ_Row, which
' creates and adds the child row if none exists, so merely reading AMTKRZ or AMTKRZ_DESC can add a
' row.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic

Namespace BaseTypes.PO.ADRS

  Partial Public Class ADRSST02View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Wrapper columns for the view. Each stays Nothing until CreateColumns fills it, and the
    ''' read-only properties below return these fields directly.
    ''' </summary>
    Protected _ADRSST02_ANMVERNRColumn As ModelColumn(Of String, String)
    Protected _ADRSST02_AMTKRZCOMMENTColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The AMTKRZ_* columns come from the child AMTKRZ table rather than from ADRSST02, so one view
    ''' row shows values from both tables side by side.
    ''' </summary>
    Protected _AMTKRZ_VALUEColumn As ModelColumn(Of String, String)
    Protected _AMTKRZ_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AMTKRZ_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AMTKRZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AMTKRZ_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AMTKRZ_VALUE1Column As ModelColumn(Of String, String)


#Region "Construction"
    ''' <summary>
    ''' Root view over a whole ADRSST02Table; CreateView picks this constructor when it gets no
    ''' parent row. Every constructor passes the same view name, ADRS_ADRSST02.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST02Table)
      MyBase.New("ADRS_ADRSST02", mt)
    End Sub

    ''' <summary>
    ''' Konstruktor für abhängige Tabellen (NavigationRow)
    ''' </summary>
    ''' <param name="parentRow">Bezugszeile</param>
    ''' <param name="relation">Beziehung zur Bezugstabelle</param>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
      ' The four parent-row constructors differ only in the declared type of parentRow, which lets
      ' CreateView pass each known row type through with its own cast.
      MyBase.New("ADRS_ADRSST02", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Konstruktor für abhängige Tabellen (NavigationRow)
    ''' </summary>
    ''' <param name="parentRow">Bezugszeile</param>
    ''' <param name="relation">Beziehung zur Bezugstabelle</param>
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
      MyBase.New("ADRS_ADRSST02", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Konstruktor für abhängige Tabellen (NavigationRow)
    ''' </summary>
    ''' <param name="parentRow">Bezugszeile</param>
    ''' <param name="relation">Beziehung zur Bezugstabelle</param>
    Public Sub New(ByVal parentRow As ADRSST02RowView, ByVal relation As ModelRelation)
      MyBase.New("ADRS_ADRSST02", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Konstruktor für abhängige Tabellen (NavigationRow)
    ''' </summary>
    ''' <param name="parentRow">Bezugszeile</param>
    ''' <param name="relation">Beziehung zur Bezugstabelle</param>
    Public Sub New(ByVal parentRow As ADRSST02Table.ADRSST02Row, ByVal relation As ModelRelation)
      MyBase.New("ADRS_ADRSST02", parentRow, relation)
    End Sub
#End Region

    ''' <summary>
    ''' Builds the view's column set from the inner tables' columns. Only ANMVERNR and AMTKRZCOMMENT
    ''' are taken from ADRSST02; its PKEY, REFPKEY, REFPKEYMAIN, IDX and the two USERDAT columns get
    ''' no view column here.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The keys used here match the names the table constructors pass to their base, ADRSST02 and
      ' AMTKRZ; an entry of another type makes DirectCast throw InvalidCastException.
      Dim innerAdrsst02 = DirectCast(_tables.Value("ADRSST02"), ADRSST02Table)
      Dim innerAmtkrz = DirectCast(_tables.Value("AMTKRZ"), AMTKRZTable)
      '' GenTableColumn: 'ADRSST02.ANMVERNR' - ModelColumnKindEnum.Standard
      _ADRSST02_ANMVERNRColumn = New ModelColumn(Of String, String)("ADRSST02_ANMVERNR", innerAdrsst02.ANMVERNRColumn)
      Columns.Add(_ADRSST02_ANMVERNRColumn)
      '' GenTableColumn: 'ADRSST02.AMTKRZCOMMENT' - ModelColumnKindEnum.Standard
      _ADRSST02_AMTKRZCOMMENTColumn = New ModelColumn(Of String, String)("ADRSST02_AMTKRZCOMMENT", innerAdrsst02.AMTKRZCOMMENTColumn)
      Columns.Add(_ADRSST02_AMTKRZCOMMENTColumn)
      '' Geerbt: GenTable: 'AMTKRZ' - ModelColumnKindEnum.WeakBaseColumn
      _AMTKRZ_VALUEColumn = New ModelColumn(Of String, String)("AMTKRZ_VALUE", innerAmtkrz.VALUEColumn)
      Columns.Add(_AMTKRZ_VALUEColumn)
      '' Geerbt: GenTable: 'AMTKRZ' - ModelColumnKindEnum.WeakBaseColumn
      _AMTKRZ_VALUEFICColumn = New ModelColumn(Of String, String)("AMTKRZ_VALUEFIC", innerAmtkrz.VALUEFICColumn)
      Columns.Add(_AMTKRZ_VALUEFICColumn)
      '' Geerbt: GenTable: 'AMTKRZ' - ModelColumnKindEnum.WeakBaseColumn
      _AMTKRZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTKRZ_VALUEQMODE", innerAmtkrz.VALUEQMODEColumn)
      Columns.Add(_AMTKRZ_VALUEQMODEColumn)
      '' Geerbt: GenTable: 'AMTKRZ' - ModelColumnKindEnum.WeakBaseColumn
      _AMTKRZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTKRZ_VALUEINFOCONDPARAM", innerAmtkrz.VALUEINFOCONDPARAMColumn)
      Columns.Add(_AMTKRZ_VALUEINFOCONDPARAMColumn)
      '' Geerbt: GenTable: 'AMTKRZ' - ModelColumnKindEnum.WeakBaseColumn
      _AMTKRZ_VALUEDBColumn = New ModelColumn(Of String, String)("AMTKRZ_VALUEDB", innerAmtkrz.VALUEDBColumn)
      Columns.Add(_AMTKRZ_VALUEDBColumn)
      '' Geerbt: GenTable: 'AMTKRZ' - ModelColumnKindEnum.WeakBaseColumn
      _AMTKRZ_VALUE1Column = New ModelColumn(Of String, String)("AMTKRZ_VALUE1", innerAmtkrz.VALUE1Column)
      Columns.Add(_AMTKRZ_VALUE1Column)
    End Sub

    ''' <summary>
    ''' These accessors are what ADRSST02RowView reads after casting its container; called before
    ''' CreateColumns they return Nothing.
    ''' </summary>
    Public ReadOnly Property ADRSST02_ANMVERNRColumn() As ModelColumn(Of String, String)
      Get
        Return _ADRSST02_ANMVERNRColumn
      End Get
    End Property
    Public ReadOnly Property ADRSST02_AMTKRZCOMMENTColumn() As ModelColumn(Of String, String)
      Get
        Return _ADRSST02_AMTKRZCOMMENTColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZ_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _AMTKRZ_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZ_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _AMTKRZ_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZ_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _AMTKRZ_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZ_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _AMTKRZ_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZ_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _AMTKRZ_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property AMTKRZ_VALUE1Column() As ModelColumn(Of String, String)
      Get
        Return _AMTKRZ_VALUE1Column
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in an ADRSST02RowView bound to this view; a row of any type other than
    ''' ADRSST02Row makes the DirectCast throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New ADRSST02RowView(Me, DirectCast(innerRow, ADRSST02Table.ADRSST02Row))
    End Function

    ''' <summary>
    ''' Reports the wrapper type that NewRow produces, so it has to change together with NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(ADRSST02RowView)
      End Get
    End Property

#Region "Table Class ADRSST02Table"

    ''' <summary>
    ''' Table for the main rows; its PKEY is the value that child AMTKRZ rows store in REFPKEY.
    ''' </summary>
    Public Class ADRSST02Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Column fields are set once in a constructor and only become part of the table when
      ''' AddColumns puts them into Columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly ANMVERNRColumn As ModelColumn(Of String)
      Public ReadOnly AMTKRZCOMMENTColumn As ModelColumn(Of String)

#Region "Construction"

      ''' <summary>
      ''' Parameterless constructor used by Clone; unlike the parent-table constructor it creates
      ''' neither the AMTKRZ child table nor the ADRSST02_AMTKRZ relation.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRSST02")
        ' Spalten erzeugen. 
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        ANMVERNRColumn = New ModelColumn(Of String)("ANMVERNR")
        AMTKRZCOMMENTColumn = New ModelColumn(Of String)("AMTKRZCOMMENT")

        ' The column fields go into the collection before InitClass, so initialisation already
        ' sees all eight columns.
        AddColumns()
        '-----------------------------
        InitClass() ' CreateColumns() aufrufen+ OnInitialize
        '-----------------------------
      End Sub


      ''' <summary>
      ''' Konstruktor für abhängige Tabellen (NavigationTable)
      ''' </summary>
      ''' <param name="parentTable">Bezugstabelle (Mastertabelle)</param>
      ''' <remarks>Pro Mastertabelle darf nur 1 Konstruktor für abhängige Tabellen
      ''' existieren</remarks>
      Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
        ' Dependent-table constructor. After adding the columns it creates the AMTKRZ child table
        ' and only then the ADRSST02_AMTKRZ relation from this table's PKEY to the child's
        ' REFPKEY, so the child table named in that column lookup already exists; AMTKRZ_Row
        ' follows the same PKEY-to-REFPKEY link.
        MyBase.New("ADRSST02", parentTable)
        ' Spalten erzeugen. 
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        ANMVERNRColumn = New ModelColumn(Of String)("ANMVERNR")
        AMTKRZCOMMENTColumn = New ModelColumn(Of String)("AMTKRZCOMMENT")

        AddColumns()

        ' Untertabellen erzeugen. Erzeugt automatisch die Beziehungen.
        CreateChildTables()

        ' Beziehung zur Bezugstabelle erzeugen
        CreateRelation("ADRSST02_AMTKRZ", Me.Columns.Column("PKEY"), Me.Column("AMTKRZ", "REFPKEY"), True)

        '-----------------------------
        InitClass() ' CreateColumns() aufrufen + OnInitialize
        '-----------------------------
      End Sub


      ''' <summary>
      ''' The copy is built from the parameterless constructor, so it does not get the child table
      ''' and relation that the parent-table constructor creates.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New ADRSST02Table)
      End Function

#End Region


      ''' <summary>
      ''' Overloads the base AddColumns and adds the eight column fields in a fixed order; a new
      ''' column field has to be added here as well or it stays outside Columns.
      ''' </summary>
      Protected Overloads Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(USERDATZUIDBERColumn)
        Me.Columns.Add(USERDATAENIDBERColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(REFPKEYMAINColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(ANMVERNRColumn)
        Me.Columns.Add(AMTKRZCOMMENTColumn)
      End Sub

      ''' <summary>
      ''' The new child table is held only in a local variable; this table reaches it solely by
      ''' being handed to the child's constructor as its parent.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' Die Mastertabelle kann im Konstruktor für jede abhängige Tabelle durchgereicht werden. 
        ' Untertabelle: AMTKRZTable erzeugen. 

        Dim childTable As New AMTKRZTable(Me)
      End Sub

      ''' <summary>
      ''' View erzeugen. Überschreibt CreateView() aus der Basisklasse und sorgt dafür,
      ''' dass der richtige Datentyp instanziiert wird. 
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Dispatches on the runtime type of parentRow to the matching view constructor: Nothing
        ' gives a root view, the four known row types give a dependent view, and any other type
        ' falls back to the base implementation.
        If parentRow Is Nothing Then
          Return New ADRSST02View(Me)
        ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
          Return New ADRSST02View(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New ADRSST02View(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is ADRSST02RowView Then
          Return New ADRSST02View(DirectCast(parentRow, ADRSST02RowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSST02Table.ADRSST02Row Then
          Return New ADRSST02View(DirectCast(parentRow, ADRSST02Table.ADRSST02Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Gives every new row its RowIdentifier as primary key, so PKEY is already filled when
      ''' NewRow returns.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Primärschlüssel setzen
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


      ''' <summary>
      ''' Builds the typed row and runs InitRow on it; for the child table, AMTKRZ_Row still calls
      ''' AddRow itself after NewRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ADRSST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(ADRSST02Row)
        End Get
      End Property

      ''' <summary>
      ''' Returns the Referenz kind; the child AMTKRZTable returns Filterbestimmung instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Referenz
        End Get
      End Property


#Region "Datenzeile ADRSST02Row"

      ''' <summary>
      ''' Typed row; every property casts _container to ADRSST02Table to find its column, so a row
      ''' only works while its container is such a table.
      ''' </summary>
      Public Class ADRSST02Row
        Inherits ObroFen.Data.ModelRow

#Region "Construction"
        ''' <summary> Konstruktor
        ''' Wird aufgerufen von NewRow
        ''' </summary>
        Public Sub New(ByVal table As ADRSST02Table)
          MyBase.New(table)


        End Sub
#End Region

        ' Properties für jede Spalte
        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSST02Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRSST02Table).PKEYColumn, value)
          End Set
        End Property
        Public Property USERDATZUIDBER() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSST02Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRSST02Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Property USERDATAENIDBER() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSST02Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRSST02Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSST02Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRSST02Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSST02Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRSST02Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(_container, ADRSST02Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, ADRSST02Table).IDXColumn, value)
          End Set
        End Property
        Public Property ANMVERNR() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSST02Table).ANMVERNRColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRSST02Table).ANMVERNRColumn, value)
          End Set
        End Property
        Public Property AMTKRZCOMMENT() As String
          Get
            Return Me.Get(DirectCast(_container, ADRSST02Table).AMTKRZCOMMENTColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, ADRSST02Table).AMTKRZCOMMENTColumn, value)
          End Set
        End Property
#Region "Navigation Column AMTKRZ"

        ''' <summary>
        ''' Finds this row's AMTKRZ child through the index on the child's REFPKEY column, asking
        ''' for rows whose REFPKEY equals this row's PKEY.
        ''' </summary>
        Public ReadOnly Property AMTKRZ_Row() As AMTKRZTable.AMTKRZRow
          Get
            ' Typisierte Tabelle
            Dim innerTable As AMTKRZTable = DirectCast(MyBase.GetSafeChildTableProperties("AMTKRZ"), AMTKRZTable)

            Dim result As ModelRowCollection = _
              innerTable.IndexContainer.GetIndex(innerTable.REFPKEYColumn) _
              .Rows(PKEY) 'Suche nach PrimaryKey value 

            ' With several matches only the first is used; for PKEY "A1" and one child whose
            ' REFPKEY is "A1", that child is returned unchanged.
            If result.Count <> 0 Then
              Return DirectCast(result(0), AMTKRZTable.AMTKRZRow)
            Else
              ' No child yet, so this getter changes data: it creates a row, gives it a fresh key,
              ' links it with REFPKEY = PKEY and adds it to the table, which means reading AMTKRZ,
              ' AMTKRZ_DESC or AMTKRZ_Row always leaves a child row behind.
              Dim r As AMTKRZTable.AMTKRZRow = DirectCast(innerTable.NewRow, AMTKRZTable.AMTKRZRow)
              ' Guid format "N" gives 32 hex digits without hyphens; this replaces the
              ' RowIdentifier key that InitRow set inside NewRow.
              r.PKEY = Guid.NewGuid.ToString("N")
              r.REFPKEY = PKEY
              innerTable.AddRow(r)
              Return r
            End If

          End Get
        End Property

        ''' <summary>
        ''' The code lives in the child's VALUEDB; both getter and setter go through AMTKRZ_Row and
        ''' so can create the child row.
        ''' </summary>
        Public Property AMTKRZ() As String
          Get
            Return AMTKRZ_Row.VALUEDB
          End Get

          Set(ByVal value As String)
            ' AMTKRZ_Row is evaluated once for the With block, so all three writes go to the same
            ' child row.
            With AMTKRZ_Row
              ' Writes only when Compare.String reports a difference; VALUEDB "X" set to "Y" gives
              ' VALUEDB "Y", VALUE "Y" and VALUE1 Nothing, while setting "Y" again leaves VALUE1
              ' as it was.
              If Compare.String(.VALUEDB, value) = False Then
                .VALUEDB = value

                'Ggf. noch Abhängigkeiten auflösen
                .VALUE = value
                .VALUE1 = Nothing
              End If
            End With
          End Set

        End Property

        ''' <summary>
        ''' Returns the child's VALUE, which the AMTKRZ setter makes equal to the code text; it goes
        ''' through AMTKRZ_Row and can therefore add a child row too.
        ''' </summary>
        Public ReadOnly Property AMTKRZ_DESC() As String
          Get
            Return AMTKRZ_Row.VALUE
          End Get
        End Property

#End Region

      End Class
#End Region

    End Class

#End Region

#Region "Table Class AMTKRZTable"

    ''' <summary>
    ''' Child table whose rows point to an ADRSST02 row through REFPKEY; ADRSST02Row only ever uses
    ''' the first matching row.
    ''' </summary>
    Public Class AMTKRZTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ModelColumn(Of String)

#Region "Construction"

      ''' <summary>
      ''' Used by Clone; the parent-table constructor below differs only in passing parentTable to
      ''' the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AMTKRZ")
        ' Spalten erzeugen. 
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ModelColumn(Of String)("VALUE1")

        AddColumns()
        '-----------------------------
        InitClass() ' CreateColumns() aufrufen+ OnInitialize
        '-----------------------------
      End Sub


      ''' <summary>
      ''' Konstruktor für abhängige Tabellen (NavigationTable)
      ''' </summary>
      ''' <param name="parentTable">Bezugstabelle (Mastertabelle)</param>
      ''' <remarks>Pro Mastertabelle darf nur 1 Konstruktor für abhängige Tabellen
      ''' existieren</remarks>
      Public Sub New(ByVal parentTable As ADRSST02View.ADRSST02Table)
        ' Called from ADRSST02Table.CreateChildTables with the main table as parent. It creates no
        ' relation and no child tables of its own; the ADRSST02_AMTKRZ relation is made by the
        ' parent afterwards.
        MyBase.New("AMTKRZ", parentTable)
        ' Spalten erzeugen. 
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ModelColumn(Of String)("VALUE1")

        AddColumns()

        '-----------------------------
        InitClass() ' CreateColumns() aufrufen + OnInitialize
        '-----------------------------
      End Sub


      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New AMTKRZTable)
      End Function

#End Region


      ''' <summary>
      ''' Adds all nine column fields in declaration order; a new field has to be added here too.
      ''' </summary>
      Protected Overloads Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
        Me.Columns.Add(VALUE1Column)
      End Sub

      ''' <summary>
      ''' Same key rule as ADRSST02Table.InitRow: the row's RowIdentifier becomes its PKEY, which
      ''' AMTKRZ_Row then overwrites with a GUID for rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Primärschlüssel setzen
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AMTKRZRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AMTKRZRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Filterbestimmung
        End Get
      End Property


#Region "Datenzeile AMTKRZRow"

      ''' <summary>
      ''' Typed child row; like ADRSST02Row, every property casts _container to AMTKRZTable to find
      ''' its column.
      ''' </summary>
      Public Class AMTKRZRow
        Inherits ObroFen.Data.ModelRow

#Region "Construction"
        ''' <summary> Konstruktor
        ''' Wird aufgerufen von NewRow
        ''' </summary>
        Public Sub New(ByVal table As AMTKRZTable)
          MyBase.New(table)


        End Sub
#End Region

        ' Properties für jede Spalte
        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(_container, AMTKRZTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, AMTKRZTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, AMTKRZTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, AMTKRZTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(_container, AMTKRZTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, AMTKRZTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, AMTKRZTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, AMTKRZTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, AMTKRZTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, AMTKRZTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, AMTKRZTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, AMTKRZTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, AMTKRZTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, AMTKRZTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB holds the code that ADRSST02Row.AMTKRZ compares and writes.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(_container, AMTKRZTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, AMTKRZTable).VALUEDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Cleared to Nothing by ADRSST02Row.AMTKRZ whenever the code changes.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get(DirectCast(_container, AMTKRZTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, AMTKRZTable).VALUE1Column, value)
          End Set
        End Property

      End Class
#End Region

    End Class

#End Region

    Partial Public Class ADRSST02RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Row wrapper of the view; each property reads or writes through a column held by
      ''' ADRSST02View, so _container must be an ADRSST02View whose CreateColumns has run.
      ''' </summary>
      <DisplayName("ANMVERNR")>
      Public Property ADRSST02_ANMVERNR() As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSST02View).ADRSST02_ANMVERNRColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, ADRSST02View).ADRSST02_ANMVERNRColumn, value)
        End Set
      End Property

      <DisplayName("AMTKRZCOMMENT")>
      Public Property ADRSST02_AMTKRZCOMMENT() As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSST02View).ADRSST02_AMTKRZCOMMENTColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, ADRSST02View).ADRSST02_AMTKRZCOMMENTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label differs from the property name: this is the child's VALUE, shown as AMTKRZ_DESC.
      ''' </summary>
      <DisplayName("AMTKRZ_DESC")>
      Public Property AMTKRZ_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("AMTKRZ_VALUEFIC")>
      Public Property AMTKRZ_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("AMTKRZ_VALUEQMODE")>
      Public Property AMTKRZ_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("AMTKRZ_VALUEINFOCONDPARAM")>
      Public Property AMTKRZ_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as AMTKRZ because VALUEDB holds the code that ADRSST02Row.AMTKRZ reads and writes.
      ''' </summary>
      <DisplayName("AMTKRZ")>
      Public Property AMTKRZ_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayName("AMTKRZ_VALUE1")>
      Public Property AMTKRZ_VALUE1() As String
        Get
          Return [Get](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, ADRSST02View).AMTKRZ_VALUE1Column, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
