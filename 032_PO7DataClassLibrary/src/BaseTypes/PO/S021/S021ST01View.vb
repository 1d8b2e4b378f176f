' Defines a view over S021ST01 entries that belong to an S021 parent, flattened together with
' their LNDCODE child rows. S021ST01Table holds the base columns. When it is built with a parent
' table, it creates LNDCODETable as its child and links its PKEY to the child's REFPKEY.
' S021ST01View.CreateColumns picks three base columns and five child columns and exposes them as
' view columns, and S021ST01RowView reads and writes them through the view's column properties. On
' the typed row, LNDCODE_Row finds the first matching child row or creates one. CreateView chooses
' the view constructor from the runtime type of the parent row.
Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.S021
  ''' <summary>
  ''' Repräsentiert die View für die S021ST01-Tabelle.
  ''' Implementiert die Interfaces: None
  ''' </summary>
  ''' <remarks>
  ''' Wenn die Basistabelle ändert, dieses File löschen und einfach neu von der Basistabelle ableiten, dann sind alle
  ''' Anpassungen auch hier drin.
  ''' </remarks>
  Public Class S021ST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Standard Constructors"
    ''' <summary>
    ''' Builds a view over the whole table, with no parent row. Every constructor passes the same
    ''' view name "S021_S021ST01" to ModelView, so a new overload must use it too.
    ''' </summary>
    Sub New(mt As S021ST01Table)
      MyBase.New("S021_S021ST01", mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads differ only in the static type of parentRow. They exist so that
    ''' CreateView can hand over each recognised row type after a DirectCast, and the row and
    ''' relation reach ModelView unchanged.
    ''' </summary>
    Sub New(parentRow As S021View.S021RowView, relation As ModelRelation)
      MyBase.New("S021_S021ST01", parentRow, relation)
    End Sub

    Sub New(parentRow As S021View.S021Table.S021Row, relation As ModelRelation)
      MyBase.New("S021_S021ST01", parentRow, relation)
    End Sub

    Sub New(parentRow As S021ST01RowView, relation As ModelRelation)
      MyBase.New("S021_S021ST01", parentRow, relation)
    End Sub

    Sub New(parentRow As S021ST01Table.S021ST01Row, relation As ModelRelation)
      MyBase.New("S021_S021ST01", parentRow, relation)
    End Sub
#End Region 'Standard Constructors

    ''' <summary>
    ''' Looks up the base and child tables by name in _tables. The keys "S021ST01" and "LNDCODE"
    ''' must match the names the two tables pass to their base constructors. Only BEITRITTDAT,
    ''' AUSTRITTDAT and BEMERK are taken from the base table, so PKEY, the REF keys, IDX and the
    ''' user columns are not view columns. Each column goes into a field before Columns.Add, so the
    ''' RowView accessors can reach it through the typed properties.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' DirectCast throws InvalidCastException if the entry under that name is not of the expected
      ' table type.
      Dim mtS021ST01 = DirectCast(_tables.Value("S021ST01"), S021ST01Table)
      Dim mtLNDCODE = DirectCast(_tables.Value("LNDCODE"), LNDCODETable)

      ' Each view column name is the source table name plus the column name, for example
      ' "S021ST01_BEITRITTDAT". This keeps names from the two joined tables apart.
      _S021ST01_BEITRITTDATColumn = New ModelColumn(Of DateTime, DateTime)("S021ST01_BEITRITTDAT", mtS021ST01.BEITRITTDATColumn, Nothing, Nothing)
      Columns.Add(_S021ST01_BEITRITTDATColumn)
      _S021ST01_AUSTRITTDATColumn = New ModelColumn(Of DateTime, DateTime)("S021ST01_AUSTRITTDAT", mtS021ST01.AUSTRITTDATColumn, Nothing, Nothing)
      Columns.Add(_S021ST01_AUSTRITTDATColumn)
      _S021ST01_BEMERKColumn = New ModelColumn(Of String, String)("S021ST01_BEMERK", mtS021ST01.BEMERKColumn, Nothing, Nothing)
      Columns.Add(_S021ST01_BEMERKColumn)
      ' The five LNDCODE columns follow. The row view shows VALUE under the display name
      ' LNDCODE_DESC and VALUEDB under LNDCODE, the same pairing as the typed row's LNDCODE_DESC
      ' and LNDCODE properties.
      _LNDCODE_VALUEColumn = New ModelColumn(Of String, String)("LNDCODE_VALUE", mtLNDCODE.VALUEColumn, Nothing, Nothing)
      Columns.Add(_LNDCODE_VALUEColumn)
      _LNDCODE_VALUEFICColumn = New ModelColumn(Of String, String)("LNDCODE_VALUEFIC", mtLNDCODE.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_LNDCODE_VALUEFICColumn)
      _LNDCODE_VALUEQMODEColumn = New ModelColumn(Of String, String)("LNDCODE_VALUEQMODE", mtLNDCODE.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_LNDCODE_VALUEQMODEColumn)
      _LNDCODE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LNDCODE_VALUEINFOCONDPARAM", mtLNDCODE.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_LNDCODE_VALUEINFOCONDPARAMColumn)
      _LNDCODE_VALUEDBColumn = New ModelColumn(Of String, String)("LNDCODE_VALUEDB", mtLNDCODE.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_LNDCODE_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Each backing field is assigned only in CreateColumns and holds Nothing until CreateColumns
    ''' has run. The matching RowView accessor passes whatever this property returns straight to Get
    ''' or Set.
    ''' </summary>
    Protected _S021ST01_BEITRITTDATColumn As ModelColumn(Of DateTime, DateTime)
    Overloads ReadOnly Property S021ST01_BEITRITTDATColumn As ModelColumn(Of DateTime, DateTime)
      Get
        Return _S021ST01_BEITRITTDATColumn
      End Get
    End Property

    Protected _S021ST01_AUSTRITTDATColumn As ModelColumn(Of DateTime, DateTime)
    Overloads ReadOnly Property S021ST01_AUSTRITTDATColumn As ModelColumn(Of DateTime, DateTime)
      Get
        Return _S021ST01_AUSTRITTDATColumn
      End Get
    End Property

    Protected _S021ST01_BEMERKColumn As ModelColumn(Of String, String)
    Overloads ReadOnly Property S021ST01_BEMERKColumn As ModelColumn(Of String, String)
      Get
        Return _S021ST01_BEMERKColumn
      End Get
    End Property

    Protected _LNDCODE_VALUEColumn As ModelColumn(Of String, String)
    Overloads ReadOnly Property LNDCODE_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _LNDCODE_VALUEColumn
      End Get
    End Property

    Protected _LNDCODE_VALUEFICColumn As ModelColumn(Of String, String)
    Overloads ReadOnly Property LNDCODE_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _LNDCODE_VALUEFICColumn
      End Get
    End Property

    Protected _LNDCODE_VALUEQMODEColumn As ModelColumn(Of String, String)
    Overloads ReadOnly Property LNDCODE_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _LNDCODE_VALUEQMODEColumn
      End Get
    End Property

    Protected _LNDCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Overloads ReadOnly Property LNDCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _LNDCODE_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Protected _LNDCODE_VALUEDBColumn As ModelColumn(Of String, String)
    Overloads ReadOnly Property LNDCODE_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _LNDCODE_VALUEDBColumn
      End Get
    End Property

#Region "Custom View members"

#End Region ' Custom View members

    ''' <summary>
    ''' Wraps a base-table row in the view's row type. The DirectCast requires the inner row to be
    ''' an S021ST01Row, so rows from any other table throw here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New S021ST01RowView(Me, DirectCast(innerRow, S021ST01Table.S021ST01Row))
    End Function

    ''' <summary>
    ''' Reports the row view class, not the table's row class S021ST01Row, as the type of this
    ''' view's rows.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(S021ST01RowView)
      End Get
    End Property

    ''' <summary>
    ''' Base table of the view. It owns the LNDCODE child table and the relation to it when it is
    ''' built with a parent table.
    ''' </summary>
    Public Class S021ST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "standard constructors"
      '''<summary>
      ''' Konstruktor nur BaseTable (S021ST01)
      '''</summary>
      Protected Sub New()
        ' Clone is this constructor's caller in this class. It registers the columns but creates
        ' no child table or relation itself.
        MyBase.New("S021ST01")
        AddColumns()
        InitClass()
      End Sub

      '''<summary>
      ''' Konstruktor nur BaseTable (S021ST01) in Abhängigkeit Main-Table
      '''</summary>
      Public Sub New(ByVal parentTable As S021View.S021Table)
        ' The order matters: the columns come first, then CreateChildTables, then CreateRelation.
        ' The relation's target column is looked up through the child table named "LNDCODE", so
        ' that table has to exist before this line.
        MyBase.New("S021ST01", parentTable)
        AddColumns()
        CreateChildTables()

        ' Pairs this table's PKEY with the child's REFPKEY. This is the same key pairing
        ' LNDCODE_Row uses when it searches the REFPKEY index for the row's PKEY.
        CreateRelation("S021ST01_LNDCODE", Columns.Column("PKEY"), Column("LNDCODE", "REFPKEY"), True)

        InitClass()
      End Sub


#End Region

      ''' <summary>
      ''' Starts the copy from a fresh instance made by the parameterless constructor, which sets up
      ''' no parent, child table or relation of its own. Anything more has to come from InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New S021ST01Table())
      End Function

#Region "Base Table Structure"

      ''' <summary>
      ''' Only PKEY carries IsPKey. InitRow fills the primary key with the row's RowIdentifier, and
      ''' LNDCODE_Row uses PKEY to find child rows.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
      Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly BEITRITTDATColumn As New ModelColumn(Of DateTime)("BEITRITTDAT")
      Public ReadOnly AUSTRITTDATColumn As New ModelColumn(Of DateTime)("AUSTRITTDAT")
      Public ReadOnly BEMERKColumn As New ModelColumn(Of String)("BEMERK")

      ''' <summary>
      ''' Each column must be added here to be part of Columns. The typed row properties still
      ''' address the column fields directly.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(BEITRITTDATColumn)
        Columns.Add(AUSTRITTDATColumn)
        Columns.Add(BEMERKColumn)
      End Sub

#End Region

      ''' <summary>
      ''' Builds the LNDCODE child with this table as its parent. The relation and LNDCODE_Row later
      ''' reach it by the name "LNDCODE". The method is Overridable, so a derived table can build a
      ''' different set of children.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim childTable As New LNDCODETable(Me)
      End Sub

      ''' <summary>
      ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a view over
      ''' the whole table. An S021RowView, for example, matches the second branch and gets the
      ''' S021RowView overload. Any other row type falls through to ModelView's own CreateView.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New S021ST01View(Me)
        ElseIf TypeOf parentRow Is S021View.S021RowView Then
          Return New S021ST01View(DirectCast(parentRow, S021View.S021RowView), parentRelation)
        ElseIf TypeOf parentRow Is S021View.S021Table.S021Row Then
          Return New S021ST01View(DirectCast(parentRow, S021View.S021Table.S021Row), parentRelation)
        ElseIf TypeOf parentRow Is S021ST01RowView Then
          Return New S021ST01View(DirectCast(parentRow, S021ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is S021ST01Table.S021ST01Row Then
          Return New S021ST01View(DirectCast(parentRow, S021ST01Table.S021ST01Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function


#Region "InitRow"
      ''' <summary>
      ''' Sets the primary key to the row's RowIdentifier, so every row from NewRow has a key before
      ''' any caller touches it.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


#End Region

#Region "NewRow-Functions"

      ''' <summary>
      ''' Routes every new row through InitRow. Code that builds an S021ST01Row directly bypasses
      ''' that key assignment.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New S021ST01Row(Me))
      End Function

#End Region

#Region "RowType"

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(S021ST01Row)
        End Get
      End Property

#End Region

#Region "TableKind"
      ''' <summary>
      ''' Marks this table as the main table. The LNDCODE table reports CHILDTABLE.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.MAINTABLE
        End Get
      End Property
#End Region

#Region "Row Class"

      ''' <summary>
      ''' Typed row. Each property casts _container to S021ST01Table on every access, so the row
      ''' must belong to that table type or the cast throws.
      ''' </summary>
      Public Class S021ST01Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As S021ST01Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, S021ST01Table).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, S021ST01Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return [Get](Of String)(DirectCast(_container, S021ST01Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, S021ST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return [Get](Of String)(DirectCast(_container, S021ST01Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, S021ST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, S021ST01Table).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, S021ST01Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return [Get](Of String)(DirectCast(_container, S021ST01Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, S021ST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, S021ST01Table).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, S021ST01Table).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' DateTime is a value type, so this property cannot return Nothing. What Get gives back
        ''' for an unset date is decided by ModelRow.
        ''' </summary>
        Public Property BEITRITTDAT As DateTime
          Get
            Return [Get](Of DateTime)(DirectCast(_container, S021ST01Table).BEITRITTDATColumn)
          End Get
          Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(_container, S021ST01Table).BEITRITTDATColumn, value)
          End Set
        End Property

        Public Property AUSTRITTDAT As DateTime
          Get
            Return [Get](Of DateTime)(DirectCast(_container, S021ST01Table).AUSTRITTDATColumn)
          End Get
          Set(value As DateTime)
            [Set](Of DateTime)(DirectCast(_container, S021ST01Table).AUSTRITTDATColumn, value)
          End Set
        End Property

        Public Property BEMERK As String
          Get
            Return [Get](Of String)(DirectCast(_container, S021ST01Table).BEMERKColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, S021ST01Table).BEMERKColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Find-or-create lookup of the child row. It searches the child's REFPKEY index for this
        ''' row's PKEY. If one or more rows match, it returns the first one. If none match, it adds
        ''' a new child row, so even reading LNDCODE or LNDCODE_DESC can change the child table. For
        ''' example, a row with PKEY "A" and no child gets a new child with REFPKEY "A" on its first
        ''' read.
        ''' </summary>
        Public ReadOnly Property LNDCODE_Row As LNDCODETable.LNDCODERow
          Get
            ' Gets the child table by the same name CreateChildTables gave it. The cast fails if
            ' the entry under that name is not an LNDCODETable.
            Dim mt = DirectCast(GetSafeChildTableProperties("LNDCODE"), LNDCODETable)
            Dim rows = mt.IndexContainer.GetIndex(mt.REFPKEYColumn).Rows(PKEY)
            ' When several child rows share the same REFPKEY, only the first one the index returns
            ' is used.
            If rows.Count <> 0 Then
              Return DirectCast(rows(0), LNDCODETable.LNDCODERow)
            Else
              Dim row As LNDCODETable.LNDCODERow = DirectCast(mt.NewRow(), LNDCODETable.LNDCODERow)
              ' Replaces the RowIdentifier key that InitRow set with a new GUID in "N" format,
              ' which is 32 hex digits without hyphens.
              row.PKEY = System.Guid.NewGuid.ToString("N")
              ' Linking REFPKEY to this row's PKEY is what lets the index lookup above find this
              ' child row on a later read.
              row.REFPKEY = PKEY
              mt.AddRow(row)
              Return row
            End If
          End Get
        End Property

        ''' <summary>
        ''' Gives the child's VALUEDB as this row's code.
        ''' </summary>
        Public Property LNDCODE As String
          Get
            Return LNDCODE_Row.VALUEDB
          End Get

          Set(value As String)
            ' Each LNDCODE_Row access repeats the lookup; the With block holds one child row for
            ' the compare and both writes.
            With LNDCODE_Row
              ' Writes only when Compare.String reports a difference. Assigning the same code
              ' again therefore leaves VALUE unchanged. A new code sets both VALUEDB and VALUE to
              ' the same text, so LNDCODE_DESC then returns the raw code until VALUE is set some
              ' other way.
              If Not Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE from the same child row that LNDCODE uses, so it has the same side effect of
        ''' creating a child row.
        ''' </summary>
        Public ReadOnly Property LNDCODE_DESC As String
          Get
            Return LNDCODE_Row.VALUE
          End Get
        End Property

      End Class
#End Region
    End Class


    ''' <summary>
    ''' Child table holding one LNDCODE record per S021ST01 row, found through REFPKEY. It builds no
    ''' child tables of its own.
    ''' </summary>
    Public Class LNDCODETable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "standard constructors"
      '''<summary>
      ''' Konstruktor nur BaseTable (LNDCODE)
      '''</summary>
      Protected Sub New()
        MyBase.New("LNDCODE")
        AddColumns()
        InitClass()
      End Sub

      '''<summary>
      ''' Konstruktor nur BaseTable (LNDCODE) in Abhängigkeit Main-Table
      '''</summary>
      Public Sub New(ByVal parentTable As S021ST01Table)
        ' Does not create a relation here. The link to the parent's PKEY is made by
        ' S021ST01Table's constructor.
        MyBase.New("LNDCODE", parentTable)
        AddColumns()
        InitClass()
      End Sub


#End Region

      ''' <summary>
      ''' Like the parent table's Clone, it starts from the parameterless constructor and leaves the
      ''' rest to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New LNDCODETable())
      End Function

#Region "Base Table Structure"

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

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

#Region "InitRow"
      ''' <summary>
      ''' Same rule as the parent table: the primary key starts as the RowIdentifier. LNDCODE_Row
      ''' then replaces it with a GUID for the rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


#End Region

#Region "NewRow-Functions"

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New LNDCODERow(Me))
      End Function

#End Region

#Region "RowType"

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(LNDCODERow)
        End Get
      End Property

#End Region

#Region "TableKind"
      ''' <summary>
      ''' Marks this table as a child table of S021ST01.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.CHILDTABLE
        End Get
      End Property
#End Region

#Region "Row Class"

      ''' <summary>
      ''' Typed row of the child table. Its properties cast _container to LNDCODETable on every
      ''' access.
      ''' </summary>
      Public Class LNDCODERow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As LNDCODETable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, LNDCODETable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, LNDCODETable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, LNDCODETable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, LNDCODETable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, LNDCODETable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, LNDCODETable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(DirectCast(_container, LNDCODETable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, LNDCODETable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(DirectCast(_container, LNDCODETable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, LNDCODETable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(DirectCast(_container, LNDCODETable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, LNDCODETable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(DirectCast(_container, LNDCODETable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, LNDCODETable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB holds the code that S021ST01Row.LNDCODE reads and compares, while VALUE holds
        ''' what LNDCODE_DESC shows.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(DirectCast(_container, LNDCODETable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, LNDCODETable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
#End Region

    End Class

#Region "RowView Class"
    ''' <summary>
    ''' Flat row of the view. Its properties go through the view's columns, so the container must be
    ''' an S021ST01View. The DisplayName attributes drop the table prefix, except for the two
    ''' LNDCODE columns, which are renamed.
    ''' </summary>
    Public Class S021ST01RowView
      Inherits ModelRowView


      ''' <summary>
      ''' Shown as "BEITRITTDAT". The property reads and writes through the column that
      ''' CreateColumns built on the base table's BEITRITTDAT column.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEITRITTDAT")>
      Public Property S021ST01_BEITRITTDAT As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, S021ST01View).S021ST01_BEITRITTDATColumn)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, S021ST01View).S021ST01_BEITRITTDATColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUSTRITTDAT")>
      Public Property S021ST01_AUSTRITTDAT As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, S021ST01View).S021ST01_AUSTRITTDATColumn)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, S021ST01View).S021ST01_AUSTRITTDATColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BEMERK")>
      Public Property S021ST01_BEMERK As String
        Get
          Return [Get](Of String)(DirectCast(_container, S021ST01View).S021ST01_BEMERKColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, S021ST01View).S021ST01_BEMERKColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE is shown under the name LNDCODE_DESC, the same name the typed row uses for VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("LNDCODE_DESC")>
      Public Property LNDCODE_VALUE As String
        Get
          Return [Get](Of String)(DirectCast(_container, S021ST01View).LNDCODE_VALUEColumn)
        End Get
        Set(value As String)
          ' Passes only the VALUE column to Set. The typed row, by contrast, writes VALUE only
          ' together with VALUEDB.
          [Set](Of String)(DirectCast(_container, S021ST01View).LNDCODE_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LNDCODE_VALUEFIC")>
      Public Property LNDCODE_VALUEFIC As String
        Get
          Return [Get](Of String)(DirectCast(_container, S021ST01View).LNDCODE_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, S021ST01View).LNDCODE_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LNDCODE_VALUEQMODE")>
      Public Property LNDCODE_VALUEQMODE As String
        Get
          Return [Get](Of String)(DirectCast(_container, S021ST01View).LNDCODE_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, S021ST01View).LNDCODE_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LNDCODE_VALUEINFOCONDPARAM")>
      Public Property LNDCODE_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(DirectCast(_container, S021ST01View).LNDCODE_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, S021ST01View).LNDCODE_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is shown under the name LNDCODE, the same name the typed row uses for its code
      ''' property.
      ''' </summary>
      <System.ComponentModel.DisplayName("LNDCODE")>
      Public Property LNDCODE_VALUEDB As String
        Get
          Return [Get](Of String)(DirectCast(_container, S021ST01View).LNDCODE_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Passes only the VALUEDB column to Set. It does not also assign VALUE the way
          ' S021ST01Row.LNDCODE does, so the two can drift apart when edited through the view.
          [Set](Of String)(DirectCast(_container, S021ST01View).LNDCODE_VALUEDBColumn, value)
        End Set
      End Property

    End Class
#End Region
  End Class
End Namespace
