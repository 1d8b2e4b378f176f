' Builds a view whose rows combine one BV_KALANDBER row with one row from each of its two child
' tables, KALANDBER and KAADRSBER, and exposes ten string columns taken from those children.
' BV_KALANDBERTable holds only IDX, PKEY and REFPKEY. When it is built under a P5ADRSTable, it
' creates both child tables and relates its PKEY to each child's REFPKEY. On BV_KALANDBERRow, the
' KALANDBER_Row and KAADRSBER_Row properties find the child whose REFPKEY equals the parent PKEY
' through an index, creating and adding one on first access; KALAND and KAADRS read and write that
' child's VALUEDB. CreateView picks a view constructor from the parent row's type, and the view's
' NewRow wraps each table row in a BV_KALANDBERRowView whose properties go through the view's
' columns.
Imports System.ComponentModel
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.PW.ADRS
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Common

Namespace BaseTypes.PW.ADRS
''' <summary>
''' Every constructor passes the same view name to the base class. The ten column fields below are
''' assigned only in CreateColumns, so each stays Nothing until that method has run, and so does the
''' property that returns it.
''' </summary>
Public Class BV_KALANDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View column over the VALUE column of the KALANDBER child table. Its row-view property is
    ''' displayed as KALANDBER_DESC, and KALAND_DESC on the table row reads the same VALUE column.
    ''' </summary>
    Protected _KALANDBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' This field and the next two map VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM of KALANDBER one
    ''' to one. No other code in this class reads or writes those three columns.
    ''' </summary>
    Protected _KALANDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _KALANDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _KALANDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' View column over KALANDBER's VALUEDB, the value that BV_KALANDBERRow.KALAND reads and
    ''' compares before it writes. Its row-view property is displayed as KALANDBER.
    ''' </summary>
    Protected _KALANDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The five KAADRSBER fields mirror the five KALANDBER ones column for column. Each is built in
    ''' CreateColumns from the KAADRSBERTable column with the same suffix.
    ''' </summary>
    Protected _KAADRSBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _KAADRSBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _KAADRSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _KAADRSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' View column over KAADRSBER's VALUEDB, the same column that BV_KALANDBERRow.KAADRS reads and
    ''' writes.
    ''' </summary>
    Protected _KAADRSBER_VALUEDBColumn As ModelColumn(Of String, String)

#Region "Constructors"
    ''' <summary>
    ''' Construct an independent siimple ModelView
    ''' </summary>
    ''' <param name="mt">The ModelTable for this BV_KALANDBER</param>
    Public Sub New(ByVal mt As BV_KALANDBERView.BV_KALANDBERTable)
        ' Independent view over a whole BV_KALANDBERTable. CreateView uses this overload when it
        ' receives no parent row.
        MyBase.New("P5ADRS_BV_KALANDBER", mt)
    End Sub
    ''' <summary>
    ''' Construct a child table
    ''' </summary>
    Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
        ' Child view under a P5ADRS row view. This overload and the next three differ only in the
        ' parent row type, so CreateView can pass each supported kind of row with its exact type.
        MyBase.New("P5ADRS_BV_KALANDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as above, but the parent is the P5ADRS table row itself instead of its row view.
    ''' </summary>
    Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
        MyBase.New("P5ADRS_BV_KALANDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' A BV_KALANDBER row, either as a row view or as a table row, can also be the parent.
    ''' CreateView routes both kinds here.
    ''' </summary>
    Public Sub New(parentRow As BV_KALANDBERView.BV_KALANDBERRowView, relation As ModelRelation)
        MyBase.New("P5ADRS_BV_KALANDBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow, relation As ModelRelation)
        MyBase.New("P5ADRS_BV_KALANDBER", parentRow, relation)
    End Sub
#End Region
    
#Region "Column Definitions"
    ''' <summary>
    ''' Builds the ten view columns from the two child tables found by name in _tables. The five
    ''' KALANDBER columns are added first, then the five KAADRSBER ones. Each ModelColumn(Of String,
    ''' String) receives the view column name, the source table column, and Nothing for its last two
    ''' arguments.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' CType throws InvalidCastException if the entry stored under KALANDBER is of another
        ' type, so that entry must be a KALANDBERTable.
        Dim tKALANDBER As BV_KALANDBERView.KALANDBERTable = CType(_tables.Value("KALANDBER"), BV_KALANDBERView.KALANDBERTable)
        ' The same requirement holds for KAADRSBER: the entry must be a KAADRSBERTable, or the
        ' cast throws before any column is built.
        Dim tKAADRSBER As BV_KALANDBERView.KAADRSBERTable = CType(_tables.Value("KAADRSBER"), BV_KALANDBERView.KAADRSBERTable)
        ' _KALANDBER_VALUEColumn
        _KALANDBER_VALUEColumn = New ModelColumn(Of String, String)("KALANDBER_VALUE" _
                                                                       , tKALANDBER.VALUEColumn _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       )

        ' The column is added to MyBase.Columns and also kept in its field. The typed property and
        ' BV_KALANDBERRowView can then reach it without a lookup by name.
        MyBase.Columns.Add(_KALANDBER_VALUEColumn)
        ' _KALANDBER_VALUEFICColumn
        _KALANDBER_VALUEFICColumn = New ModelColumn(Of String, String)("KALANDBER_VALUEFIC" _
                                                                       , tKALANDBER.VALUEFICColumn _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       )

        MyBase.Columns.Add(_KALANDBER_VALUEFICColumn)
        ' _KALANDBER_VALUEQMODEColumn
        _KALANDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KALANDBER_VALUEQMODE" _
                                                                       , tKALANDBER.VALUEQMODEColumn _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       )

        MyBase.Columns.Add(_KALANDBER_VALUEQMODEColumn)
        ' _KALANDBER_VALUEINFOCONDPARAMColumn
        _KALANDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KALANDBER_VALUEINFOCONDPARAM" _
                                                                       , tKALANDBER.VALUEINFOCONDPARAMColumn _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       )

        MyBase.Columns.Add(_KALANDBER_VALUEINFOCONDPARAMColumn)
        ' _KALANDBER_VALUEDBColumn
        _KALANDBER_VALUEDBColumn = New ModelColumn(Of String, String)("KALANDBER_VALUEDB" _
                                                                       , tKALANDBER.VALUEDBColumn _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       )

        ' This is the last KALANDBER column. The next five follow the same pattern against
        ' tKAADRSBER.
        MyBase.Columns.Add(_KALANDBER_VALUEDBColumn)
        ' _KAADRSBER_VALUEColumn
        _KAADRSBER_VALUEColumn = New ModelColumn(Of String, String)("KAADRSBER_VALUE" _
                                                                       , tKAADRSBER.VALUEColumn _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       )

        ' First KAADRSBER column. The view name gets the KAADRSBER_ prefix so it cannot collide
        ' with the KALANDBER column built from a source column of the same name.
        MyBase.Columns.Add(_KAADRSBER_VALUEColumn)
        ' _KAADRSBER_VALUEFICColumn
        _KAADRSBER_VALUEFICColumn = New ModelColumn(Of String, String)("KAADRSBER_VALUEFIC" _
                                                                       , tKAADRSBER.VALUEFICColumn _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       )

        MyBase.Columns.Add(_KAADRSBER_VALUEFICColumn)
        ' _KAADRSBER_VALUEQMODEColumn
        _KAADRSBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KAADRSBER_VALUEQMODE" _
                                                                       , tKAADRSBER.VALUEQMODEColumn _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       )

        MyBase.Columns.Add(_KAADRSBER_VALUEQMODEColumn)
        ' _KAADRSBER_VALUEINFOCONDPARAMColumn
        _KAADRSBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KAADRSBER_VALUEINFOCONDPARAM" _
                                                                       , tKAADRSBER.VALUEINFOCONDPARAMColumn _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       )

        MyBase.Columns.Add(_KAADRSBER_VALUEINFOCONDPARAMColumn)
        ' _KAADRSBER_VALUEDBColumn
        _KAADRSBER_VALUEDBColumn = New ModelColumn(Of String, String)("KAADRSBER_VALUEDB" _
                                                                       , tKAADRSBER.VALUEDBColumn _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       )

        ' After this line all ten fields are set, so every column property and row-view property
        ' returns a real column from here on.
        MyBase.Columns.Add(_KAADRSBER_VALUEDBColumn)
    End Sub
#End Region
    
#Region "Column Properties"
    ''' <summary>
    ''' These read-only accessors return the fields set in CreateColumns. BV_KALANDBERRowView gets
    ''' and sets every value through them, so they return Nothing before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property KALANDBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _KALANDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property KALANDBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _KALANDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property KALANDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _KALANDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property KALANDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _KALANDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property KALANDBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _KALANDBER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property KAADRSBER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _KAADRSBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property KAADRSBER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _KAADRSBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property KAADRSBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _KAADRSBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property KAADRSBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _KAADRSBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property KAADRSBER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _KAADRSBER_VALUEDBColumn
        End Get
    End Property
#End Region

#Region "Model Row View"
    ''' <summary>
    ''' Wraps a table row in the typed row view. DirectCast throws InvalidCastException if innerRow
    ''' is not a BV_KALANDBERRow, so inner rows must come from BV_KALANDBERTable.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_KALANDBERView.BV_KALANDBERRowView(Me, DirectCast(innerRow, BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow))
    End Function

    ''' <summary>
    ''' The type of row stored in this view
    ''' </summary>
    Public Overrides ReadOnly Property [RowType]() As Type
        Get
            ' Reports BV_KALANDBERRowView, the same type that NewRow creates.
            Return GetType(BV_KALANDBERView.BV_KALANDBERRowView)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The ModelTable for this BV_KALANDBER
    ''' </summary>
    Public Class BV_KALANDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Definitions"
        ''' <summary>
        ''' Of the three columns, only PKEY is flagged IsPKey. It is the column that InitRow seeds
        ''' and that both relations start from.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' REFPKEY is a plain column on this table. Neither relation built in the child constructor
        ''' uses it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Parameterless constructor, used by Clone. It adds the three columns but creates no child
        ''' tables and no relations, so a clone has neither.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_KALANDBER")
            ' _IDXColumn
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            ' _PKEYColumn
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            ' _REFPKEYColumn
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

            ' AddColumns runs only after all three fields are assigned, because it adds whatever
            ' the fields hold at that moment.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Construct a Child Table
        ''' </summary>
        Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
            ' Constructor for a table under a P5ADRSTable. Unlike the parameterless one, it also
            ' creates the KALANDBER and KAADRSBER tables and relates them to this table.
            MyBase.New("BV_KALANDBER", parentTable)
            ' _IDXColumn
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            ' _PKEYColumn
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            ' _REFPKEYColumn
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

            AddColumns()
            ' The child tables are created before the relations, because each CreateRelation call
            ' looks up the child's REFPKEY column by table name and column name.
            CreateChildTables()
            ' Relates this table's PKEY to KALANDBER.REFPKEY. BV_KALANDBERRow.KALANDBER_Row
            ' matches rows on the same pair, through an index on the child's REFPKEY.
            CreateRelation("BV_KALANDBER_KALANDBER", Me.Columns.Column("PKEY"), Me.Column("KALANDBER", "REFPKEY"), True)
            ' Same relation for KAADRSBER, also keyed on this table's PKEY. One BV_KALANDBER row
            ' can therefore own rows in both children through a single key.
            CreateRelation("BV_KALANDBER_KAADRSBER", Me.Columns.Column("PKEY"), Me.Column("KAADRSBER", "REFPKEY"), True)
            InitClass()
        End Sub
        
        ''' <summary>
        ''' Clones the base class and structure of the table
        ''' </summary>
        ''' <returns>A clone of the table</returns>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Builds the clone with the parameterless constructor and copies only Expressions and
            ' ExtendedProperties into it. This method carries over no parent link, child tables,
            ' relations or rows.
            Dim tbl As ObroFen.Data.ModelTable = New BV_KALANDBERView.BV_KALANDBERTable()
            MyBase.Expressions.CopyTo(tbl.Expressions)
            MyBase.ExtendedProperties.CopyTo(CType(tbl, ModelRowContainer).ExtendedProperties)
            Return tbl
        End Function
#End Region

#Region "Column Definitions"
        ''' <summary>
        ''' Adds IDX, PKEY and REFPKEY in that order. Both constructors call it once, after
        ''' assigning the fields.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
        End Sub

#End Region

#Region "Child Table Definitions"
        ''' <summary>
        ''' Each child table is constructed with this table as its parent. The locals are not used
        ''' afterwards, so the effect rests on the child constructor passing Me to its base class.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' KALANDBER table
            Dim kalandberTable As New BV_KALANDBERView.KALANDBERTable(Me)
            ' KAADRSBER table
            Dim kaadrsberTable As New BV_KALANDBERView.KAADRSBERTable(Me)
        End Sub
#End Region

#Region "Model Table"
        ''' <summary>
        ''' Create a ModelView representing this Table
        ''' </summary>
        ''' <param name="parentRelation">The ModelRelation joining the parent</param>
        ''' <param name="parentRow">The parent ModelRow</param>
        ''' <returns>The resulting ModelView</returns>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, the result is an independent view over this whole table.
            If parentRow Is Nothing Then
                Return New BV_KALANDBERView(Me)
            ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                Return New BV_KALANDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                Return New BV_KALANDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is BV_KALANDBERView.BV_KALANDBERRowView Then
                Return New BV_KALANDBERView(CType(parentRow, BV_KALANDBERView.BV_KALANDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow Then
                Return New BV_KALANDBERView(CType(parentRow, BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow), parentRelation)
            End If
            ' Any other parent row type falls through to the base implementation, which also
            ' receives the relation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
#End Region

#Region "Model Row"
        ''' <summary>
        ''' Sets a new row's primary key column to its RowIdentifier, so every row made by NewRow
        ''' has a key before anything else touches it.
        ''' </summary>
        Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a row owned by this table and seeds its key through InitRow. The row is not
        ''' added to the table here.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow(Me))
        End Function   
        ''' <summary>
        ''' The type of row stored in this table
        ''' </summary>
        Public Overrides ReadOnly Property [RowType]() As Type
            Get
                Return GetType(BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow)
            End Get
        End Property

#End Region

#Region "Publics"
        ''' <summary>
        ''' The Kind of table this BV_KALANDBER represents
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' This table reports itself as the View kind, while both of its child tables
                ' report Reference.
                Return enumTableKind.View
            End Get
        End Property

#End Region

#Region "BV_KALANDBER - Row class"
        ''' <summary>
        ''' Typed row of BV_KALANDBERTable. Each column property casts _container to that table to
        ''' reach its column fields, so the cast fails for a row held by any other container type.
        ''' </summary>
        Public Class BV_KALANDBERRow
            Inherits ObroFen.Data.ModelRow

#Region "Constructors"
            Public Sub New(ByVal table As BV_KALANDBERView.BV_KALANDBERTable)
                MyBase.New(table)
            End Sub

#End Region

#Region "Column Properties"
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.BV_KALANDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, BV_KALANDBERView.BV_KALANDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' PKEY starts as the RowIdentifier set by InitRow. Both child lookups match it against
            ''' the child's REFPKEY, so changing it later detaches existing children from these
            ''' lookups.
            ''' </summary>
            Public Property [PKEY]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.BV_KALANDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.BV_KALANDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.BV_KALANDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.BV_KALANDBERTable).REFPKEYColumn, value)
                End Set
            End Property
#End Region

#Region "Child Relation Properties"
            ''' <summary>
            ''' Returns the KALANDBER row whose REFPKEY equals this row's PKEY, creating one if none
            ''' exists. Merely reading the property can therefore add a row to the child table.
            ''' </summary>
            Public ReadOnly Property KALANDBER_Row() As BV_KALANDBERView.KALANDBERTable.KALANDBERRow
                Get
                    ' GetSafeChildTableProperties resolves the child table by name, and DirectCast
                    ' requires the result to be a KALANDBERTable.
                    With DirectCast(GetSafeChildTableProperties("KALANDBER"), BV_KALANDBERView.KALANDBERTable)
                        ' The lookup goes through the index on the child's REFPKEY column, using
                        ' this row's PKEY as the key.
                        Dim rows As ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(Me.PKEY)
                        ' If rows.Count converts the Integer to Boolean: zero is False and any
                        ' other count is True. With two or more matches, only the first one is
                        ' returned.
                        If rows.Count Then Return DirectCast(rows(0), BV_KALANDBERView.KALANDBERTable.KALANDBERRow)

                        ' When no child exists, a fresh row is made through the child table's
                        ' NewRow, which has already seeded its PKEY with a RowIdentifier.
                        Dim row As BV_KALANDBERView.KALANDBERTable.KALANDBERRow = DirectCast(.NewRow, BV_KALANDBERView.KALANDBERTable.KALANDBERRow)
                        ' That seeded key is replaced by a new GUID in format N, which is 32
                        ' hexadecimal digits with no hyphens.
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        ' Setting REFPKEY to this PKEY is what lets later reads find this row
                        ' through the index instead of creating another.
                        row.REFPKEY = Me.PKEY
                        ' The row is added before it is returned, so the caller always gets a row
                        ' that already belongs to the child table.
                        .AddRow(row)
                        Return row
                    End With
                End Get
            End Property
#End Region

#Region "Calculated Relation Properties"
            ''' <summary>
            ''' KALAND works on the VALUEDB of the KALANDBER child. Both the getter and the setter
            ''' go through KALANDBER_Row, so either one creates the child on first use.
            ''' </summary>
            Public Property KALAND As String
                Get
                    Return KALANDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With KALANDBER_Row
                        ' Writes happen only when CommonFunctions.Compare.String reports the
                        ' stored VALUEDB and the new value as different. Setting the same value
                        ' again changes nothing.
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is overwritten with the same raw value. For example, setting B
                            ' over A leaves VALUEDB = B and VALUE = B, so KALAND_DESC then equals
                            ' KALAND.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns the child's VALUE. The view shows the same column under the display name
            ''' KALANDBER_DESC, and reading it also creates the child row if it is missing.
            ''' </summary>
            Public ReadOnly Property KALAND_DESC As String
                Get
                    Return KALANDBER_Row.VALUE
                End Get
            End Property
#End Region

#Region "Child Relation Properties"
            ''' <summary>
            ''' Same find-or-create lookup as KALANDBER_Row, against the KAADRSBER table and its
            ''' REFPKEY index.
            ''' </summary>
            Public ReadOnly Property KAADRSBER_Row() As BV_KALANDBERView.KAADRSBERTable.KAADRSBERRow
                Get
                    With DirectCast(GetSafeChildTableProperties("KAADRSBER"), BV_KALANDBERView.KAADRSBERTable)
                        Dim rows As ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(Me.PKEY)
                        ' As above, the Integer count acts as a Boolean, and only the first of
                        ' several matching rows is returned.
                        If rows.Count Then Return DirectCast(rows(0), BV_KALANDBERView.KAADRSBERTable.KAADRSBERRow)

                        Dim row As BV_KALANDBERView.KAADRSBERTable.KAADRSBERRow = DirectCast(.NewRow, BV_KALANDBERView.KAADRSBERTable.KAADRSBERRow)
                        ' New KAADRSBER rows also get a GUID key in format N in place of the
                        ' RowIdentifier from InitRow.
                        row.PKEY = System.Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        .AddRow(row)
                        Return row
                    End With
                End Get
            End Property
#End Region

#Region "Calculated Relation Properties"
            ''' <summary>
            ''' KAADRS pairs with KAADRSBER's VALUEDB the way KALAND pairs with KALANDBER's,
            ''' including the change check and the copy of the new value into VALUE.
            ''' </summary>
            Public Property KAADRS As String
                Get
                    Return KAADRSBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With KAADRSBER_Row
                        ' If the values compare equal, neither VALUEDB nor VALUE is written.
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns KAADRSBER's VALUE and creates the child row if it is missing.
            ''' </summary>
            Public ReadOnly Property KAADRS_DESC As String
                Get
                    Return KAADRSBER_Row.VALUE
                End Get
            End Property
#End Region
        End Class

#End Region

    End Class

    ''' <summary>
    ''' Child table whose rows join a BV_KALANDBER row through REFPKEY = parent PKEY.
    ''' BV_KALANDBERRow.KALANDBER_Row looks up or creates the matching row.
    ''' </summary>
    Public Class KALANDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Definitions"
        ''' <summary>
        ''' The parent view exposes the five VALUE columns of this table. PKEY, REFPKEY and IDX are
        ''' not among the view's columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Parameterless constructor, used by Clone. It builds the same eight columns with no
        ''' parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("KALANDBER")
            ' _PKEYColumn
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            ' _REFPKEYColumn
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' _IDXColumn
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            ' _VALUEColumn
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            ' _VALUEFICColumn
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            ' _VALUEQMODEColumn
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            ' _VALUEINFOCONDPARAMColumn
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ' _VALUEDBColumn
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Construct a Child Table
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_KALANDBERView.BV_KALANDBERTable)
            ' Child constructor. It builds the eight columns under the given BV_KALANDBERTable and
            ' creates no child tables or relations of its own.
            MyBase.New("KALANDBER", parentTable)
            ' _PKEYColumn
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            ' _REFPKEYColumn
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' _IDXColumn
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            ' _VALUEColumn
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            ' _VALUEFICColumn
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            ' _VALUEQMODEColumn
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            ' _VALUEINFOCONDPARAMColumn
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ' _VALUEDBColumn
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            ' AddColumns follows the eight assignments above, so each field is set before it is
            ' added.
            AddColumns()
            InitClass()
        End Sub
        
        ''' <summary>
        ''' Clones the base class and structure of the table
        ''' </summary>
        ''' <returns>A clone of the table</returns>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Copies Expressions and ExtendedProperties into a parentless table with the same
            ' columns. Rows are not copied by this method.
            Dim tbl As ObroFen.Data.ModelTable = New BV_KALANDBERView.KALANDBERTable()
            MyBase.Expressions.CopyTo(tbl.Expressions)
            MyBase.ExtendedProperties.CopyTo(CType(tbl, ModelRowContainer).ExtendedProperties)
            Return tbl
        End Function
#End Region

#Region "Column Definitions"
        ''' <summary>
        ''' Column order here starts with PKEY and REFPKEY, unlike BV_KALANDBERTable, where IDX
        ''' comes first.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

#End Region

#Region "Model Row"
        ''' <summary>
        ''' Seeds the key the same way the parent table does: PKEY starts as the RowIdentifier, and
        ''' KALANDBER_Row then replaces it with a GUID string.
        ''' </summary>
        Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a KALANDBERRow without adding it. The caller adds it, as KALANDBER_Row does with
        ''' AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_KALANDBERView.KALANDBERTable.KALANDBERRow(Me))
        End Function   
        ''' <summary>
        ''' The type of row stored in this table
        ''' </summary>
        Public Overrides ReadOnly Property [RowType]() As Type
            Get
                Return GetType(BV_KALANDBERView.KALANDBERTable.KALANDBERRow)
            End Get
        End Property

#End Region

#Region "Publics"
        ''' <summary>
        ''' The Kind of table this KALANDBER represents
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' Reports Reference as its table kind, as KAADRSBERTable does, while the parent
                ' table reports View.
                Return enumTableKind.Reference
            End Get
        End Property

#End Region

#Region "KALANDBER - Row class"
        ''' <summary>
        ''' Typed row whose properties cast _container to KALANDBERTable to reach the columns. All
        ''' eight properties are plain get and set pairs with no checks of their own.
        ''' </summary>
        Public Class KALANDBERRow
            Inherits ObroFen.Data.ModelRow

#Region "Constructors"
            Public Sub New(ByVal table As BV_KALANDBERView.KALANDBERTable)
                MyBase.New(table)
            End Sub

#End Region

#Region "Column Properties"
            Public Property [PKEY]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KALANDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KALANDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning BV_KALANDBER row and is the key of the index
            ''' that KALANDBER_Row searches.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KALANDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KALANDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KALANDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, BV_KALANDBERView.KALANDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is the column that KALAND_DESC reads. The KALAND setter overwrites it with the
            ''' raw value whenever VALUEDB changes.
            ''' </summary>
            Public Property [VALUE]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KALANDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KALANDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property [VALUEFIC]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KALANDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KALANDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property [VALUEQMODE]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KALANDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KALANDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property [VALUEINFOCONDPARAM]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KALANDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KALANDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the value that KALAND reads, and the one its setter compares before
            ''' writing.
            ''' </summary>
            Public Property [VALUEDB]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KALANDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KALANDBERTable).VALUEDBColumn, value)
                End Set
            End Property
#End Region
        End Class

#End Region

    End Class

    ''' <summary>
    ''' Second child table, with the same shape as KALANDBERTable. Its rows are found or created by
    ''' KAADRSBER_Row and read through KAADRS and KAADRS_DESC.
    ''' </summary>
    Public Class KAADRSBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Definitions"
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Parameterless constructor, used by Clone. It has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("KAADRSBER")
            ' _PKEYColumn
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            ' _REFPKEYColumn
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' _IDXColumn
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            ' _VALUEColumn
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            ' _VALUEFICColumn
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            ' _VALUEQMODEColumn
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            ' _VALUEINFOCONDPARAMColumn
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ' _VALUEDBColumn
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Construct a Child Table
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_KALANDBERView.BV_KALANDBERTable)
            ' Child constructor under a BV_KALANDBERTable. It builds the same eight columns and
            ' creates no relations.
            MyBase.New("KAADRSBER", parentTable)
            ' _PKEYColumn
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            ' _REFPKEYColumn
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' _IDXColumn
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            ' _VALUEColumn
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            ' _VALUEFICColumn
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            ' _VALUEQMODEColumn
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            ' _VALUEINFOCONDPARAMColumn
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ' _VALUEDBColumn
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub
        
        ''' <summary>
        ''' Clones the base class and structure of the table
        ''' </summary>
        ''' <returns>A clone of the table</returns>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Like the other Clone methods, this copies only Expressions and ExtendedProperties
            ' into a new parentless table.
            Dim tbl As ObroFen.Data.ModelTable = New BV_KALANDBERView.KAADRSBERTable()
            MyBase.Expressions.CopyTo(tbl.Expressions)
            MyBase.ExtendedProperties.CopyTo(CType(tbl, ModelRowContainer).ExtendedProperties)
            Return tbl
        End Function
#End Region

#Region "Column Definitions"
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

#End Region

#Region "Model Row"
        ''' <summary>
        ''' Seeds PKEY with the RowIdentifier. KAADRSBER_Row replaces it with a GUID before adding
        ''' the row.
        ''' </summary>
        Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a KAADRSBERRow without adding it to the table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_KALANDBERView.KAADRSBERTable.KAADRSBERRow(Me))
        End Function   
        ''' <summary>
        ''' The type of row stored in this table
        ''' </summary>
        Public Overrides ReadOnly Property [RowType]() As Type
            Get
                Return GetType(BV_KALANDBERView.KAADRSBERTable.KAADRSBERRow)
            End Get
        End Property

#End Region

#Region "Publics"
        ''' <summary>
        ''' The Kind of table this KAADRSBER represents
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' Reports the Reference kind, the same as KALANDBERTable.
                Return enumTableKind.Reference
            End Get
        End Property

#End Region

#Region "KAADRSBER - Row class"
        ''' <summary>
        ''' Typed row of KAADRSBERTable. Its properties cast _container to that table type to reach
        ''' the columns.
        ''' </summary>
        Public Class KAADRSBERRow
            Inherits ObroFen.Data.ModelRow

#Region "Constructors"
            Public Sub New(ByVal table As BV_KALANDBERView.KAADRSBERTable)
                MyBase.New(table)
            End Sub

#End Region

#Region "Column Properties"
            Public Property [PKEY]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KAADRSBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KAADRSBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY holds the owning BV_KALANDBER row's PKEY and is the key that KAADRSBER_Row
            ''' searches on.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KAADRSBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KAADRSBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KAADRSBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, BV_KALANDBERView.KAADRSBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is what KAADRS_DESC returns. It is overwritten whenever the KAADRS setter
            ''' changes VALUEDB.
            ''' </summary>
            Public Property [VALUE]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KAADRSBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KAADRSBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property [VALUEFIC]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KAADRSBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KAADRSBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property [VALUEQMODE]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KAADRSBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KAADRSBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property [VALUEINFOCONDPARAM]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KAADRSBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KAADRSBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is read by KAADRS and compared by its setter before either column is
            ''' written.
            ''' </summary>
            Public Property [VALUEDB]() As String
                Get
                    Return Me.Get(CType(_container, BV_KALANDBERView.KAADRSBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, BV_KALANDBERView.KAADRSBERTable).VALUEDBColumn, value)
                End Set
            End Property
#End Region
        End Class

#End Region

    End Class

#Region "BV_KALANDBER - Row view class"
    Partial Public Class BV_KALANDBERRowView
        Inherits ModelRowView
        
        ''' <summary>
        ''' Row-view properties read and write through the view's columns, reached by casting
        ''' _container to BV_KALANDBERView. This property reads the VALUE column but is displayed as
        ''' KALANDBER_DESC.
        ''' </summary>
        <DisplayName("KALANDBER_DESC")>
        Public Property KALANDBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_KALANDBERView).KALANDBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_KALANDBERView).KALANDBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own property names as display
        ''' names.
        ''' </summary>
        <DisplayName("KALANDBER_VALUEFIC")>
        Public Property KALANDBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_KALANDBERView).KALANDBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_KALANDBERView).KALANDBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("KALANDBER_VALUEQMODE")>
        Public Property KALANDBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_KALANDBERView).KALANDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_KALANDBERView).KALANDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("KALANDBER_VALUEINFOCONDPARAM")>
        Public Property KALANDBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_KALANDBERView).KALANDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_KALANDBERView).KALANDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name KALANDBER goes on the VALUEDB column, which is the column that KALAND
        ''' uses on the table row.
        ''' </summary>
        <DisplayName("KALANDBER")>
        Public Property KALANDBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_KALANDBERView).KALANDBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' A write here goes through the view column and not through the KALAND setter, so
                ' that setter's change check is not applied.
                Me.Set(Of String)(CType(_container, BV_KALANDBERView).KALANDBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The KAADRSBER properties use the same naming: VALUE is displayed as KAADRSBER_DESC and
        ''' VALUEDB as KAADRSBER.
        ''' </summary>
        <DisplayName("KAADRSBER_DESC")>
        Public Property KAADRSBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_KALANDBERView).KAADRSBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_KALANDBERView).KAADRSBER_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("KAADRSBER_VALUEFIC")>
        Public Property KAADRSBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_KALANDBERView).KAADRSBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_KALANDBERView).KAADRSBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("KAADRSBER_VALUEQMODE")>
        Public Property KAADRSBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_KALANDBERView).KAADRSBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_KALANDBERView).KAADRSBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("KAADRSBER_VALUEINFOCONDPARAM")>
        Public Property KAADRSBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_KALANDBERView).KAADRSBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_KALANDBERView).KAADRSBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' View-side counterpart of KAADRS. Setting it writes through the view column and does not
        ''' go through the KAADRS setter's change check.
        ''' </summary>
        <DisplayName("KAADRSBER")>
        Public Property KAADRSBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(_container, BV_KALANDBERView).KAADRSBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, BV_KALANDBERView).KAADRSBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class
#End Region

End Class

End Namespace
