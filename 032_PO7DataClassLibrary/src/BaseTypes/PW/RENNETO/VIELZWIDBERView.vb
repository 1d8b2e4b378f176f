' Defines a data table of ID and VALUE entries, its typed row, a view over that table and the row
' view used for each of the view's rows. A VIELZWIDBERTable is built with or without a
' P5RENNETOTable parent and registers thirteen columns. Rows are created through NewRow, which
' runs InitRow to give each row a key. When a view is requested, CreateView picks a
' VIELZWIDBERView constructor from the runtime type of the parent row. The view's CreateColumns
' finds the table under the name "VIELZWIDBER" and wraps ten of its String columns under
' VIELZWIDBER_-prefixed names, and each table row is shown as a VIELZWIDBERRowView whose
' properties read and write through those wrapped columns.
Option Infer On
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PW.RENNETO

    ''' <summary>
    ''' A view over VIELZWIDBERTable that exposes the five ID fields and the five VALUE fields as
    ''' prefixed columns for screens. It can be built for the whole table, or for the rows under a
    ''' P5RENNETO parent or under another VIELZWIDBER row.
    ''' </summary>
    Public Class VIELZWIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"
        ''' <summary>
        ''' Builds a view over every row of the given table with no parent filter; CreateView uses
        ''' this constructor when it gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As VIELZWIDBERTable)
            ' All view constructors use the same view name, "P5RENNETO_VIELZWIDBER". The parent-row
            ' variants pass both the parent and the relation on to the base view.
            MyBase.New("P5RENNETO_VIELZWIDBER", mt)
        End Sub
        ''' <summary>
        ''' Builds a view limited, through the given relation, to the rows under a P5RENNETO row
        ''' view. The next three constructors do the same for a P5RENNETO table row, a VIELZWIDBER
        ''' row view and a VIELZWIDBER table row, and CreateView chooses among all of them from the
        ''' parent's runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5RENNETOView.P5RENNETORowView, ByVal relation As ModelRelation)
            MyBase.New("P5RENNETO_VIELZWIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the constructor above, but the parent is the P5RENNETO table row itself rather
        ''' than a row view over it.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5RENNETOView.P5RENNETOTable.P5RENNETORow, ByVal relation As ModelRelation)
            MyBase.New("P5RENNETO_VIELZWIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' A VIELZWIDBER row as parent lets these entries sit under another entry of the same
        ''' table, as far as the passed relation links them.
        ''' </summary>
        Public Sub New(ByVal parentRow As VIELZWIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("P5RENNETO_VIELZWIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Table-row counterpart of the VIELZWIDBERRowView constructor above.
        ''' </summary>
        Public Sub New(ByVal parentRow As VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("P5RENNETO_VIELZWIDBER", parentRow, relation)
        End Sub
#End Region

        ''' <summary>
        ''' Fills the view's column list. Each ModelColumn(Of String, String) pairs a prefixed view
        ''' name with the matching table column, so reads and writes through the view reach that
        ''' table column. Only the ten ID and VALUE columns are mapped. PKEY, REFPKEY and IDX stay
        ''' in the table but get no view column, so anything bound to this view can neither show nor
        ''' edit them. The order of the Columns.Add calls is the view's column order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The key "VIELZWIDBER" is the same string VIELZWIDBERTable gives its base
            ' constructor; rename both together. DirectCast throws InvalidCastException if the
            ' object stored under that key is not a VIELZWIDBERTable.
            Dim mtable As VIELZWIDBERTable = DirectCast(_tables.Value("VIELZWIDBER"), VIELZWIDBERTable)
            ' Each field is assigned before its Columns.Add, so the public column properties, the
            ' row view accessors and Columns all refer to the same instance.
            _VIELZWIDBER_IDColumn = New ModelColumn(Of String, String)("VIELZWIDBER_ID", mtable.IDColumn)
            Columns.Add(_VIELZWIDBER_IDColumn)
            _VIELZWIDBER_IDFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDFIC", mtable.IDFICColumn)
            Columns.Add(_VIELZWIDBER_IDFICColumn)
            _VIELZWIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDQMODE", mtable.IDQMODEColumn)
            Columns.Add(_VIELZWIDBER_IDQMODEColumn)
            _VIELZWIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDINFOCONDPARAM", mtable.IDINFOCONDPARAMColumn)
            Columns.Add(_VIELZWIDBER_IDINFOCONDPARAMColumn)
            _VIELZWIDBER_IDDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_IDDB", mtable.IDDBColumn)
            Columns.Add(_VIELZWIDBER_IDDBColumn)
            ' The VALUE group repeats the ID group above in the same order: plain value, FIC,
            ' QMODE, INFOCONDPARAM and DB.
            _VIELZWIDBER_VALUEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUE", mtable.VALUEColumn)
            Columns.Add(_VIELZWIDBER_VALUEColumn)
            _VIELZWIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEFIC", mtable.VALUEFICColumn)
            Columns.Add(_VIELZWIDBER_VALUEFICColumn)
            _VIELZWIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEQMODE", mtable.VALUEQMODEColumn)
            Columns.Add(_VIELZWIDBER_VALUEQMODEColumn)
            _VIELZWIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEINFOCONDPARAM", mtable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_VIELZWIDBER_VALUEINFOCONDPARAMColumn)
            _VIELZWIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWIDBER_VALUEDB", mtable.VALUEDBColumn)
            Columns.Add(_VIELZWIDBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Backing fields assigned only in CreateColumns. Until it has run they are Nothing, and
        ''' the row view accessors that read them would pass Nothing as the column to Get and Set.
        ''' </summary>
        Protected _VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Read-only accessors for the view columns; VIELZWIDBERRowView reads them through its
        ''' container to learn which column a property gets or sets.
        ''' </summary>
        Public ReadOnly Property VIELZWIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VIELZWIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in a VIELZWIDBERRowView tied to this view. DirectCast throws
        ''' InvalidCastException when the inner row is not a VIELZWIDBERRow, so only rows of
        ''' VIELZWIDBERTable can back this view.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VIELZWIDBERRowView(Me, DirectCast(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the same type NewRow builds; change both together.
        ''' </summary>
        Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VIELZWIDBERRowView)
            End Get
        End Property

#Region "Table Classes"
        ''' <summary>
        ''' Table of ID and VALUE entries. Besides those fields, each row carries PKEY, REFPKEY and
        ''' an integer IDX. It is created either with a P5RENNETOTable parent or, from inheritors and
        ''' Clone, without one.
        ''' </summary>
        Public Class VIELZWIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Declarations"
            ''' <summary>
            ''' PKEY is the only column flagged as primary key. These columns are field
            ''' initializers, which in Visual Basic run right after the base constructor call and
            ''' before the rest of the constructor body, so they already exist when AddColumns
            ''' registers them.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY and the Integer IDX are stored with each row but are not mapped into
            ''' VIELZWIDBERView.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", Nothing)
            ''' <summary>
            ''' The ten String columns from here on form two parallel groups of five, ID* and
            ''' VALUE*, each mapped one to one onto a prefixed column of VIELZWIDBERView.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructors"
            ''' <summary>
            ''' Creates a new instance of VIELZWIDBERTable.
            ''' </summary>
            ''' <remarks>
            ''' 
            ''' This constructor should be used by inheritors that require a VIELZWIDBERTable that
            ''' has no relations to other tables.
            ''' 
            ''' </remarks>
            Protected Sub New()
                ' The table name given here is the key VIELZWIDBERView.CreateColumns uses to find
                ' this table.
                MyBase.New("VIELZWIDBER")
                ' AddColumns runs after the base constructor and before InitClass; the public
                ' constructor below keeps the same order.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a new instance of VIELZWIDBERTable.
            ''' </summary>
            ''' <remarks>
            ''' 
            ''' This constructor should be used for instantiating a VIELZWIDBERTable
            ''' that has a given P5RENNETOTable as parent table.
            ''' 
            ''' </remarks>
            Public Sub New(ByVal parentTable As P5RENNETOView.P5RENNETOTable)

                ' Same setup as the protected constructor, except that the parent table is also
                ' handed to the base.
                MyBase.New("VIELZWIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

#End Region

            ''' <summary>
            ''' Returns a copy built with the parameterless constructor, so the clone has no
            ''' P5RENNETO parent table. Only Expressions and ExtendedProperties are carried over,
            ''' and this method copies no rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim tbl As ObroFen.Data.ModelTable = New VIELZWIDBERTable()
                Expressions.CopyTo(tbl.Expressions)
                ExtendedProperties.CopyTo(tbl.ExtendedProperties)
                Return tbl
            End Function
            ''' <summary>
            ''' Registers the thirteen table columns. The Add order, with PKEY first and then
            ''' REFPKEY and IDX, is the table's column order. Both constructors call it once, right
            ''' after the base constructor.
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
            ''' Chooses the view constructor from the runtime type of parentRow, tested in the order
            ''' written. Example: a P5RENNETORowView parent gives a view filtered through
            ''' parentRelation under that row, while a parentRow of Nothing gives the unfiltered
            ''' view over this table.
            ''' </summary>
            Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row the view covers every row of this table, and any
                ' parentRelation passed in is not used.
                If (parentRow Is Nothing) Then
                    Return New VIELZWIDBERView(Me)
                ElseIf (TypeOf parentRow Is P5RENNETOView.P5RENNETORowView) Then
                    Return New VIELZWIDBERView(DirectCast(parentRow, P5RENNETOView.P5RENNETORowView), parentRelation)
                ElseIf (TypeOf parentRow Is P5RENNETOView.P5RENNETOTable.P5RENNETORow) Then
                    Return New VIELZWIDBERView(DirectCast(parentRow, P5RENNETOView.P5RENNETOTable.P5RENNETORow), parentRelation)
                ElseIf (TypeOf parentRow Is VIELZWIDBERRowView) Then
                    ' A VIELZWIDBERRowView parent nests the new view under another entry of this
                    ' same table.
                    Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is VIELZWIDBERTable.VIELZWIDBERRow) Then
                    Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
                Else
                    ' Row types not listed above are left to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
            ''' <summary>
            ''' Initializes new created rows.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Each new row gets its own RowIdentifier as the value of its primary key column
                ' before the base initialization runs.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return MyBase.InitRow(result)
            End Function

#Region "NewRow"
            ''' <summary>
            ''' Creates a new instance of VIELZWIDBERTable.VIELZWIDBERRow
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Rows made here go through InitRow and so get a key. A row built with New
                ' VIELZWIDBERRow(table) alone skips InitRow and gets no key from this code.
                Return InitRow(New VIELZWIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Matches the type that NewRow creates.
            ''' </summary>
            Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VIELZWIDBERRow)
                End Get
            End Property
            Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Marks this table as an RENNETO table for code that switches on enumTableKind.
                    Return enumTableKind.eRENNETO
                End Get
            End Property
#End Region

#Region "Row Class"
            ''' <summary>
            ''' Typed row over VIELZWIDBERTable. Every property DirectCasts _container to
            ''' VIELZWIDBERTable to reach its column, so it relies on the row belonging to a
            ''' VIELZWIDBERTable, which is the only table type its constructor accepts; the cast
            ''' throws otherwise.
            ''' </summary>
            Public Class VIELZWIDBERRow
                Inherits ObroFen.Data.ModelRow

                Sub New(ByVal table As VIELZWIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' InitRow fills PKEY with the row identifier, so setting it later replaces
                        ' that key.
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only non-String column and is read and written as Integer.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, VIELZWIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, VIELZWIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' In VIELZWIDBERView this value carries the label VIELZWIDBER_DESC, not VALUE.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' In VIELZWIDBERView this value carries the bare label VIELZWIDBER, which is also
                ''' the table name.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class
#End Region
        End Class
#End Region

#Region "RowView Class"
        Partial Public Class VIELZWIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each property finds its column through the container view and converts it with CType
            ''' to ModelColumn(Of String) for the generic Get and Set. The System.ComponentModel
            ''' DisplayName attribute gives the caption that property-based binding shows, here the
            ''' table column name without the VIELZWIDBER_ prefix.
            ''' </summary>
            <DisplayName("ID")>
            Public Property VIELZWIDBER_ID As String
                Get
                    ' _container must be a VIELZWIDBERView for this DirectCast to succeed;
                    ' VIELZWIDBERView.NewRow passes the view itself as the first argument when it
                    ' creates each row view.
                    Return Me.[Get](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The write goes through the view column to the table column it wraps, here
                    ' IDColumn of VIELZWIDBERTable.
                    Me.[Set](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("IDFIC")>
            Public Property VIELZWIDBER_IDFIC As String
                Get
                    Return Me.[Get](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("IDQMODE")>
            Public Property VIELZWIDBER_IDQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")>
            Public Property VIELZWIDBER_IDINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("IDDB")>
            Public Property VIELZWIDBER_IDDB As String
                Get
                    Return Me.[Get](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The caption here is VIELZWIDBER_DESC rather than VALUE, so UI code that looks up
            ''' columns by caption must use that text.
            ''' </summary>
            <DisplayName("VIELZWIDBER_DESC")>
            Public Property VIELZWIDBER_VALUE As String
                Get
                    Return Me.[Get](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Like the ID properties, the remaining VALUE properties use their bare table column
            ''' name as caption, except VALUEDB below.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property VIELZWIDBER_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property VIELZWIDBER_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property VIELZWIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is captioned with the bare name VIELZWIDBER rather than VALUEDB.
            ''' </summary>
            <DisplayName("VIELZWIDBER")>
            Public Property VIELZWIDBER_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class
#End Region

    End Class

End Namespace
