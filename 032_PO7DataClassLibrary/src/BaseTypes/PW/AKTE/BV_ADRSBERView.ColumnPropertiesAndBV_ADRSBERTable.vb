' Defines a model view over the BV_ADRSBER table and the table itself, where each table row owns
' one child row per related child table, matched by the row's PKEY against the child's REFPKEY.
' The view exposes read-only column handles and wraps each inner table row in a BV_ADRSBERRowView.
' Under a P5AKTE parent, the table builds three key columns, creates nine child tables and relates
' each one to itself from PKEY to the child's REFPKEY. New rows get their row identifier as
' primary key through InitRow. Row properties look up a child row through a REFPKEY index and
' create and add it when none exists, so a read can add rows. The value setters write the same
' text into a child row's VALUEDB and VALUE, and only when it differs from the stored VALUEDB.
Option Explicit On
Option Infer On
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports PatConstants

Namespace BaseTypes.PW.AKTE

    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each child table has a group of handles typed ModelColumn(Of String, String): its VALUE
        ''' (or ID) column plus the DB, FIC, INFOCONDPARAM and QMODE variants. Each getter returns
        ''' the field of the same name with a leading underscore and builds nothing, so reading a
        ''' handle has no side effects.
        ''' </summary>
        Public ReadOnly Property ADRSANGBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSANGBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSANGBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSANGBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRSANGBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSANGBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSANGBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSANGBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSANGBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSANGBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSAPBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSAPBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSAPBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSAPBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRSAPBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSAPBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSAPBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSAPBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSAPBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSAPBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRSBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSBER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ADRSFKTBER, like ADRSIDPABER further down, exposes ID handles as well as VALUE handles,
        ''' giving it ten handles instead of five.
        ''' </summary>
        Public ReadOnly Property ADRSFKTBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFKTBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFKTBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFKTBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFKTBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFKTBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFKTBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFKTBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFKTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFKTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSIDPABER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_IDColumn
            End Get
        End Property

        Public ReadOnly Property ADRSIDPABER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRSIDPABER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSIDPABER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSIDPABER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSIDPABER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSIDPABER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRSIDPABER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSIDPABER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSIDPABER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSPOSTARTBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSPOSTARTBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSPOSTARTBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSPOSTARTBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRSPOSTARTBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSPOSTARTBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSPOSTARTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSPOSTARTBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSRABER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSRABER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSRABER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSRABER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRSRABER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSRABER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSRABER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSRABER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSRABER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSRABER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSSZBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSSZBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSSZBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSSZBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRSSZBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSSZBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSSZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSSZBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSSZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSSZBER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The RT_ADRSKRZNAMEIDSBER handles belong to the ninth child table, the last one created
        ''' in CreateChildTables and the last one related in the parent-table constructor.
        ''' </summary>
        Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _RT_ADRSKRZNAMEIDSBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _RT_ADRSKRZNAMEIDSBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _RT_ADRSKRZNAMEIDSBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The view receives only rows of the underlying table here. CType throws
            ' InvalidCastException when innerRow is not a BV_ADRSBERRow, so this view works only
            ' over a BV_ADRSBERTable. The wrapper is given this view together with the inner row.
            Return New BV_ADRSBERRowView(Me, CType(innerRow, BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow))
        End Function

        ''' <summary>
        ''' This must name the same wrapper type that NewRow constructs, so the two change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_ADRSBERRowView)
            End Get
        End Property

    End Class

    Partial Public Class BV_ADRSBERView
        Partial Public Class BV_ADRSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' IDX defaults to 0, PKEY is flagged as primary key through IsPKey, and REFPKEY holds
            ''' the PKEY of the row this one hangs under. Each constructor assigns all three before
            ''' AddColumns, because AddColumns reads these fields and would otherwise pass Nothing
            ''' to Columns.Add.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Builds a bare table with only the three key columns: no parent table, no child
            ''' tables and no relations. Clone relies on this constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_ADRSBER")

                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

                ' AddColumns must follow the three assignments above, and InitClass runs last in
                ' both constructors.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under a P5AKTE parent table, then creates the nine child tables and
            ''' relates each one to this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("BV_ADRSBER", parentTable)

                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

                AddColumns()
                ' The relations below name each child's REFPKEY column by the child table's name,
                ' so the child tables must already exist when CreateRelation runs.
                CreateChildTables()
                ' All nine relations pair this table's PKEY with a child's REFPKEY and pass True
                ' as the last argument. The row properties further down search the child's REFPKEY
                ' index with this row's PKEY, so they rely on the same pairing.
                CreateRelation("BV_ADRSBER_ADRSBER", Columns.Column("PKEY"), Me.Column("ADRSBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSFKTBER", Columns.Column("PKEY"), Me.Column("ADRSFKTBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSSZBER", Columns.Column("PKEY"), Me.Column("ADRSSZBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSRABER", Columns.Column("PKEY"), Me.Column("ADRSRABER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSANGBER", Columns.Column("PKEY"), Me.Column("ADRSANGBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSAPBER", Columns.Column("PKEY"), Me.Column("ADRSAPBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSPOSTARTBER", Columns.Column("PKEY"), Me.Column("ADRSPOSTARTBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSIDPABER", Columns.Column("PKEY"), Me.Column("ADRSIDPABER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_RT_ADRSKRZNAMEIDSBER", Columns.Column("PKEY"), Me.Column("RT_ADRSKRZNAMEIDSBER", "REFPKEY"), True)

                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built with the parameterless constructor and receives only the
            ''' expressions and extended properties. It therefore has no parent table, no child
            ''' tables and none of the nine relations set up by the parent-table constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim newTable As ObroFen.Data.ModelTable = New BV_ADRSBERTable()

                MyBase.Expressions.CopyTo(newTable.Expressions)
                MyBase.ExtendedProperties.CopyTo(newTable.ExtendedProperties)

                Return newTable
            End Function

            ''' <summary>
            ''' Adds the key columns in the order IDX, PKEY, REFPKEY. Both constructors call it
            ''' after assigning the fields and before any relation refers to PKEY through
            ''' Columns.Column.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(IDXColumn)
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
            End Sub

            ''' <summary>
            ''' Each child table gets this table as parent in its constructor. The local variables
            ''' are never read again; the relations and the row properties reach the children by
            ''' name instead. An override must still produce all nine names that the constructor's
            ''' CreateRelation calls look up.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim temp0 As New ADRSBERTable(Me)
                Dim temp1 As New ADRSFKTBERTable(Me)
                Dim temp2 As New ADRSSZBERTable(Me)
                Dim adrsraberTable As New ADRSRABERTable(Me)
                Dim adrsangberTable As New ADRSANGBERTable(Me)
                Dim adrsapberTable As New ADRSAPBERTable(Me)
                Dim adrspostartberTable As New ADRSPOSTARTBERTable(Me)
                Dim adrsidpaberTable As New ADRSIDPABERTable(Me)
                Dim rt_adrskrznameidsberTable As New RT_ADRSKRZNAMEIDSBERTable(Me)
            End Sub

            ''' <summary>
            ''' Picks the view constructor by the runtime type of parentRow. With no parent row, the
            ''' view covers the whole table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then Return New BV_ADRSBERView(Me)

                ' A P5AKTE row view or a raw P5AKTE row gives a view under that row through the
                ' given relation.
                If (TypeOf (parentRow) Is P5AKTEView.P5AKTERowView) Then Return New BV_ADRSBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                If (TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow) Then Return New BV_ADRSBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)

                ' A row view or raw row of this same table gives a view nested under one of this
                ' table's own rows.
                If (TypeOf (parentRow) Is BV_ADRSBERView.BV_ADRSBERRowView) Then Return New BV_ADRSBERView(CType(parentRow, BV_ADRSBERView.BV_ADRSBERRowView), parentRelation)
                If (TypeOf (parentRow) Is BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow) Then Return New BV_ADRSBERView(CType(parentRow, BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow), parentRelation)

                ' Any other row type is left to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row's RowIdentifier into the primary key column, so every row made by
                ' NewRow has a PKEY before it is added. That PKEY is what child rows later store
                ' in REFPKEY.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Only this path runs InitRow; constructing BV_ADRSBERRow directly leaves PKEY
                ' unset.
                Return InitRow(New BV_ADRSBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_ADRSBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Baseitem
                End Get
            End Property

            Partial Public Class BV_ADRSBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row is bound to its table by the base constructor. The typed properties
                ''' below DirectCast the stored _container back to BV_ADRSBERTable to reach its
                ''' column fields, so a row in any other table type would throw on first access.
                ''' </summary>
                Public Sub New(ByVal table As BV_ADRSBERTable)
                    MyBase.New(table)
                End Sub

                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, BV_ADRSBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, BV_ADRSBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PKEY is the key that child rows are matched on. The relation properties below
                ''' look children up with the current PKEY value on every access.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BV_ADRSBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, BV_ADRSBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BV_ADRSBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, BV_ADRSBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the first ADRSBER child whose REFPKEY equals this row's PKEY, found
                ''' through an index on REFPKEY; further matches are ignored. When there is no
                ''' match, it creates a child and adds it to the child table, so the getter never
                ''' returns Nothing. For example, for PKEY "17" with no match, the new child gets
                ''' REFPKEY "17" and a fresh PKEY.
                ''' </summary>
                Public ReadOnly Property ADRSBER_Row() As ADRSBERTable.ADRSBERRow
                    Get
                        ' The name passed is the one CreateChildTables used for the child. The
                        ' cast to ADRSBERTable throws if a table of another type is registered
                        ' under that name.
                        Dim temp0 As ADRSBERTable = CType(Me.GetSafeChildTableProperties("ADRSBER"), ADRSBERTable)
                        ' The Count test below requires Rows(PKEY) to return a collection, even an
                        ' empty one, rather than Nothing.
                        Dim temp1 As ModelRowCollection = temp0.IndexContainer.GetIndex(New ModelColumn() {temp0.REFPKEYColumn}).Rows(PKEY)
                        If (temp1.Count <> 0) Then
                            Return CType(temp1(0), ADRSBERTable.ADRSBERRow)
                        Else
                            Dim temp2 As ADRSBERTable.ADRSBERRow = CType(DirectCast(temp0, ObroFen.Data.ModelTable).NewRow(), ADRSBERTable.ADRSBERRow)

                            ' The child gets its own GUID key; format "N" gives 32 hexadecimal
                            ' digits with no hyphens or braces. REFPKEY is set before AddRow, so
                            ' the row enters the child table already linked.
                            temp2.PKEY = System.Guid.NewGuid().ToString("N")
                            temp2.REFPKEY = PKEY

                            DirectCast(temp0, ObroFen.Data.ModelTable).AddRow(temp2)

                            Return temp2
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reading goes through ADRSBER_Row, so on a row with no ADRSBER child even a read
                ''' of ADRS adds a new child row.
                ''' </summary>
                Public Property ADRS() As String
                    Get
                        Return ADRSBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Writes VALUEDB and VALUE together, and only when
                        ' CommonFunctions.Compare.String does not report the old and new values as
                        ' equal. If the comparison reports "A" and "A" as equal, assigning "A"
                        ' over "A" changes nothing. Assigning "B" puts "B" into both fields.
                        Dim locRow As ADRSBERTable.ADRSBERRow = ADRSBER_Row
                        If (Not (CommonFunctions.Compare.String(locRow.VALUEDB, value))) Then
                            locRow.VALUEDB = value
                            locRow.VALUE = value
                        End If
                        ' This only drops the local reference; the child row stays in its table.
                        locRow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, while ADRS reads VALUEDB. After any ADRS assignment that gets past
                ''' the comparison, both hold the same text.
                ''' </summary>
                Public ReadOnly Property ADRS_DESC() As String
                    Get
                        Return ADRSBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create lookup as ADRSBER_Row, run against the ADRSFKTBER child
                ''' table, with a GUID key and REFPKEY set to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property ADRSFKTBER_Row() As ADRSFKTBERTable.ADRSFKTBERRow
                    Get
                        Dim temp0 As ADRSFKTBERTable = CType(Me.GetSafeChildTableProperties("ADRSFKTBER"), ADRSFKTBERTable)
                        Dim temp1 As ModelRowCollection = temp0.IndexContainer.GetIndex(New ModelColumn() {temp0.REFPKEYColumn}).Rows(PKEY)
                        If (temp1.Count <> 0) Then
                            Return CType(temp1(0), ADRSFKTBERTable.ADRSFKTBERRow)
                        Else
                            Dim temp2 As ADRSFKTBERTable.ADRSFKTBERRow = CType(DirectCast(temp0, ObroFen.Data.ModelTable).NewRow(), ADRSFKTBERTable.ADRSFKTBERRow)

                            temp2.PKEY = System.Guid.NewGuid().ToString("N")
                            temp2.REFPKEY = PKEY

                            DirectCast(temp0, ObroFen.Data.ModelTable).AddRow(temp2)

                            Return temp2
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Follows the ADRS pattern: reads VALUEDB, writes VALUEDB and VALUE together only
                ''' on a change, and a read alone can add an ADRSFKTBER child.
                ''' </summary>
                Public Property ADRSFKT() As String
                    Get
                        Return ADRSFKTBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim locRow As ADRSFKTBERTable.ADRSFKTBERRow = ADRSFKTBER_Row
                        If (Not (CommonFunctions.Compare.String(locRow.VALUEDB, value))) Then
                            locRow.VALUEDB = value
                            locRow.VALUE = value
                        End If
                        locRow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE text, which ADRSFKT keeps equal to VALUEDB whenever it
                ''' writes.
                ''' </summary>
                Public ReadOnly Property ADRSFKT_DESC() As String
                    Get
                        Return ADRSFKTBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create lookup for the ADRSSZBER child. If several rows share this
                ''' REFPKEY, only the first one in the index is returned.
                ''' </summary>
                Public ReadOnly Property ADRSSZBER_Row() As ADRSSZBERTable.ADRSSZBERRow
                    Get
                        Dim temp0 As ADRSSZBERTable = CType(Me.GetSafeChildTableProperties("ADRSSZBER"), ADRSSZBERTable)
                        Dim temp1 As ModelRowCollection = temp0.IndexContainer.GetIndex(New ModelColumn() {temp0.REFPKEYColumn}).Rows(PKEY)
                        If (temp1.Count <> 0) Then
                            Return CType(temp1(0), ADRSSZBERTable.ADRSSZBERRow)
                        Else
                            Dim temp2 As ADRSSZBERTable.ADRSSZBERRow = CType(DirectCast(temp0, ObroFen.Data.ModelTable).NewRow(), ADRSSZBERTable.ADRSSZBERRow)

                            temp2.PKEY = System.Guid.NewGuid().ToString("N")
                            temp2.REFPKEY = PKEY

                            DirectCast(temp0, ObroFen.Data.ModelTable).AddRow(temp2)

                            Return temp2
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reading ADRSSZ may add an ADRSSZBER row; writing it updates both VALUEDB and
                ''' VALUE only when the comparison reports a difference.
                ''' </summary>
                Public Property ADRSSZ() As String
                    Get
                        Return ADRSSZBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim locRow As ADRSSZBERTable.ADRSSZBERRow = ADRSSZBER_Row
                        If (Not (CommonFunctions.Compare.String(locRow.VALUEDB, value))) Then
                            locRow.VALUEDB = value
                            locRow.VALUE = value
                        End If
                        locRow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB from the same child row that ADRSSZ uses.
                ''' </summary>
                Public ReadOnly Property ADRSSZ_DESC() As String
                    Get
                        Return ADRSSZBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create lookup for the ADRSRABER child. A new row is created through the
                ''' child table, given a GUID key and linked to this row before it is added.
                ''' </summary>
                Public ReadOnly Property ADRSRABER_Row() As ADRSRABERTable.ADRSRABERRow
                    Get
                        Dim temp0 As ADRSRABERTable = CType(Me.GetSafeChildTableProperties("ADRSRABER"), ADRSRABERTable)
                        Dim temp1 As ModelRowCollection = temp0.IndexContainer.GetIndex(New ModelColumn() {temp0.REFPKEYColumn}).Rows(PKEY)
                        If (temp1.Count <> 0) Then
                            Return CType(temp1(0), ADRSRABERTable.ADRSRABERRow)
                        Else
                            Dim temp2 As ADRSRABERTable.ADRSRABERRow = CType(DirectCast(temp0, ObroFen.Data.ModelTable).NewRow(), ADRSRABERTable.ADRSRABERRow)

                            temp2.PKEY = System.Guid.NewGuid().ToString("N")
                            temp2.REFPKEY = PKEY

                            DirectCast(temp0, ObroFen.Data.ModelTable).AddRow(temp2)

                            Return temp2
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Maps the ADRSRABER child's VALUEDB, with the same guarded double write as the
                ''' other value properties.
                ''' </summary>
                Public Property ADRSRA() As String
                    Get
                        Return ADRSRABER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim locRow As ADRSRABERTable.ADRSRABERRow = ADRSRABER_Row
                        If (Not (CommonFunctions.Compare.String(locRow.VALUEDB, value))) Then
                            locRow.VALUEDB = value
                            locRow.VALUE = value
                        End If
                        locRow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE from the ADRSRABER child, creating that child first if it is
                ''' missing.
                ''' </summary>
                Public ReadOnly Property ADRSRA_DESC() As String
                    Get
                        Return ADRSRABER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create lookup for the ADRSANGBER child, keyed on this row's current
                ''' PKEY.
                ''' </summary>
                Public ReadOnly Property ADRSANGBER_Row() As ADRSANGBERTable.ADRSANGBERRow
                    Get
                        Dim temp0 As ADRSANGBERTable = CType(Me.GetSafeChildTableProperties("ADRSANGBER"), ADRSANGBERTable)
                        Dim temp1 As ModelRowCollection = temp0.IndexContainer.GetIndex(New ModelColumn() {temp0.REFPKEYColumn}).Rows(PKEY)
                        If (temp1.Count <> 0) Then
                            Return CType(temp1(0), ADRSANGBERTable.ADRSANGBERRow)
                        Else
                            Dim temp2 As ADRSANGBERTable.ADRSANGBERRow = CType(DirectCast(temp0, ObroFen.Data.ModelTable).NewRow(), ADRSANGBERTable.ADRSANGBERRow)

                            temp2.PKEY = System.Guid.NewGuid().ToString("N")
                            temp2.REFPKEY = PKEY

                            DirectCast(temp0, ObroFen.Data.ModelTable).AddRow(temp2)

                            Return temp2
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes the ADRSANGBER child's VALUEDB; a change also copies the new
                ''' text into VALUE.
                ''' </summary>
                Public Property ADRSANG() As String
                    Get
                        Return ADRSANGBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim locRow As ADRSANGBERTable.ADRSANGBERRow = ADRSANGBER_Row
                        If (Not (CommonFunctions.Compare.String(locRow.VALUEDB, value))) Then
                            locRow.VALUEDB = value
                            locRow.VALUE = value
                        End If
                        locRow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE from the ADRSANGBER child; like every getter here, it can add that
                ''' child as a side effect.
                ''' </summary>
                Public ReadOnly Property ADRSANG_DESC() As String
                    Get
                        Return ADRSANGBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create lookup for the ADRSAPBER child, following the same index search,
                ''' GUID key and AddRow steps as the lookups above.
                ''' </summary>
                Public ReadOnly Property ADRSAPBER_Row() As ADRSAPBERTable.ADRSAPBERRow
                    Get
                        Dim temp0 As ADRSAPBERTable = CType(Me.GetSafeChildTableProperties("ADRSAPBER"), ADRSAPBERTable)
                        Dim temp1 As ModelRowCollection = temp0.IndexContainer.GetIndex(New ModelColumn() {temp0.REFPKEYColumn}).Rows(PKEY)
                        If (temp1.Count <> 0) Then
                            Return CType(temp1(0), ADRSAPBERTable.ADRSAPBERRow)
                        Else
                            Dim temp2 As ADRSAPBERTable.ADRSAPBERRow = CType(DirectCast(temp0, ObroFen.Data.ModelTable).NewRow(), ADRSAPBERTable.ADRSAPBERRow)

                            temp2.PKEY = System.Guid.NewGuid().ToString("N")
                            temp2.REFPKEY = PKEY

                            DirectCast(temp0, ObroFen.Data.ModelTable).AddRow(temp2)

                            Return temp2
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the ADRSAPBER child and, on a change, writes the new text into
                ''' both VALUEDB and VALUE.
                ''' </summary>
                Public Property ADRSAP() As String
                    Get
                        Return ADRSAPBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim locRow As ADRSAPBERTable.ADRSAPBERRow = ADRSAPBER_Row
                        If (Not (CommonFunctions.Compare.String(locRow.VALUEDB, value))) Then
                            locRow.VALUEDB = value
                            locRow.VALUE = value
                        End If
                        locRow = Nothing
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
