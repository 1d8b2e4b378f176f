' Builds a view over a main table, AKLIST02Table, and its two sub-tables, BDMERKPERSTable and
' K095AKLIIDTable, plus typed rows and row views for all three. Each sub-table row points to its
' main row by storing the main row's PKEY in REFPKEY, and the main table's public constructor
' links them with two relations. It must run its steps in a fixed order: add own columns, build
' the children, create the relations, then call InitClass. The view's CreateColumns fetches the
' three tables from _tables by name and binds one view column to each exposed table column.
' AKLIST02RowView reads and writes those view columns. On the row side, AKLIST02Row finds its
' sub-table row through the REFPKEY index, and creates and adds one when none matches.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.AKLI

    Partial Public Class AKLIST02View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View column bound to the main table's BDMERKEL column; like every field below, it stays
        ''' Nothing until CreateColumns has run.
        ''' </summary>
        Protected _AKLIST02_BDMERKELColumn As ModelColumn(Of Integer, Integer)
        Protected _AKLIST02_BDMERKDTColumn As ModelColumn(Of DateTime, Date)

        ''' <summary>
        ''' One view column per BDMERKPERS child column; the table prefix keeps these names apart
        ''' from the K095AKLIID columns, which have the same column names.
        ''' </summary>
        Protected _BDMERKPERS_VALUEColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERS_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERS_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BDMERKPERS_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Same five child columns for K095AKLIID, prefixed the same way so both children can share
        ''' one Columns collection.
        ''' </summary>
        Protected _K095AKLIID_VALUEColumn As ModelColumn(Of String, String)
        Protected _K095AKLIID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _K095AKLIID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _K095AKLIID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _K095AKLIID_VALUEDBColumn As ModelColumn(Of String, String)

#Region "ctor(s)..."

        ''' <summary>
        ''' View over the table itself with no parent row; CreateView picks this constructor when
        ''' parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As AKLIST02Table)
            MyBase.New("AKLI_AKLIST02", mt)
        End Sub

        ''' <summary>
        ''' View under a parent AKLIView row view, restricted through the given relation; all
        ''' constructors pass the same view name to the base.
        ''' </summary>
        Public Sub New(parentRow As AKLIView.AKLIRowView, relation As ModelRelation)
            MyBase.New("AKLI_AKLIST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Variant for a plain AKLIRow parent rather than its row view.
        ''' </summary>
        Public Sub New(parentRow As AKLIView.AKLITable.AKLIRow, relation As ModelRelation)
            MyBase.New("AKLI_AKLIST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts an AKLIST02 row view as parent, so the view can also hang below a row of its own
        ''' type.
        ''' </summary>
        Public Sub New(parentRow As AKLIST02RowView, relation As ModelRelation)
            MyBase.New("AKLI_AKLIST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a plain AKLIST02Row as parent; CreateView checks these four parent types in
        ''' turn.
        ''' </summary>
        Public Sub New(parentRow As AKLIST02Table.AKLIST02Row, relation As ModelRelation)
            MyBase.New("AKLI_AKLIST02", parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Fetches the three tables from _tables by the same names their constructors register.
        ''' DirectCast throws InvalidCastException if an entry holds another table type. Each view
        ''' column gets a unique name, the source table column and a default value, then goes into
        ''' Columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' access ModelTables from "parent"...
            Dim mtAKLIST02 As AKLIST02Table = DirectCast(_tables.Value("AKLIST02"), AKLIST02Table)
            ' The child tables come from the same _tables collection, so their view columns read
            ' the sub-table rows, not the main row.
            Dim mtBDMERKPERS As BDMERKPERSTable = DirectCast(_tables.Value("BDMERKPERS"), BDMERKPERSTable)
            Dim mtK095AKLIID As K095AKLIIDTable = DirectCast(_tables.Value("K095AKLIID"), K095AKLIIDTable)

            ' binding columns to ModelView...
            _AKLIST02_BDMERKELColumn = New ModelColumn(Of Integer, Integer)("AKLIST02_BDMERKEL", mtAKLIST02.BDMERKELColumn, Nothing, 0)
            ' The default 0 matches the default given to BDMERKELColumn in AKLIST02Table.
            Columns.Add(_AKLIST02_BDMERKELColumn)
            ' DateTime.MinValue matches the table column's default; in Visual Basic, Date and
            ' DateTime are the same type.
            _AKLIST02_BDMERKDTColumn = New ModelColumn(Of DateTime, Date)("AKLIST02_BDMERKDT", mtAKLIST02.BDMERKDTColumn, Nothing, DateTime.MinValue)
            Columns.Add(_AKLIST02_BDMERKDTColumn)

            ' Every string column uses Nothing as its default, in line with the sub-table's own
            ' column defaults.
            _BDMERKPERS_VALUEColumn = New ModelColumn(Of String, String)("BDMERKPERS_VALUE", mtBDMERKPERS.VALUEColumn, Nothing, Nothing)
            Columns.Add(_BDMERKPERS_VALUEColumn)
            _BDMERKPERS_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKPERS_VALUEFIC", mtBDMERKPERS.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_BDMERKPERS_VALUEFICColumn)
            _BDMERKPERS_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKPERS_VALUEQMODE", mtBDMERKPERS.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_BDMERKPERS_VALUEQMODEColumn)
            _BDMERKPERS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKPERS_VALUEINFOCONDPARAM", mtBDMERKPERS.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_BDMERKPERS_VALUEINFOCONDPARAMColumn)
            ' VALUEDB is the column that AKLIST02Row.BDMERKPERS reads, and the row view shows it
            ' under the display name "BDMERKPERS".
            _BDMERKPERS_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKPERS_VALUEDB", mtBDMERKPERS.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_BDMERKPERS_VALUEDBColumn)

            ' The K095AKLIID columns follow exactly the BDMERKPERS pattern above, bound to
            ' mtK095AKLIID instead.
            _K095AKLIID_VALUEColumn = New ModelColumn(Of String, String)("K095AKLIID_VALUE", mtK095AKLIID.VALUEColumn, Nothing, Nothing)
            Columns.Add(_K095AKLIID_VALUEColumn)
            _K095AKLIID_VALUEFICColumn = New ModelColumn(Of String, String)("K095AKLIID_VALUEFIC", mtK095AKLIID.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_K095AKLIID_VALUEFICColumn)
            _K095AKLIID_VALUEQMODEColumn = New ModelColumn(Of String, String)("K095AKLIID_VALUEQMODE", mtK095AKLIID.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_K095AKLIID_VALUEQMODEColumn)
            _K095AKLIID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("K095AKLIID_VALUEINFOCONDPARAM", mtK095AKLIID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_K095AKLIID_VALUEINFOCONDPARAMColumn)
            ' VALUEDB here backs AKLIST02Row.K095AKLIID, as with the BDMERKPERS child.
            _K095AKLIID_VALUEDBColumn = New ModelColumn(Of String, String)("K095AKLIID_VALUEDB", mtK095AKLIID.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_K095AKLIID_VALUEDBColumn)
        End Sub

#Region "Columns..."

        ''' <summary>
        ''' The column accessors below only return the fields, so each one returns Nothing when read
        ''' before CreateColumns.
        ''' </summary>
        Public ReadOnly Property AKLIST02_BDMERKELColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _AKLIST02_BDMERKELColumn
            End Get
        End Property

        Public ReadOnly Property AKLIST02_BDMERKDTColumn As ModelColumn(Of DateTime, Date)
            Get
                Return _AKLIST02_BDMERKDTColumn
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the BDMERKPERS-bound view columns; AKLIST02RowView reaches them through
        ''' these properties.
        ''' </summary>
        Public ReadOnly Property BDMERKPERS_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BDMERKPERS_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BDMERKPERS_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BDMERKPERS_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BDMERKPERS_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BDMERKPERS_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BDMERKPERS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BDMERKPERS_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BDMERKPERS_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BDMERKPERS_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the K095AKLIID-bound view columns, used the same way by the row view.
        ''' </summary>
        Public ReadOnly Property K095AKLIID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _K095AKLIID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property K095AKLIID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _K095AKLIID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property K095AKLIID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _K095AKLIID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property K095AKLIID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _K095AKLIID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property K095AKLIID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _K095AKLIID_VALUEDBColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps an inner table row in a row view. DirectCast requires an AKLIST02Row, so an inner
        ''' row of another table throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New AKLIST02RowView(Me, DirectCast(innerRow, AKLIST02Table.AKLIST02Row))
        End Function

        ''' <summary>
        ''' Reports the row view type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKLIST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Main table; its column fields are set by their initializers before any constructor body
        ''' runs, so AddColumns can add them straight away.
        ''' </summary>
        Public Class AKLIST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Base-Table..."

            ''' <summary>
            ''' The only column flagged IsPKey; sub-table rows store this value in their REFPKEY to
            ''' point back here.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' String reference columns that default to Nothing; no relation in this file is built
            ''' on them.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' Integer column with default 0, present in all three tables.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' BDMERKEL and BDMERKDT are the main table's own data columns, each bound to one view
            ''' column in CreateColumns.
            ''' </summary>
            Public ReadOnly BDMERKELColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("BDMERKEL", 0)
            Public ReadOnly BDMERKDTColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("BDMERKDT", DateTime.MinValue)

            ''' <summary>
            ''' Builds only the columns, with no child tables and no relations; Clone hands such an
            ''' instance to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKLIST02")

                ' create (and bind) columns for PO7BaseTable-structure...
                AddColumns()

                ' call InitClass to complete internal initialization of ModelTable...
                InitClass()
            End Sub

#End Region

#Region "Table-Relations..."

            ''' <summary>
            ''' The order matters: PKEY must already be in Columns, and both child tables must
            ''' exist, before CreateRelation looks them up by name. InitClass comes last, after the
            ''' structure is complete.
            ''' </summary>
            Public Sub New(parentTable As AKLIView.AKLITable)
                MyBase.New("AKLIST02", parentTable)

                ' create (and bind) columns for PO7BaseTable-structure...
                AddColumns()

                ' create (and initialize external) child-tables...
                CreateChildTables()

                ' create all table-relations...
                CreateRelation("AKLIST02_BDMERKPERS", Columns.Column("PKEY"), Column("BDMERKPERS", "REFPKEY"), True)
                ' Second relation, same shape: main PKEY to K095AKLIID.REFPKEY.
                CreateRelation("AKLIST02_K095AKLIID", Columns.Column("PKEY"), Column("K095AKLIID", "REFPKEY"), True)

                ' call InitClass to complete internal initialization of ModelTable...
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from the bare parameterless instance, then lets the base InitClone fill it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New AKLIST02Table())
            End Function

            ''' <summary>
            ''' Adds the six main-table columns in the order they are declared.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(BDMERKELColumn)
                Columns.Add(BDMERKDTColumn)
            End Sub

            ''' <summary>
            ''' Each child is built with Me as its parent table. The locals are not read afterwards;
            ''' the relations reach the children by table name instead. Being Overridable, a
            ''' subclass can replace which children are built.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim temp As BDMERKPERSTable
                Dim temp0 As K095AKLIIDTable

                temp = New BDMERKPERSTable(Me)
                temp0 = New K095AKLIIDTable(Me)

            End Sub

            ''' <summary>
            ''' Picks a constructor from the parent row's runtime type. With no parent it returns a
            ''' table-level view. AKLIView row views, AKLIRows, AKLIST02 row views and AKLIST02Rows
            ''' each get the matching constructor with parentRelation. Any other type falls through
            ''' to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New AKLIST02View(Me)
                ElseIf (TypeOf parentRow Is AKLIView.AKLIRowView) Then
                    Return New AKLIST02View(DirectCast(parentRow, AKLIView.AKLIRowView), parentRelation)
                ElseIf (TypeOf parentRow Is AKLIView.AKLITable.AKLIRow) Then
                    Return New AKLIST02View(DirectCast(parentRow, AKLIView.AKLITable.AKLIRow), parentRelation)
                ElseIf (TypeOf parentRow Is AKLIST02View.AKLIST02RowView) Then
                    Return New AKLIST02View(DirectCast(parentRow, AKLIST02View.AKLIST02RowView), parentRelation)
                ElseIf (TypeOf parentRow Is AKLIST02View.AKLIST02Table.AKLIST02Row) Then
                    Return New AKLIST02View(DirectCast(parentRow, AKLIST02View.AKLIST02Table.AKLIST02Row), parentRelation)
                End If

                ' Reached only when parentRow is set but matches none of the four types above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#End Region

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column, so a fresh row has a key
            ''' before anyone adds it to the table.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates and key-initialises a row but does not add it; the code that finds or
            ''' creates a child row calls AddRow itself afterwards.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKLIST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKLIST02Row)
                End Get
            End Property

            ''' <summary>
            ''' The main table reports Main_Table; both child tables report Sub_Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Main_Table
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Every property casts _container to AKLIST02Table to reach the column
            ''' field, so it throws if the row belongs to another table type.
            ''' </summary>
            Public Class AKLIST02Row
                Inherits ObroFen.Data.ModelRow

#Region "Base-Row..."

                Public Sub New(table As AKLIST02Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Child lookups below use this value as the REFPKEY key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, AKLIST02Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKLIST02Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, AKLIST02Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKLIST02Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.[Get](DirectCast(_container, AKLIST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKLIST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX and the two data columns below use the same cast-and-delegate pattern as
                ''' PKEY.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](DirectCast(_container, AKLIST02Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, AKLIST02Table).IDXColumn, value)
                    End Set
                End Property

                Public Property BDMERKEL As Integer
                    Get
                        Return Me.[Get](DirectCast(_container, AKLIST02Table).BDMERKELColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, AKLIST02Table).BDMERKELColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the column value, which is DateTime.MinValue when the default applies.
                ''' </summary>
                Public Property BDMERKDT As DateTime
                    Get
                        Return Me.[Get](DirectCast(_container, AKLIST02Table).BDMERKDTColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](DirectCast(_container, AKLIST02Table).BDMERKDTColumn, value)
                    End Set
                End Property

#End Region

#Region "Table-Relations..."

                ''' <summary>
                ''' Finds the linked BDMERKPERS row through the REFPKEY index, using this row's PKEY
                ''' as the key. When several rows match, only the first is returned. When none
                ''' matches, a read has a side effect: it builds a new sub-table row, links it and
                ''' adds it to the sub-table.
                ''' </summary>
                Public ReadOnly Property BDMERKPERS_Row As BDMERKPERSTable.BDMERKPERSRow
                    Get
                        ' Gets the child table by name and casts it; the cast throws if that name
                        ' maps to another table type.
                        Dim mtBDMERKPERS = DirectCast(GetSafeChildTableProperties("BDMERKPERS"), BDMERKPERSTable)
                        ' Index lookup on REFPKEY; the result can be empty, which the Count check
                        ' below handles.
                        Dim modelRows = mtBDMERKPERS.IndexContainer.GetIndex(mtBDMERKPERS.REFPKEYColumn).Rows(Me.PKEY)

                        If (modelRows.Count <> 0) Then
                            Return DirectCast(modelRows(0), BDMERKPERSTable.BDMERKPERSRow)
                        End If

                        ' nothing found!
                        Dim result As BDMERKPERSTable.BDMERKPERSRow

                        ' NewRow runs InitRow, which sets PKEY to the RowIdentifier; the next line
                        ' overwrites that value.
                        result = DirectCast(mtBDMERKPERS.NewRow(), BDMERKPERSTable.BDMERKPERSRow)

                        ' The "N" format gives 32 hexadecimal digits with no hyphens, so each
                        ' created child gets a new key.
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        ' This link is what lets later lookups through the REFPKEY index find the
                        ' row.
                        result.REFPKEY = Me.PKEY

                        ' The row is added only after both keys are set, so it enters the table
                        ' already linked to its parent.
                        mtBDMERKPERS.AddRow(result)

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Both getter and setter go through BDMERKPERS_Row, so either one can create the
                ''' child row. Example: if VALUEDB is "A" and VALUE is "B", setting "A" changes
                ''' nothing and VALUE stays "B". Setting "C" makes both "C".
                ''' </summary>
                Public Property BDMERKPERS As String
                    Get
                        Return BDMERKPERS_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates BDMERKPERS_Row once, so the comparison and both writes
                        ' hit the same child row, and a missing row is created at most once here.
                        With BDMERKPERS_Row
                            ' Writes happen only when Compare.String reports the stored value and
                            ' the new value as different.
                            If (Not Compare.[String].Invoke(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which the setter above keeps equal to VALUEDB until something
                ''' writes VALUE on its own.
                ''' </summary>
                Public ReadOnly Property BDMERKPERS_DESC As String
                    Get
                        Return BDMERKPERS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create logic as BDMERKPERS_Row, applied to K095AKLIIDTable with the
                ''' same REFPKEY link and key format.
                ''' </summary>
                Public ReadOnly Property K095AKLIID_Row As K095AKLIIDTable.K095AKLIIDRow
                    Get
                        Dim mtK095AKLIID = DirectCast(GetSafeChildTableProperties("K095AKLIID"), K095AKLIIDTable)
                        Dim modelRows = mtK095AKLIID.IndexContainer.GetIndex(mtK095AKLIID.REFPKEYColumn).Rows(Me.PKEY)

                        If (modelRows.Count <> 0) Then
                            Return DirectCast(modelRows(0), K095AKLIIDTable.K095AKLIIDRow)
                        End If

                        ' nothing found!
                        Dim result As K095AKLIIDTable.K095AKLIIDRow

                        result = DirectCast(mtK095AKLIID.NewRow(), K095AKLIIDTable.K095AKLIIDRow)

                        ' New 32-hex-digit key for the created row, replacing the RowIdentifier
                        ' set by NewRow.
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY

                        ' Added only after PKEY and REFPKEY are set, as for BDMERKPERS.
                        mtK095AKLIID.AddRow(result)

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB. A set writes VALUEDB and VALUE together, and only when
                ''' Compare.String reports a difference. Either access may create the child row.
                ''' </summary>
                Public Property K095AKLIID As String
                    Get
                        Return K095AKLIID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With K095AKLIID_Row
                            If (Not Compare.[String].Invoke(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the linked row, creating that row if none exists yet.
                ''' </summary>
                Public ReadOnly Property K095AKLIID_DESC As String
                    Get
                        Return K095AKLIID_Row.VALUE
                    End Get
                End Property

#End Region

            End Class

        End Class

        ''' <summary>
        ''' Sub-table holding one VALUE group per main row. It has no children of its own, and its
        ''' public constructor creates no relations.
        ''' </summary>
        Public Class BDMERKPERSTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Base-Table..."

            ''' <summary>
            ''' Own key for the row; REFPKEY holds the parent's PKEY and is the column the main
            ''' row's lookup indexes.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Bare instance used only by Clone: columns and InitClass, no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BDMERKPERS")

                ' create (and bind) columns for PO7BaseTable-structure...
                AddColumns()

                ' call InitClass to complete internal initialization of ModelTable...
                InitClass()
            End Sub

#End Region

#Region "Table-Relations..."

            ''' <summary>
            ''' Registered under the name "BDMERKPERS", which the parent's CreateRelation and row
            ''' lookups use.
            ''' </summary>
            Public Sub New(parentTable As AKLIST02Table)
                MyBase.New("BDMERKPERS", parentTable)

                ' create (and bind) columns for PO7BaseTable-structure...
                AddColumns()

                ' call InitClass to complete internal initialization of ModelTable...
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BDMERKPERSTable())
            End Function

            ''' <summary>
            ''' Adds all eight sub-table columns; CreateColumns binds five of them to view columns.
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

#End Region

            ''' <summary>
            ''' Fills the primary key from RowIdentifier, just as the main table does; the parent
            ''' may overwrite it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Does not add the row; AKLIST02Row.BDMERKPERS_Row calls AddRow after setting the
            ''' keys.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BDMERKPERSRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BDMERKPERSRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a sub-table, as opposed to the Main_Table kind of AKLIST02Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Sub_Table
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast _container to BDMERKPERSTable to reach each column.
            ''' </summary>
            Public Class BDMERKPERSRow
                Inherits ObroFen.Data.ModelRow

#Region "Base-Row..."

                Public Sub New(table As BDMERKPERSTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, BDMERKPERSTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BDMERKPERSTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, BDMERKPERSTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BDMERKPERSTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](DirectCast(_container, BDMERKPERSTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, BDMERKPERSTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what the parent exposes as BDMERKPERS_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.[Get](DirectCast(_container, BDMERKPERSTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BDMERKPERSTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](DirectCast(_container, BDMERKPERSTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BDMERKPERSTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](DirectCast(_container, BDMERKPERSTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BDMERKPERSTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](DirectCast(_container, BDMERKPERSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BDMERKPERSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what the parent exposes as BDMERKPERS; the parent's setter writes
                ''' this and VALUE together.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](DirectCast(_container, BDMERKPERSTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, BDMERKPERSTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class

        End Class

        ''' <summary>
        ''' Same layout and behaviour as BDMERKPERSTable, registered under the name "K095AKLIID".
        ''' </summary>
        Public Class K095AKLIIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Base-Table..."

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("K095AKLIID")

                ' create (and bind) columns for PO7BaseTable-structure...
                AddColumns()

                ' call InitClass to complete internal initialization of ModelTable...
                InitClass()
            End Sub

#End Region

#Region "Table-Relations..."

            ''' <summary>
            ''' Takes AKLIST02Table as parent; the name given here is the one CreateRelation and the
            ''' row lookups use.
            ''' </summary>
            Public Sub New(parentTable As AKLIST02Table)
                MyBase.New("K095AKLIID", parentTable)

                ' create (and bind) columns for PO7BaseTable-structure...
                AddColumns()

                ' call InitClass to complete internal initialization of ModelTable...
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New K095AKLIIDTable())
            End Function

            ''' <summary>
            ''' Adds the eight columns in declaration order, identical to the BDMERKPERS layout.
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

#End Region

            ''' <summary>
            ''' Sets the primary key to RowIdentifier; AKLIST02Row.K095AKLIID_Row then replaces it
            ''' with a GUID for rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates an unattached row; the caller must call AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K095AKLIIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(K095AKLIIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as Sub_Table, like BDMERKPERSTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Sub_Table
                End Get
            End Property

            ''' <summary>
            ''' Typed row for the K095AKLIID sub-table; each property casts _container to
            ''' K095AKLIIDTable.
            ''' </summary>
            Public Class K095AKLIIDRow
                Inherits ObroFen.Data.ModelRow

#Region "Base-Row..."

                Public Sub New(table As K095AKLIIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, K095AKLIIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, K095AKLIIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, K095AKLIIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, K095AKLIIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](DirectCast(_container, K095AKLIIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, K095AKLIIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by AKLIST02Row.K095AKLIID_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.[Get](DirectCast(_container, K095AKLIIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, K095AKLIIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](DirectCast(_container, K095AKLIIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, K095AKLIIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](DirectCast(_container, K095AKLIIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, K095AKLIIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](DirectCast(_container, K095AKLIIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, K095AKLIIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read and written by AKLIST02Row.K095AKLIID.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](DirectCast(_container, K095AKLIIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, K095AKLIIDTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class

        End Class

        Partial Public Class AKLIST02RowView
            Inherits ModelRowView

#Region "Columns-Domain(s)..."

            ''' <summary>
            ''' Each row-view property casts _container to AKLIST02View and passes through the view
            ''' column of the same name, so it needs CreateColumns to have run.
            ''' </summary>
            <DisplayName("BDMERKEL")>
            Public Property AKLIST02_BDMERKEL As Integer
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).AKLIST02_BDMERKELColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, AKLIST02View).AKLIST02_BDMERKELColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Declared as Date, which is the same type as the DateTime view column.
            ''' </summary>
            <DisplayName("BDMERKDT")>
            Public Property AKLIST02_BDMERKDT As Date
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).AKLIST02_BDMERKDTColumn)
                End Get
                Set(value As Date)
                    [Set](DirectCast(_container, AKLIST02View).AKLIST02_BDMERKDTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Shown as "BDMERKPERS_DESC" because VALUE is what AKLIST02Row.BDMERKPERS_DESC
            ''' returns.
            ''' </summary>
            <DisplayName("BDMERKPERS_DESC")>
            Public Property BDMERKPERS_VALUE As String
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).BDMERKPERS_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKLIST02View).BDMERKPERS_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("BDMERKPERS_VALUEFIC")>
            Public Property BDMERKPERS_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).BDMERKPERS_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKLIST02View).BDMERKPERS_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("BDMERKPERS_VALUEQMODE")>
            Public Property BDMERKPERS_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).BDMERKPERS_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKLIST02View).BDMERKPERS_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("BDMERKPERS_VALUEINFOCONDPARAM")>
            Public Property BDMERKPERS_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).BDMERKPERS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKLIST02View).BDMERKPERS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "BDMERKPERS" to match AKLIST02Row.BDMERKPERS, which reads VALUEDB. This
            ''' setter writes only VALUEDBColumn; unlike that row property, it does not copy the
            ''' value into VALUE itself.
            ''' </summary>
            <DisplayName("BDMERKPERS")>
            Public Property BDMERKPERS_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).BDMERKPERS_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKLIST02View).BDMERKPERS_VALUEDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Shown as "K095AKLIID_DESC", since it carries VALUE, the column
            ''' AKLIST02Row.K095AKLIID_DESC returns.
            ''' </summary>
            <DisplayName("K095AKLIID_DESC")>
            Public Property K095AKLIID_VALUE As String
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).K095AKLIID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKLIST02View).K095AKLIID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("K095AKLIID_VALUEFIC")>
            Public Property K095AKLIID_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).K095AKLIID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKLIST02View).K095AKLIID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("K095AKLIID_VALUEQMODE")>
            Public Property K095AKLIID_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).K095AKLIID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKLIST02View).K095AKLIID_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("K095AKLIID_VALUEINFOCONDPARAM")>
            Public Property K095AKLIID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).K095AKLIID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKLIST02View).K095AKLIID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "K095AKLIID" for VALUEDB. The setter writes only this one view column, not
            ''' VALUE.
            ''' </summary>
            <DisplayName("K095AKLIID")>
            Public Property K095AKLIID_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, AKLIST02View).K095AKLIID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKLIST02View).K095AKLIID_VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

    End Class

End Namespace
