' Defines a typed data model for AKTEST11 records, their PRIOLD and PRIOUZ child tables, and a
' flat view that joins all three. When AKTEST11Table is built under an AKTE parent table, it
' creates both child tables and relates each child's REFPKEY to the record's PKEY. AKTEST11Row
' exposes typed accessors, plus PRIOLD and PRIOUZ shortcuts that find or create the first linked
' child row and keep its VALUEDB and VALUE in step. AKTEST11View binds view columns to columns of
' the three tables, and its AKTEST11RowView rows read and write through those view columns. Views
' come from AKTEST11Table.CreateView, which picks the AKTEST11View constructor that matches the
' runtime type of the parent row.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEST11View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View columns for the AKTEST11 record fields. Each is assigned in CreateColumns and holds
    ''' Nothing until then. The public properties below return these same instances.
    ''' </summary>
    Protected _AKTEST11_PRIOAZColumn As ModelColumn(Of String, String)
    Protected _AKTEST11_PRIODTColumn As ModelColumn(Of DateTime, DateTime)
    Protected _AKTEST11_PRIOTEILColumn As ModelColumn(Of Boolean?, Boolean?)
    Protected _AKTEST11_PRIOBLGVRHColumn As ModelColumn(Of Boolean?, Boolean?)
    Protected _AKTEST11_PRIODASCODEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' View columns taken from the PRIOLD and PRIOUZ child tables, so one view row carries both the
    ''' record fields and its linked child values. PRIOUZ has no VALUE1 or VALUE2 counterparts
    ''' because PRIOUZTable defines no such columns.
    ''' </summary>
    Protected _PRIOLD_VALUEColumn As ModelColumn(Of String, String)
    Protected _PRIOLD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PRIOLD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PRIOLD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PRIOLD_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PRIOLD_VALUE1Column As ModelColumn(Of String, String)
    Protected _PRIOLD_VALUE2Column As ModelColumn(Of String, String)
    Protected _PRIOUZ_VALUEColumn As ModelColumn(Of String, String)
    Protected _PRIOUZ_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PRIOUZ_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PRIOUZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PRIOUZ_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' create sibling view from modeltable
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST11Table)
        ' Sibling view over the whole table. AKTEST11Table.CreateView uses this overload when it
        ' is given no parent row.
        MyBase.New("AKTE_AKTEST11", mt)
    End Sub

    ''' <summary>
    ''' create subview from parent model row view
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
        ' Subview under a parent AKTE row view and the given relation. CreateView picks this
        ' overload when parentRow is an AKTERowView.
        MyBase.New("AKTE_AKTEST11", parentRow, relation)
    End Sub

    ''' <summary>
    ''' create subview from parent model row 
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
        ' Same as the overload above, but for a plain AKTERow rather than its row view. CreateView
        ' chooses it by the runtime type of parentRow.
        MyBase.New("AKTE_AKTEST11", parentRow, relation)
    End Sub

    ''' <summary>
    ''' create subview from parent model row view
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST11RowView, ByVal relation As ModelRelation)
        ' Subview whose parent is another AKTEST11 row view. CreateView picks this overload when
        ' parentRow is an AKTEST11RowView.
        MyBase.New("AKTE_AKTEST11", parentRow, relation)
    End Sub


    ''' <summary>
    ''' create subview from parent model row 
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST11Table.AKTEST11Row, ByVal relation As ModelRelation)
        ' Subview whose parent is a plain AKTEST11Row, the last typed case that CreateView checks
        ' before falling back to the base class.
        MyBase.New("AKTE_AKTEST11", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's column set by binding each view column to a column of the AKTEST11, PRIOLD
    ''' or PRIOUZ table found by name in _tables. The Add calls fix the order of Columns: first the
    ''' five record fields, then seven PRIOLD columns, then five PRIOUZ columns. PKEY, REFPKEY,
    ''' REFPKEYMAIN and IDX are not exposed through this view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The keys are the same names the three tables pass to their base constructors. DirectCast
        ' throws InvalidCastException if the table stored under a key is of another type.
        Dim tmt As AKTEST11Table = DirectCast(_tables.Value("AKTEST11"), AKTEST11Table)
        Dim tmtPRIOLD As PRIOLDTable = DirectCast(_tables.Value("PRIOLD"), PRIOLDTable)
        Dim tmtPRIOUZ As PRIOUZTable = DirectCast(_tables.Value("PRIOUZ"), PRIOUZTable)
        ' Each view column name is prefixed with its source table, e.g. PRIOAZ of AKTEST11 becomes
        ' AKTEST11_PRIOAZ. This keeps names distinct where PRIOLD and PRIOUZ share column names
        ' such as VALUE and VALUEDB.
        _AKTEST11_PRIOAZColumn = New ModelColumn(Of String, String)("AKTEST11_PRIOAZ", tmt.PRIOAZColumn)
        Columns.Add(_AKTEST11_PRIOAZColumn)
        _AKTEST11_PRIODTColumn = New ModelColumn(Of DateTime, DateTime)("AKTEST11_PRIODT", tmt.PRIODTColumn)
        Columns.Add(_AKTEST11_PRIODTColumn)
        _AKTEST11_PRIOTEILColumn = New ModelColumn(Of Boolean?, Boolean?)("AKTEST11_PRIOTEIL", tmt.PRIOTEILColumn)
        Columns.Add(_AKTEST11_PRIOTEILColumn)
        _AKTEST11_PRIOBLGVRHColumn = New ModelColumn(Of Boolean?, Boolean?)("AKTEST11_PRIOBLGVRH", tmt.PRIOBLGVRHColumn)
        Columns.Add(_AKTEST11_PRIOBLGVRHColumn)
        _AKTEST11_PRIODASCODEColumn = New ModelColumn(Of String, String)("AKTEST11_PRIODASCODE", tmt.PRIODASCODEColumn)
        Columns.Add(_AKTEST11_PRIODASCODEColumn)

        ' Both child tables contribute a VALUE column. The PRIOLD_ and PRIOUZ_ prefixes keep the
        ' two view columns apart.
        _PRIOLD_VALUEColumn = New ModelColumn(Of String, String)("PRIOLD_VALUE", tmtPRIOLD.VALUEColumn)
        Columns.Add(_PRIOLD_VALUEColumn)
        _PRIOLD_VALUEFICColumn = New ModelColumn(Of String, String)("PRIOLD_VALUEFIC", tmtPRIOLD.VALUEFICColumn)
        Columns.Add(_PRIOLD_VALUEFICColumn)
        _PRIOLD_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRIOLD_VALUEQMODE", tmtPRIOLD.VALUEQMODEColumn)
        Columns.Add(_PRIOLD_VALUEQMODEColumn)
        _PRIOLD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRIOLD_VALUEINFOCONDPARAM", tmtPRIOLD.VALUEINFOCONDPARAMColumn)
        Columns.Add(_PRIOLD_VALUEINFOCONDPARAMColumn)
        _PRIOLD_VALUEDBColumn = New ModelColumn(Of String, String)("PRIOLD_VALUEDB", tmtPRIOLD.VALUEDBColumn)
        Columns.Add(_PRIOLD_VALUEDBColumn)
        _PRIOLD_VALUE1Column = New ModelColumn(Of String, String)("PRIOLD_VALUE1", tmtPRIOLD.VALUE1Column)
        Columns.Add(_PRIOLD_VALUE1Column)
        _PRIOLD_VALUE2Column = New ModelColumn(Of String, String)("PRIOLD_VALUE2", tmtPRIOLD.VALUE2Column)
        Columns.Add(_PRIOLD_VALUE2Column)
        _PRIOUZ_VALUEColumn = New ModelColumn(Of String, String)("PRIOUZ_VALUE", tmtPRIOUZ.VALUEColumn)
        Columns.Add(_PRIOUZ_VALUEColumn)
        _PRIOUZ_VALUEFICColumn = New ModelColumn(Of String, String)("PRIOUZ_VALUEFIC", tmtPRIOUZ.VALUEFICColumn)
        Columns.Add(_PRIOUZ_VALUEFICColumn)
        _PRIOUZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRIOUZ_VALUEQMODE", tmtPRIOUZ.VALUEQMODEColumn)
        Columns.Add(_PRIOUZ_VALUEQMODEColumn)
        _PRIOUZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRIOUZ_VALUEINFOCONDPARAM", tmtPRIOUZ.VALUEINFOCONDPARAMColumn)
        Columns.Add(_PRIOUZ_VALUEINFOCONDPARAMColumn)
        _PRIOUZ_VALUEDBColumn = New ModelColumn(Of String, String)("PRIOUZ_VALUEDB", tmtPRIOUZ.VALUEDBColumn)
        Columns.Add(_PRIOUZ_VALUEDBColumn)

    End Sub


    ''' <summary>
    ''' These read-only accessors expose the columns built in CreateColumns. AKTEST11RowView goes
    ''' through them to locate every value, so they return Nothing if read before CreateColumns has
    ''' run.
    ''' </summary>
    Public ReadOnly Property AKTEST11_PRIOAZColumn As ModelColumn(Of String, String)
        Get
            Return _AKTEST11_PRIOAZColumn
        End Get
    End Property
    Public ReadOnly Property AKTEST11_PRIODTColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _AKTEST11_PRIODTColumn
        End Get
    End Property
    Public ReadOnly Property AKTEST11_PRIOTEILColumn As ModelColumn(Of Boolean?, Boolean?)
        Get
            Return _AKTEST11_PRIOTEILColumn
        End Get
    End Property
    Public ReadOnly Property AKTEST11_PRIOBLGVRHColumn As ModelColumn(Of Boolean?, Boolean?)
        Get
            Return _AKTEST11_PRIOBLGVRHColumn
        End Get
    End Property
    Public ReadOnly Property AKTEST11_PRIODASCODEColumn As ModelColumn(Of String, String)
        Get
            Return _AKTEST11_PRIODASCODEColumn
        End Get
    End Property


    ''' <summary>
    ''' PRIOLD-side accessors. Each returns the field that CreateColumns bound to the matching
    ''' PRIOLDTable column.
    ''' </summary>
    Public ReadOnly Property PRIOLD_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _PRIOLD_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property PRIOLD_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _PRIOLD_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property PRIOLD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _PRIOLD_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property PRIOLD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _PRIOLD_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property PRIOLD_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _PRIOLD_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property PRIOLD_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _PRIOLD_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property PRIOLD_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _PRIOLD_VALUE2Column
        End Get
    End Property
    ''' <summary>
    ''' PRIOUZ-side accessors. Each returns the field that CreateColumns bound to the matching
    ''' PRIOUZTable column.
    ''' </summary>
    Public ReadOnly Property PRIOUZ_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _PRIOUZ_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property PRIOUZ_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _PRIOUZ_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property PRIOUZ_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _PRIOUZ_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property PRIOUZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _PRIOUZ_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property PRIOUZ_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _PRIOUZ_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' create typed row instances
    ''' </summary>
    ''' <param name="innerRow"></param>
    ''' <returns></returns>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' Wraps each inner row as an AKTEST11RowView tied to this view. The cast requires the
        ' inner row to be an AKTEST11Row; any other row type raises InvalidCastException.
        Return New AKTEST11RowView(Me, DirectCast(innerRow, AKTEST11Table.AKTEST11Row))
    End Function

    ''' <summary>
    ''' type of contained row instances
    ''' </summary>
    ''' <returns></returns>
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' Must agree with the type that NewRow creates.
            Return GetType(AKTEST11RowView)
        End Get
    End Property

    ''' <summary>
    ''' datacontainer model of corresponding table
    ''' </summary>
    Public Class AKTEST11Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' IsPKey marks PKEY as the primary key. InitRow writes the row identifier into the primary
        ''' key column, and PRIOLD and PRIOUZ child rows point at this value through their REFPKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly PRIOAZColumn As New ModelColumn(Of String)("PRIOAZ")
        Public ReadOnly PRIODTColumn As New ModelColumn(Of DateTime)("PRIODT")
        Public ReadOnly PRIOTEILColumn As New ModelColumn(Of Boolean?)("PRIOTEIL")
        Public ReadOnly PRIOBLGVRHColumn As New ModelColumn(Of Boolean?)("PRIOBLGVRH")
        Public ReadOnly PRIODASCODEColumn As New ModelColumn(Of String)("PRIODASCODE")

        ''' <summary>
        ''' Constructor used by Clone. It adds the columns but creates neither child tables nor
        ''' relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST11")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Full constructor under an AKTE parent. It adds columns first, then the PRIOLD and PRIOUZ
        ''' child tables, then the two relations, and InitClass runs once all of these are in place.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New("AKTEST11", parentTable)

            AddColumns()

            ' Child tables must exist before the relations below, which look up the children's
            ' REFPKEY columns by table name.
            CreateChildTables()

            ' Relates this table's PKEY to REFPKEY in each child table. PRIOLD_Row and PRIOUZ_Row
            ' search the child tables by the same pair of values.
            CreateRelation("AKTEST11_PRIOLD", Columns.Column("PKEY"), Column("PRIOLD", "REFPKEY"), True)
            CreateRelation("AKTEST11_PRIOUZ", Columns.Column("PKEY"), Column("PRIOUZ", "REFPKEY"), True)

            InitClass()
        End Sub

        ''' <summary>
        ''' The new instance comes from the protected constructor, which sets up columns only.
        ''' Anything more the copy receives comes from InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTEST11Table)
        End Function

        ''' <summary>
        ''' The Add order defines the column order of the table.
        ''' </summary>
        Protected Sub AddColumns()
            '  create and add the columns

            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(PRIOAZColumn)
            Columns.Add(PRIODTColumn)
            Columns.Add(PRIOTEILColumn)
            Columns.Add(PRIOBLGVRHColumn)
            Columns.Add(PRIODASCODEColumn)
        End Sub

        ''' <summary>
        ''' Each child table receives Me, which it hands to its base constructor as parent table.
        ''' The locals are not used further. The method is Overridable, so a subclass can change
        ''' which child tables are created.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim tmpPRIOLD As New PRIOLDTable(Me)
            Dim tmpPRIOUZ As New PRIOUZTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses the AKTEST11View constructor by the runtime type of parentRow. With no parent
        ''' row it returns a view over the whole table; any type not listed falls through to the
        ''' base implementation. For example, an AKTEST11Row parent skips the first four tests and
        ''' takes the last branch.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST11View(Me)
            ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New AKTEST11View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST11View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST11RowView Then
                Return New AKTEST11View(DirectCast(parentRow, AKTEST11RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST11Table.AKTEST11Row Then
                Return New AKTEST11View(DirectCast(parentRow, AKTEST11Table.AKTEST11Row), parentRelation)
            End If

            ' Reached only for parent row types that none of the branches above match.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' New rows get their own row identifier as primary key. PRIOLD_Row and PRIOUZ_Row later
        ''' overwrite a child row's PKEY with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row made here passes through InitRow, so PKEY is already set when the row is
        ''' returned.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST11Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST11Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table as a ChildTable, whereas PRIOLD and PRIOUZ report PropertyTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ChildTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row of AKTEST11Table. Each property reads or writes a column of the containing
        ''' table through the base Get and Set. The PRIOLD and PRIOUZ members reach into the child
        ''' tables, keyed by this row's PKEY.
        ''' </summary>
        Public Class AKTEST11Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AKTEST11Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' _container is cast to AKTEST11Table on every access to reach the typed column field.
            ''' A row held by any other container type fails with InvalidCastException.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, AKTEST11Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, AKTEST11Table).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, AKTEST11Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, AKTEST11Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](Of String)(DirectCast(_container, AKTEST11Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, AKTEST11Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, AKTEST11Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, AKTEST11Table).IDXColumn, value)
                End Set
            End Property
            Public Property PRIOAZ As String
                Get
                    Return [Get](Of String)(DirectCast(_container, AKTEST11Table).PRIOAZColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, AKTEST11Table).PRIOAZColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' PRIODT is a non-nullable DateTime here and in the view, while PRIOTEIL and
            ''' PRIOBLGVRH are Boolean? and can hold Nothing.
            ''' </summary>
            Public Property PRIODT As DateTime
                Get
                    Return [Get](Of DateTime)(DirectCast(_container, AKTEST11Table).PRIODTColumn)
                End Get
                Set(value As DateTime)
                    [Set](Of DateTime)(DirectCast(_container, AKTEST11Table).PRIODTColumn, value)
                End Set
            End Property
            Public Property PRIOTEIL As Boolean?
                Get
                    Return [Get](Of Boolean?)(DirectCast(_container, AKTEST11Table).PRIOTEILColumn)
                End Get
                Set(value As Boolean?)
                    [Set](Of Boolean?)(DirectCast(_container, AKTEST11Table).PRIOTEILColumn, value)
                End Set
            End Property
            Public Property PRIOBLGVRH As Boolean?
                Get
                    Return [Get](Of Boolean?)(DirectCast(_container, AKTEST11Table).PRIOBLGVRHColumn)
                End Get
                Set(value As Boolean?)
                    [Set](Of Boolean?)(DirectCast(_container, AKTEST11Table).PRIOBLGVRHColumn, value)
                End Set
            End Property
            Public Property PRIODASCODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, AKTEST11Table).PRIODASCODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, AKTEST11Table).PRIODASCODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Find-or-create: returns the first PRIOLD row whose REFPKEY equals this row's PKEY,
            ''' or else creates, adds and returns one. Reading this property, or PRIOLD or
            ''' PRIOLD_DESC, can therefore add a row to the PRIOLD table.
            ''' </summary>
            Public ReadOnly Property PRIOLD_Row As PRIOLDTable.PRIOLDRow
                Get
                    ' create subrow under containing row and the primary key column of the subtable is already filled
                    Dim t = DirectCast(GetSafeChildTableProperties("PRIOLD"), PRIOLDTable)
                    ' The lookup goes through the REFPKEY index of the child table, matching the
                    ' relation set up in the AKTEST11Table constructor. If several rows match,
                    ' only the first is used.
                    Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    If rows.Count <> 0 Then
                        Return DirectCast(rows.Item(0), PRIOLDTable.PRIOLDRow)
                    End If

                    ' NewRow runs InitRow, which sets PKEY to the row identifier; the next line
                    ' replaces that value with a fresh GUID.
                    Dim result = DirectCast(t.NewRow(), PRIOLDTable.PRIOLDRow)
                    ' Format N gives 32 hex digits without hyphens, e.g.
                    ' a1b2c3d4-0000-4e5f-8a9b-112233445566 becomes
                    ' a1b2c3d400004e5f8a9b112233445566.
                    result.PKEY = System.Guid.NewGuid.ToString("N")
                    ' REFPKEY ties the new child row to this row, which is the value the index
                    ' lookup above searches on in later reads.
                    result.REFPKEY = PKEY
                    t.AddRow(result)

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' PRIOLD is the value stored in the child row's VALUEDB, while PRIOLD_DESC returns
            ''' VALUE of the same row. Both getters go through PRIOLD_Row and may create the child
            ''' row.
            ''' </summary>
            Public Property PRIOLD As String
                Get
                    Return PRIOLD_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim r = PRIOLD_Row
                    ' Only a real change is applied, with CommonFunctions.Compare.String deciding
                    ' equality. Assigning an equal value leaves VALUE, VALUE1 and VALUE2 as they
                    ' are.
                    If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        ' VALUE is reset to the raw value. For example, setting PRIOLD to X when
                        ' VALUEDB was Y makes both VALUEDB and VALUE equal to X.
                        r.VALUE = value
                        ' VALUE1 and VALUE2 become Nothing on every change. The PRIOUZ setter has
                        ' no such step because PRIOUZTable lacks those columns.
                        r.VALUE1 = Nothing
                        r.VALUE2 = Nothing
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the linked PRIOLD row. The setter above keeps VALUE equal to
            ''' VALUEDB until other code writes VALUE directly.
            ''' </summary>
            Public ReadOnly Property PRIOLD_DESC As String
                Get
                    Return PRIOLD_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create logic as PRIOLD_Row, applied to the PRIOUZ child table: the
            ''' first row with a matching REFPKEY, or a new row with a GUID key.
            ''' </summary>
            Public ReadOnly Property PRIOUZ_Row As PRIOUZTable.PRIOUZRow
                Get
                    ' create subrow under containing row and the primary key column of the subtable is already filled
                    Dim t = DirectCast(GetSafeChildTableProperties("PRIOUZ"), PRIOUZTable)
                    Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    If rows.Count <> 0 Then
                        Return DirectCast(rows.Item(0), PRIOUZTable.PRIOUZRow)
                    End If
                    Dim result = DirectCast(t.NewRow(), PRIOUZTable.PRIOUZRow)
                    result.PKEY = System.Guid.NewGuid.ToString("N")
                    result.REFPKEY = PKEY
                    t.AddRow(result)
                    Return result
                End Get
            End Property


            ''' <summary>
            ''' Same pattern as PRIOLD: the getter returns VALUEDB, and the setter updates VALUEDB
            ''' and VALUE only when the value actually changes.
            ''' </summary>
            Public Property PRIOUZ As String
                Get
                    Return PRIOUZ_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim r = PRIOUZ_Row
                    If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, value) Then
                        r.VALUEDB = value
                        r.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the linked PRIOUZ row, which may be created by this read.
            ''' </summary>
            Public ReadOnly Property PRIOUZ_DESC As String
                Get
                    Return PRIOUZ_Row.VALUE
                End Get
            End Property

        End Class


    End Class

    ''' <summary>
    ''' Property table whose rows link to an AKTEST11 row through REFPKEY.
    ''' AKTEST11Table.CreateChildTables builds it through the constructor that takes a parent.
    ''' </summary>
    Public Class PRIOLDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Rows created by AKTEST11Row.PRIOLD_Row carry a GUID here, replacing the row identifier
        ''' that InitRow wrote.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
        Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")

        ''' <summary>
        ''' Used by Clone; this constructor builds the columns only.
        ''' </summary>
        Protected Sub New()
            MyBase.New("PRIOLD")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Called from AKTEST11Table.CreateChildTables, with the owning AKTEST11 table as parent.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST11Table)
            MyBase.New("PRIOLD", parentTable)

            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PRIOLDTable)
        End Function

        Protected Sub AddColumns()
            '  create and add the columns

            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            Columns.Add(VALUE1Column)
            ' Tags VALUE1 with a ColFunction extended property. VALUE2 gets its own tag below, and
            ' no other column in this table is tagged.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
        End Sub

        ''' <summary>
        ''' Sets the primary key to the row identifier, the same rule AKTEST11Table applies.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PRIOLDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PRIOLDRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as PropertyTable, unlike AKTEST11Table, which is a ChildTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.PropertyTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row for PRIOLDTable. Every property forwards to the base Get and Set with the
        ''' matching column of the containing PRIOLDTable.
        ''' </summary>
        Public Class PRIOLDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As PRIOLDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOLDTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOLDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOLDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOLDTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, PRIOLDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, PRIOLDTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOLDTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOLDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOLDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOLDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOLDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOLDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOLDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOLDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is what AKTEST11Row.PRIOLD reads and writes, while VALUE is what PRIOLD_DESC
            ''' reads.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOLDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOLDTable).VALUEDBColumn, value)
                End Set
            End Property
            Public Property VALUE1 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOLDTable).VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOLDTable).VALUE1Column, value)
                End Set
            End Property
            Public Property VALUE2 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOLDTable).VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOLDTable).VALUE2Column, value)
                End Set
            End Property

        End Class
    End Class

    ''' <summary>
    ''' Same structure as PRIOLDTable, minus the VALUE1 and VALUE2 columns and their ColFunction
    ''' tags.
    ''' </summary>
    Public Class PRIOUZTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Used by Clone; this constructor builds the columns only.
        ''' </summary>
        Protected Sub New()
            MyBase.New("PRIOUZ")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Called from AKTEST11Table.CreateChildTables, with the owning AKTEST11 table as parent.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST11Table)
            MyBase.New("PRIOUZ", parentTable)

            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PRIOUZTable)
        End Function

        Protected Sub AddColumns()
            '  create and add the columns

            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PRIOUZRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PRIOUZRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as PropertyTable, like PRIOLDTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.PropertyTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row for PRIOUZTable. Every property forwards to the base Get and Set with the
        ''' matching column of the containing PRIOUZTable.
        ''' </summary>
        Public Class PRIOUZRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As PRIOUZTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOUZTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOUZTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOUZTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOUZTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, PRIOUZTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, PRIOUZTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOUZTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOUZTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOUZTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOUZTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOUZTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOUZTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOUZTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOUZTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is what AKTEST11Row.PRIOUZ reads and writes, while VALUE is what PRIOUZ_DESC
            ''' reads.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PRIOUZTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PRIOUZTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

    Partial Public Class AKTEST11RowView
        Inherits ModelRowView

        ''' <summary>
        ''' AKTEST11RowView reaches every value through the column properties of its AKTEST11View
        ''' container, so it depends on that view having built its columns. DisplayName gives a
        ''' label without the table prefix.
        ''' </summary>
        <DisplayName("PRIOAZ")>
        Public Property AKTEST11_PRIOAZ As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).AKTEST11_PRIOAZColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).AKTEST11_PRIOAZColumn, value)
            End Set
        End Property

        <DisplayName("PRIODT")>
        Public Property AKTEST11_PRIODT As DateTime
            Get
                Return [Get](Of DateTime)(DirectCast(_container, AKTEST11View).AKTEST11_PRIODTColumn)
            End Get
            Set(value As DateTime)
                [Set](Of DateTime)(DirectCast(_container, AKTEST11View).AKTEST11_PRIODTColumn, value)
            End Set
        End Property

        <DisplayName("PRIOTEIL")>
        Public Property AKTEST11_PRIOTEIL As Boolean?
            Get
                Return [Get](Of Boolean?)(DirectCast(_container, AKTEST11View).AKTEST11_PRIOTEILColumn)
            End Get
            Set(value As Boolean?)
                [Set](Of Boolean?)(DirectCast(_container, AKTEST11View).AKTEST11_PRIOTEILColumn, value)
            End Set
        End Property

        <DisplayName("PRIOBLGVRH")>
        Public Property AKTEST11_PRIOBLGVRH As Boolean?
            Get
                Return [Get](Of Boolean?)(DirectCast(_container, AKTEST11View).AKTEST11_PRIOBLGVRHColumn)
            End Get
            Set(value As Boolean?)
                [Set](Of Boolean?)(DirectCast(_container, AKTEST11View).AKTEST11_PRIOBLGVRHColumn, value)
            End Set
        End Property

        <DisplayName("PRIODASCODE")>
        Public Property AKTEST11_PRIODASCODE As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).AKTEST11_PRIODASCODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).AKTEST11_PRIODASCODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled PRIOLD_DESC, the same name as AKTEST11Row.PRIOLD_DESC, which also reads the
        ''' PRIOLD VALUE column.
        ''' </summary>
        <DisplayName("PRIOLD_DESC")>
        Public Property PRIOLD_VALUE As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("PRIOLD_VALUEFIC")>
        Public Property PRIOLD_VALUEFIC As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("PRIOLD_VALUEQMODE")>
        Public Property PRIOLD_VALUEQMODE As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("PRIOLD_VALUEINFOCONDPARAM")>
        Public Property PRIOLD_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled PRIOLD, the same name as AKTEST11Row.PRIOLD, which reads VALUEDB. This setter
        ''' writes only the bound view column; it does not copy the value into VALUE or clear VALUE1
        ''' and VALUE2 as the table row setter does.
        ''' </summary>
        <DisplayName("PRIOLD")>
        Public Property PRIOLD_VALUEDB As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE1 and VALUE2 keep their prefixed view names as labels.
        ''' </summary>
        <DisplayName("PRIOLD_VALUE1")>
        Public Property PRIOLD_VALUE1 As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUE1Column)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUE1Column, value)
            End Set
        End Property

        <DisplayName("PRIOLD_VALUE2")>
        Public Property PRIOLD_VALUE2 As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUE2Column)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOLD_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled PRIOUZ_DESC, the same name as AKTEST11Row.PRIOUZ_DESC, which also reads the
        ''' PRIOUZ VALUE column.
        ''' </summary>
        <DisplayName("PRIOUZ_DESC")>
        Public Property PRIOUZ_VALUE As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOUZ_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOUZ_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("PRIOUZ_VALUEFIC")>
        Public Property PRIOUZ_VALUEFIC As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOUZ_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOUZ_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("PRIOUZ_VALUEQMODE")>
        Public Property PRIOUZ_VALUEQMODE As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOUZ_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOUZ_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("PRIOUZ_VALUEINFOCONDPARAM")>
        Public Property PRIOUZ_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOUZ_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOUZ_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled PRIOUZ, the same name as AKTEST11Row.PRIOUZ, which reads VALUEDB. Writing here
        ''' sets only VALUEDB through the view column and does not also update VALUE.
        ''' </summary>
        <DisplayName("PRIOUZ")>
        Public Property PRIOUZ_VALUEDB As String
            Get
                Return [Get](Of String)(DirectCast(_container, AKTEST11View).PRIOUZ_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, AKTEST11View).PRIOUZ_VALUEDBColumn, value)
            End Set
        End Property
    End Class

End Class
End Namespace
