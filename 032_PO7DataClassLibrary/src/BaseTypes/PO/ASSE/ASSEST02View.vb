' Defines a typed data model around the ASSEST02 table. It has a table class with key, reference
' and index columns, two child tables, and a view that shows values from the CLASSIFICATION_ID
' child as columns of each ASSEST02 row. When the ASSEST02 table is built under an ASSE table, it
' creates its child tables and links its PKEY to their REFPKEY columns. Row accessors then find
' child rows through a REFPKEY index keyed by the parent's PKEY, and some of them create missing
' rows with GUID keys. The view maps five child-table columns in CreateColumns, its row view reads
' and writes through them, and CreateView picks a view constructor from the parent row's runtime
' type.
Option Explicit On
Option Infer Off
Option Strict On
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports ObroFen.Attributes
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Constraints
Imports ObroFen.Data.Specialized

Imports PatConstants

Namespace BaseTypes.PO.ASSE
    Partial Public Class ASSEST02View
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' These five view columns are assigned only in CreateColumns, so until it has run the
        ''' matching public properties return Nothing.
        ''' </summary>
        Protected _CLASSIFICATION_ID_VALUEColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Builds a view over an ASSEST02 table with no parent row; CreateView uses this overload
        ''' when it is given no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As ASSEST02Table)
            MyBase.New("ASSE_ASSEST02", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row constructors differ only in the static type of the parent, and all
        ''' pass the same view name and the relation to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As PO.ASSE.ASSEView.ASSERowView, ByVal relation As ModelRelation)
            MyBase.New("ASSE_ASSEST02", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As PO.ASSE.ASSEView.ASSETable.ASSERow, ByVal relation As ModelRelation)
            MyBase.New("ASSE_ASSEST02", parentRow, relation)
        End Sub
        ''' <summary>
        ''' These two overloads take an ASSEST02 row or row view as parent, so an ASSEST02 view can
        ''' also sit below another ASSEST02 row through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As PO.ASSE.ASSEST02View.ASSEST02RowView, ByVal relation As ModelRelation)
            MyBase.New("ASSE_ASSEST02", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As PO.ASSE.ASSEST02View.ASSEST02Table.ASSEST02Row, ByVal relation As ModelRelation)
            MyBase.New("ASSE_ASSEST02", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Builds the view's five columns from the CLASSIFICATION_ID child table, which must
        ''' already be registered in _tables under that name whenever this runs.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' CType throws InvalidCastException if the entry found under CLASSIFICATION_ID is not
            ' a CLASSIFICATION_IDTable.
            Dim prntTable As CLASSIFICATION_IDTable = CType(_tables.Value("CLASSIFICATION_ID"), CLASSIFICATION_IDTable)
            ' Each view column pairs a name prefixed with CLASSIFICATION_ID_ with the matching
            ' column of the child table; the two Nothing arguments and the empty filter array are
            ' the same for all five.
            _CLASSIFICATION_ID_VALUEColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUE", _
                                                                                prntTable.VALUEColumn, _
                                                                                Nothing, _
                                                                                Nothing, _
                                                                                New ModelColumnFilter() {})
            Columns.Add(_CLASSIFICATION_ID_VALUEColumn)
            _CLASSIFICATION_ID_VALUEDBColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEDB", _
                                                                                prntTable.VALUEDBColumn, _
                                                                                Nothing, _
                                                                                Nothing, _
                                                                                New ModelColumnFilter() {})
            Columns.Add(_CLASSIFICATION_ID_VALUEDBColumn)
            _CLASSIFICATION_ID_VALUEFICColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEFIC", _
                                                                                prntTable.VALUEFICColumn, _
                                                                                Nothing, _
                                                                                Nothing, _
                                                                                New ModelColumnFilter() {})
            Columns.Add(_CLASSIFICATION_ID_VALUEFICColumn)
            _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEINFOCONDPARAM", _
                                                                                prntTable.VALUEINFOCONDPARAMColumn, _
                                                                                Nothing, _
                                                                                Nothing, _
                                                                                New ModelColumnFilter() {})
            Columns.Add(_CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn)
            _CLASSIFICATION_ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEQMODE", _
                                                                                prntTable.VALUEQMODEColumn, _
                                                                                Nothing, _
                                                                                Nothing, _
                                                                                New ModelColumnFilter() {})
            Columns.Add(_CLASSIFICATION_ID_VALUEQMODEColumn)
        End Sub

        ''' <summary>
        ''' These read-only accessors expose the fields set in CreateColumns, and ASSEST02RowView
        ''' reads and writes its values through them.
        ''' </summary>
        Public ReadOnly Property CLASSIFICATION_ID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property CLASSIFICATION_ID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property CLASSIFICATION_ID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property CLASSIFICATION_ID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEQMODEColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps a table row in the typed row view; the CType throws InvalidCastException when
        ''' innerRow is not an ASSEST02Row, so this view fits only rows of ASSEST02Table.
        ''' </summary>
        Protected Overloads Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New PO.ASSE.ASSEST02View.ASSEST02RowView(Me, CType(innerRow, PO.ASSE.ASSEST02View.ASSEST02Table.ASSEST02Row))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow creates, so the two change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PO.ASSE.ASSEST02View.ASSEST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Owns six columns of its own. When built under an ASSE table, it also owns the
        ''' ASSEST02ST01 and CLASSIFICATION_ID child tables, joined on PKEY to REFPKEY.
        ''' </summary>
        Public Class ASSEST02Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' PKEY is the only one of these columns flagged IsPKey; the child accessors below look
            ''' up children by its value, and child rows store it in their REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' Used by Clone: adds the columns but, unlike the public constructor, creates no child
            ''' tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ASSEST02")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' The steps run in a fixed order: columns, child tables, then relations that find
            ''' those tables and the PKEY column by name, and InitClass last. A relation created
            ''' before its child table or column exists would have nothing to point at.
            ''' </summary>
            Public Sub New(ByVal parentTable As PO.ASSE.ASSEView.ASSETable)
                MyBase.New("ASSEST02", parentTable)
                AddColumns()
                ' CreateChildTables is Overridable, but the relations below still expect tables
                ' named ASSEST02ST01 and CLASSIFICATION_ID with a REFPKEY column.
                CreateChildTables()
                ' Links this table's PKEY to ASSEST02ST01.REFPKEY under the name CLASSELEMENTS;
                ' the next call links PKEY to CLASSIFICATION_ID.REFPKEY the same way.
                CreateRelation( _
                    "CLASSELEMENTS", _
                    Columns.Column("PKEY"), _
                    MyBase.Column("ASSEST02ST01", "REFPKEY"), True)
                CreateRelation( _
                    "ASSEST02_CLASSIFICATION_ID", _
                    Columns.Column("PKEY"), _
                    MyBase.Column("CLASSIFICATION_ID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parameterless constructor, so it gets the columns but no
            ''' child tables or relations unless InitClone supplies them.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ASSEST02Table)
            End Function
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
            End Sub
            ''' <summary>
            ''' The new tables are held only in locals, so they are kept only by whatever their
            ''' constructors do with this table as parent; the relation calls that follow rely on
            ''' that.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim elementsTable As New PO.ASSE.ASSEST02ST01View.ASSEST02ST01Table(Me)
                Dim classificationTable As New PO.ASSE.ASSEST02View.CLASSIFICATION_IDTable(Me)
            End Sub
            ''' <summary>
            ''' Picks the view constructor by the parent row's runtime type. Each of the four known
            ''' row types gets its own overload, and any other type falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row the relation argument is ignored and the view covers this
                ' table directly.
                If parentRow Is Nothing Then
                    Return New PO.ASSE.ASSEST02View(Me)
                End If
                If TypeOf parentRow Is PO.ASSE.ASSEView.ASSERowView Then
                    Return New PO.ASSE.ASSEST02View(DirectCast(parentRow, PO.ASSE.ASSEView.ASSERowView), parentRelation)
                End If
                If TypeOf parentRow Is PO.ASSE.ASSEView.ASSETable.ASSERow Then
                    Return New PO.ASSE.ASSEST02View(DirectCast(parentRow, PO.ASSE.ASSEView.ASSETable.ASSERow), parentRelation)
                End If
                If TypeOf parentRow Is PO.ASSE.ASSEST02View.ASSEST02RowView Then
                    Return New PO.ASSE.ASSEST02View(DirectCast(parentRow, PO.ASSE.ASSEST02View.ASSEST02RowView), parentRelation)
                End If
                If TypeOf parentRow Is PO.ASSE.ASSEST02View.ASSEST02Table.ASSEST02Row Then
                    Return New PO.ASSE.ASSEST02View(DirectCast(parentRow, PO.ASSE.ASSEST02View.ASSEST02Table.ASSEST02Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier before NewRow hands the row out.
            ''' The child accessors below then set PKEY again to a GUID right after calling NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ASSEST02Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PO.ASSE.ASSEST02View.ASSEST02Table.ASSEST02Row)
                End Get
            End Property
            ''' <summary>
            ''' Reports RealTable, while CLASSIFICATION_IDTable reports Sub11ChldTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.RealTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row: each property casts _container to ASSEST02Table and goes through that
            ''' table's column field, so the row must belong to an ASSEST02Table.
            ''' </summary>
            Public Class ASSEST02Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As ASSEST02Table)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST02Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ASSEST02Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ASSEST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ASSEST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ASSEST02Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](DirectCast(_container, ASSEST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ASSEST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, ASSEST02Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, ASSEST02Table).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Default indexed property, so row(i) returns the i-th ASSEST02ST01 child whose
                ''' REFPKEY equals this row's PKEY. With ensureRow False a missing position gives
                ''' Nothing; with True, rows are appended until the position exists, and the last
                ''' one created is returned.
                ''' </summary>
                Default Public ReadOnly Property ASSEST02ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row
                    Get

                        ' Finds the child table by the name ASSEST02ST01; the CType requires it to
                        ' be an ASSEST02ST01Table.
                        Dim RChld As ASSEST02ST01View.ASSEST02ST01Table = CType(GetSafeChildTableProperties("ASSEST02ST01"), ASSEST02ST01View.ASSEST02ST01Table)
                        ' Selects children through the REFPKEY index by this row's PKEY; rowIndex
                        ' counts positions in this collection.
                        Dim RowColl As ModelRowCollection = RChld.IndexContainer.GetIndex(RChld.REFPKEYColumn).Rows(PKEY)

                        ' Count greater than rowIndex means the position exists. For example, with
                        ' 3 children, indexes 0 to 2 return rows and index 3 goes to the ensureRow
                        ' branch.
                        If RowColl.Count > rowIndex Then
                            Return DirectCast(RowColl(rowIndex), ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row)
                        ElseIf ensureRow Then
                            Dim RC As ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row = Nothing
                            ' Each pass adds one child with a new GUID key, this row's PKEY as
                            ' REFPKEY, and IDX equal to the count before adding. The loop ends
                            ' only when RowColl.Count exceeds rowIndex, which relies on AddRow
                            ' making the new row appear in RowColl. Example: one existing child
                            ' and rowIndex 2 adds rows with IDX 1 and 2 and returns the IDX 2 row.
                            Do
                                RC = DirectCast(RChld.NewRow(), ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row)
                                ' ToString("N") gives the GUID as 32 hex digits without hyphens.
                                RC.PKEY = Guid.NewGuid.ToString("N")
                                RC.REFPKEY = PKEY
                                RC.IDX = RowColl.Count
                                RChld.AddRow(RC)
                            Loop Until RowColl.Count > rowIndex
                            Return RC
                        End If
                        ' Reached only when the position is missing and ensureRow is False.
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Returns the same children as the default property, from the same REFPKEY index,
                ''' but never creates rows.
                ''' </summary>
                Public ReadOnly Property ASSEST02ST01_Rows As IEnumerable(Of ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row)
                    Get
                        Dim RChld As ASSEST02ST01View.ASSEST02ST01Table = CType(GetSafeChildTableProperties("ASSEST02ST01"), ASSEST02ST01View.ASSEST02ST01Table)
                        Return RChld.IndexContainer.GetIndex(RChld.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Returns the CLASSIFICATION_ID child for this row, taking index 0 if several
                ''' share this PKEY. If none exists, even a read creates and adds one, so reading
                ''' CLASSIFICATION_ID or CLASSIFICATION_ID_DESC can add a row to the child table.
                ''' </summary>
                Public ReadOnly Property CLASSIFICATION_ID_Row() As PO.ASSE.ASSEST02View.CLASSIFICATION_IDTable.CLASSIFICATION_IDRow
                    Get
                        Dim RChld As PO.ASSE.ASSEST02View.CLASSIFICATION_IDTable = CType(GetSafeChildTableProperties("CLASSIFICATION_ID"), PO.ASSE.ASSEST02View.CLASSIFICATION_IDTable)
                        Dim RowColl As ModelRowCollection = RChld.IndexContainer.GetIndex(RChld.REFPKEYColumn).Rows(PKEY)

                        If RowColl.Count <> 0 Then
                            Return DirectCast(RowColl(0), PO.ASSE.ASSEST02View.CLASSIFICATION_IDTable.CLASSIFICATION_IDRow)
                        Else
                            ' Only PKEY and REFPKEY are set before AddRow; IDX keeps whatever
                            ' NewRow gave it.
                            Dim RC As PO.ASSE.ASSEST02View.CLASSIFICATION_IDTable.CLASSIFICATION_IDRow = DirectCast(RChld.NewRow(), PO.ASSE.ASSEST02View.CLASSIFICATION_IDTable.CLASSIFICATION_IDRow)
                            RC.PKEY = Guid.NewGuid.ToString("N")
                            RC.REFPKEY = PKEY
                            RChld.AddRow(RC)
                            Return RC
                        End If

                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes VALUEDB on the CLASSIFICATION_ID child row, which is created
                ''' first if missing.
                ''' </summary>
                Public Property CLASSIFICATION_ID() As String
                    Get
                        Return CLASSIFICATION_ID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With CLASSIFICATION_ID_Row
                            ' Writes only when Compare.String reports the stored VALUEDB and the
                            ' new value as unequal, so assigning the current value again changes
                            ' nothing.
                            If Not Compare.String.Invoke(.VALUEDB, value) Then
                                ' VALUEDB and VALUE receive the same value, so
                                ' CLASSIFICATION_ID_DESC returns what was written here until VALUE
                                ' is changed elsewhere. VALUEFIC, VALUEQMODE and
                                ' VALUEINFOCONDPARAM are left untouched.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE from the same child row and, like CLASSIFICATION_ID, creates that
                ''' row when none exists.
                ''' </summary>
                Public ReadOnly Property CLASSIFICATION_ID_DESC() As String
                    Get
                        Return CLASSIFICATION_ID_Row.VALUE
                    End Get
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Child table of CLASSIFICATION_ID rows, each tied to an ASSEST02 row by REFPKEY. The
        ''' parent's accessor reads it as one row per parent by taking index 0.
        ''' </summary>
        Public Class CLASSIFICATION_IDTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' PKEY, REFPKEY and IDX match the ASSEST02 table's key layout; the five VALUE columns
            ''' carry the data that the view maps into its CLASSIFICATION_ID_ columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            Protected Sub New()
                MyBase.New("CLASSIFICATION_ID")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Unlike ASSEST02Table, this table creates no child tables or relations; the relation
            ''' from the parent is made in the ASSEST02Table constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As PO.ASSE.ASSEST02View.ASSEST02Table)
                MyBase.New("CLASSIFICATION_ID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Built from the parameterless constructor, as in ASSEST02Table.Clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CLASSIFICATION_IDTable)
            End Function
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
            ''' <summary>
            ''' Seeds the key with RowIdentifier, as in ASSEST02Table.InitRow; CLASSIFICATION_ID_Row
            ''' replaces it with a GUID right after NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CLASSIFICATION_IDRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PO.ASSE.ASSEST02View.CLASSIFICATION_IDTable.CLASSIFICATION_IDRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Sub11ChldTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties read and write through the CLASSIFICATION_IDTable column
            ''' fields, so _container must be a CLASSIFICATION_IDTable.
            ''' </summary>
            Public Class CLASSIFICATION_IDRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As CLASSIFICATION_IDTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the value that ASSEST02Row.CLASSIFICATION_ID compares against before
                ''' it writes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class ASSEST02RowView
            Inherits ObroFen.Data.ModelRowView
            ''' <summary>
            ''' Each property casts _container to ASSEST02View and goes through that view's column.
            ''' The display names follow ASSEST02Row: the VALUE column shows as
            ''' CLASSIFICATION_ID_DESC and the VALUEDB column shows as CLASSIFICATION_ID, the row
            ''' properties that read those same values.
            ''' </summary>
            <DisplayName("CLASSIFICATION_ID_DESC")> _
            Public Property CLASSIFICATION_ID_VALUE() As String
                Get
                    ' Reads through the view column that CreateColumns tied to the child table's
                    ' VALUE column.
                    Return [Get](Of String)(DirectCast(_container, ASSEST02View).CLASSIFICATION_ID_VALUEColumn)
                End Get
                Set(ByVal propValue As String)
                    [Set](Of String)(DirectCast(_container, ASSEST02View).CLASSIFICATION_ID_VALUEColumn, propValue)
                End Set
            End Property
            ''' <summary>
            ''' The setter names only the VALUEDB view column; it does not repeat the paired update
            ''' of VALUE that ASSEST02Row.CLASSIFICATION_ID performs.
            ''' </summary>
            <DisplayName("CLASSIFICATION_ID")> _
            Public Property CLASSIFICATION_ID_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ASSEST02View).CLASSIFICATION_ID_VALUEDBColumn)
                End Get
                Set(ByVal propValue As String)
                    [Set](Of String)(DirectCast(_container, ASSEST02View).CLASSIFICATION_ID_VALUEDBColumn, propValue)
                End Set
            End Property
            ''' <summary>
            ''' The remaining three properties keep their own names as display names.
            ''' </summary>
            <DisplayName("CLASSIFICATION_ID_VALUEFIC")> _
            Public Property CLASSIFICATION_ID_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ASSEST02View).CLASSIFICATION_ID_VALUEFICColumn)
                End Get
                Set(ByVal propValue As String)
                    [Set](Of String)(DirectCast(_container, ASSEST02View).CLASSIFICATION_ID_VALUEFICColumn, propValue)
                End Set
            End Property
            <DisplayName("CLASSIFICATION_ID_VALUEINFOCONDPARAM")> _
            Public Property CLASSIFICATION_ID_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ASSEST02View).CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal propValue As String)
                    [Set](Of String)(DirectCast(_container, ASSEST02View).CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn, propValue)
                End Set
            End Property
            <DisplayName("CLASSIFICATION_ID_VALUEQMODE")> _
            Public Property CLASSIFICATION_ID_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, ASSEST02View).CLASSIFICATION_ID_VALUEQMODEColumn)
                End Get
                Set(ByVal propValue As String)
                    [Set](Of String)(DirectCast(_container, ASSEST02View).CLASSIFICATION_ID_VALUEQMODEColumn, propValue)
                End Set
            End Property
        End Class
    End Class
End Namespace
