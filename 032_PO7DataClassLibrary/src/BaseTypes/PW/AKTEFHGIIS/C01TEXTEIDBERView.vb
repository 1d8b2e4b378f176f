' Defines a typed view over a thirteen-column record table, together with the row classes for
' both, on top of the ObroFen model framework. The nested C01TEXTEIDBERTable registers PKEY,
' REFPKEY, IDX and ten string columns and creates rows with their key already set. Its CreateView
' picks the view constructor that fits the kind of parent row it receives. The outer view wraps
' ten of those table columns in view columns prefixed with C01TEXTEIDBER_, and in NewRow it turns
' each inner table row into a C01TEXTEIDBERRowView. Both row classes read and write values by
' casting their _container to the owning table or view and passing the matching column to the
' generic Get and Set, so a row must sit in a container of that type.
#Region "Imports"

Imports ObroFen.Data
Imports ObroFen.Collections
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic
Imports System.ComponentModel
Imports ObroFen.Data.ModelValueExpression
Imports ObroFen.Data.ModelExpression

#End Region 'Imports

Namespace BaseTypes.PW.AKTEFHGIIS

    Partial Public Class C01TEXTEIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"

        ''''' <summary>
        ''' constructor will be called when creating views for Kinds of Views:
        ''' Table-View
        ''' Union-View
        ''' Join-View
        ''' </summary>
        ''' <param name="mt"></param>
        ''' <remarks></remarks>
        Sub New(ByVal mt As [C01TEXTEIDBERTable])
            ' Top-level form: the view rests directly on the given table, with no parent row or
            ' relation. Every constructor hands the base the same view name, P5AKTE_C01TEXTEIDBER,
            ' so views built by any route share it. C01TEXTEIDBERTable.CreateView takes this route
            ' when it receives no parent row, and in that case it drops the relation it was given.
            MyBase.New("P5AKTE_C01TEXTEIDBER", mt)
        End Sub

        ''''' <summary>
        ''' constructor will be called when creating Detail-views 
        ''' as views on the child table of a parent-child relation
        ''' starting with a view.
        ''' </summary>
        ''' <param name="parentRow">parent row of the parent view</param>
        ''' <param name="relation">relation to use for this view</param>
        ''' <remarks></remarks>
        Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTERowView, _
                ByVal relation As ObroFen.Data.ModelRelation)
            ' Detail view whose parent is a row view of P5AKTEView. The constructor does no
            ' filtering of its own; it only forwards the row and the relation to the base.
            ' CreateView selects it for a parent row typed P5AKTEView.P5AKTERowView.
            MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
        End Sub

        ''''' <summary>
        ''' constructor will be called when creating Detail-views 
        ''' as views on the child table of a parent-child relation
        ''' starting with a table-row.
        ''' </summary>
        ''' <param name="parentRow">parent row of the parent table</param>
        ''' <param name="relation">relation to use for this view</param>
        ''' <remarks></remarks>
        Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable.[P5AKTERow], _
                ByVal relation As ObroFen.Data.ModelRelation)
            ' Same as the row-view form, except that the parent is a raw P5AKTERow of the parent
            ' table rather than a row of a view. CreateView picks this overload for that row type.
            MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
        End Sub

        ''''' <summary>
        ''' constructor will be called when the current view is target of a 
        ''' child-view on an underlying parent-view
        ''' </summary>
        ''' <param name="parentRow">parent row of the parent view</param>
        ''' <param name="relation">relation to use for this view</param>
        ''' <remarks></remarks>
        Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.C01TEXTEIDBERView.C01TEXTEIDBERRowView, _
                ByVal relation As ObroFen.Data.ModelRelation)
            ' Self-referencing case: the parent row is a row view of this same view type, so the
            ' relation links C01TEXTEIDBER records to other C01TEXTEIDBER records. Like the other
            ' detail forms, it only forwards the row and the relation.
            MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
        End Sub

        ''''' <summary>
        ''' constructor will be called when the current view is target of a 
        ''' child-view on an underlying parent table
        ''' </summary>
        ''' <param name="parentRow">parent row of the parent table</param>
        ''' <param name="relation">relation to use for this view</param>
        ''' <remarks></remarks>
        Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.C01TEXTEIDBERView.C01TEXTEIDBERTable.[C01TEXTEIDBERRow], _
                ByVal relation As ObroFen.Data.ModelRelation)
            ' Self-referencing case that starts from a raw C01TEXTEIDBERRow of the table instead
            ' of a row view. CreateView picks it when the parent row has that type.
            MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
        End Sub

#End Region 'Constructors

#Region "Columns"

        ''' <summary>
        ''' Ten view columns, each typed ModelColumn(Of String, String) and wrapping one string
        ''' column of C01TEXTEIDBERTable under a name prefixed with C01TEXTEIDBER_. They are
        ''' assigned only in CreateColumns, so they and their public properties stay Nothing until
        ''' that override has run.
        ''' </summary>
        Protected _C01TEXTEIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _C01TEXTEIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _C01TEXTEIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _C01TEXTEIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _C01TEXTEIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        ''' <summary>
        ''' The VALUE group repeats the five suffixes of the ID group (plain, FIC, QMODE,
        ''' INFOCONDPARAM, DB), with one view column per table column.
        ''' </summary>
        Protected _C01TEXTEIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _C01TEXTEIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _C01TEXTEIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _C01TEXTEIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _C01TEXTEIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)

        ''' <summary>
        ''' Builds the view's column set from the table registered under "C01TEXTEIDBER", which is
        ''' the same name C01TEXTEIDBERTable gives its base constructor. Each view column is created
        ''' and added in one step, so the Columns order is ID, IDFIC, IDQMODE, IDINFOCONDPARAM,
        ''' IDDB, then the five VALUE columns. PKEY, REFPKEY and IDX get no view column, so the view
        ''' exposes ten of the table's thirteen columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The item is stored in a C01TEXTEIDBERTable variable, so the table registered under
            ' this key has to be of that type for the typed column fields such as IDColumn to be
            ' reachable below.
            Dim cModelTable As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.C01TEXTEIDBERView.C01TEXTEIDBERTable = _tables("C01TEXTEIDBER")
            ' Example: the view column "C01TEXTEIDBER_ID" is built over the table's IDColumn,
            ' whose own name is "ID". Every pair below follows the same prefix-plus-table-name
            ' pattern.
            _C01TEXTEIDBER_IDColumn = New ModelColumn(Of System.String, System.String)("C01TEXTEIDBER_ID", cModelTable.IDColumn)
            Columns.Add(_C01TEXTEIDBER_IDColumn)
            _C01TEXTEIDBER_IDFICColumn = New ModelColumn(Of System.String, System.String)("C01TEXTEIDBER_IDFIC", cModelTable.IDFICColumn)
            Columns.Add(_C01TEXTEIDBER_IDFICColumn)
            _C01TEXTEIDBER_IDQMODEColumn = New ModelColumn(Of System.String, System.String)("C01TEXTEIDBER_IDQMODE", cModelTable.IDQMODEColumn)
            Columns.Add(_C01TEXTEIDBER_IDQMODEColumn)
            _C01TEXTEIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("C01TEXTEIDBER_IDINFOCONDPARAM", cModelTable.IDINFOCONDPARAMColumn)
            Columns.Add(_C01TEXTEIDBER_IDINFOCONDPARAMColumn)
            _C01TEXTEIDBER_IDDBColumn = New ModelColumn(Of System.String, System.String)("C01TEXTEIDBER_IDDB", cModelTable.IDDBColumn)
            Columns.Add(_C01TEXTEIDBER_IDDBColumn)
            ' The value-side columns start here. They map one to one onto the table's VALUE
            ' columns, in the same suffix order as the ID side.
            _C01TEXTEIDBER_VALUEColumn = New ModelColumn(Of System.String, System.String)("C01TEXTEIDBER_VALUE", cModelTable.VALUEColumn)
            Columns.Add(_C01TEXTEIDBER_VALUEColumn)
            _C01TEXTEIDBER_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("C01TEXTEIDBER_VALUEFIC", cModelTable.VALUEFICColumn)
            Columns.Add(_C01TEXTEIDBER_VALUEFICColumn)
            _C01TEXTEIDBER_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("C01TEXTEIDBER_VALUEQMODE", cModelTable.VALUEQMODEColumn)
            Columns.Add(_C01TEXTEIDBER_VALUEQMODEColumn)
            _C01TEXTEIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("C01TEXTEIDBER_VALUEINFOCONDPARAM", cModelTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_C01TEXTEIDBER_VALUEINFOCONDPARAMColumn)
            _C01TEXTEIDBER_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("C01TEXTEIDBER_VALUEDB", cModelTable.VALUEDBColumn)
            Columns.Add(_C01TEXTEIDBER_VALUEDBColumn)
        End Sub

        ''''' <summary>
        ''' Instance-Property for accessing the column "C01TEXTEIDBER_ID" 
        ''' </summary>
        ''' <value></value>
        ''' <returns> System.String</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property C01TEXTEIDBER_IDColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' Returns the field set in CreateColumns, so reading it before that method runs
                ' yields Nothing. The row view's C01TEXTEIDBER_ID property reaches its data
                ' through this getter.
                Return _C01TEXTEIDBER_IDColumn
            End Get
        End Property

        ''''' <summary>
        ''' Instance-Property for accessing the column "C01TEXTEIDBER_IDFIC" 
        ''' </summary>
        ''' <value></value>
        ''' <returns> System.String</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property C01TEXTEIDBER_IDFICColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _C01TEXTEIDBER_IDFICColumn
            End Get
        End Property

        ''''' <summary>
        ''' Instance-Property for accessing the column "C01TEXTEIDBER_IDQMODE" 
        ''' </summary>
        ''' <value></value>
        ''' <returns> System.String</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property C01TEXTEIDBER_IDQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _C01TEXTEIDBER_IDQMODEColumn
            End Get
        End Property

        ''''' <summary>
        ''' Instance-Property for accessing the column "C01TEXTEIDBER_IDINFOCONDPARAM" 
        ''' </summary>
        ''' <value></value>
        ''' <returns> System.String</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property C01TEXTEIDBER_IDINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _C01TEXTEIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        ''''' <summary>
        ''' Instance-Property for accessing the column "C01TEXTEIDBER_IDDB" 
        ''' </summary>
        ''' <value></value>
        ''' <returns> System.String</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property C01TEXTEIDBER_IDDBColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _C01TEXTEIDBER_IDDBColumn
            End Get
        End Property

        ''''' <summary>
        ''' Instance-Property for accessing the column "C01TEXTEIDBER_VALUE" 
        ''' </summary>
        ''' <value></value>
        ''' <returns> System.String</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property C01TEXTEIDBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' Backing column for the row view's C01TEXTEIDBER_VALUE property, which carries
                ' the display name C01TEXTEIDBER_DESC rather than VALUE.
                Return _C01TEXTEIDBER_VALUEColumn
            End Get
        End Property

        ''''' <summary>
        ''' Instance-Property for accessing the column "C01TEXTEIDBER_VALUEFIC" 
        ''' </summary>
        ''' <value></value>
        ''' <returns> System.String</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property C01TEXTEIDBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _C01TEXTEIDBER_VALUEFICColumn
            End Get
        End Property

        ''''' <summary>
        ''' Instance-Property for accessing the column "C01TEXTEIDBER_VALUEQMODE" 
        ''' </summary>
        ''' <value></value>
        ''' <returns> System.String</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property C01TEXTEIDBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _C01TEXTEIDBER_VALUEQMODEColumn
            End Get
        End Property

        ''''' <summary>
        ''' Instance-Property for accessing the column "C01TEXTEIDBER_VALUEINFOCONDPARAM" 
        ''' </summary>
        ''' <value></value>
        ''' <returns> System.String</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property C01TEXTEIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _C01TEXTEIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''''' <summary>
        ''' Instance-Property for accessing the column "C01TEXTEIDBER_VALUEDB" 
        ''' </summary>
        ''' <value></value>
        ''' <returns> System.String</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property C01TEXTEIDBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                ' Last of the ten getters. Like the others, it returns the same column instance on
                ' each call, as long as CreateColumns has not assigned the field again.
                Return _C01TEXTEIDBER_VALUEDBColumn
            End Get
        End Property


#End Region

#Region "overridden Procedures"

        ''' <summary>
        ''' Wraps the given inner row in a C01TEXTEIDBERRowView bound to this view (Me). The CType
        ''' requires innerRow to be a C01TEXTEIDBERRow; any other ModelRowBase makes the conversion
        ''' throw an InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New C01TEXTEIDBERRowView(Me, CType(innerRow, C01TEXTEIDBERTable.C01TEXTEIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Matches the type NewRow creates, so code that inspects RowType sees the class
                ' this view's rows actually have.
                Return GetType(C01TEXTEIDBERRowView)
            End Get
        End Property

#End Region

#Region "TABLE - C01TEXTEIDBERTable"

        ''' <summary>
        ''' Table side of the view: it owns the thirteen column objects, adds them in a fixed order,
        ''' creates rows with their key set, and decides which view constructor to use for a given
        ''' parent row. Its row class, C01TEXTEIDBERRow, is nested inside it.
        ''' </summary>
        Public Class C01TEXTEIDBERTable

            Inherits ObroFen.Data.Specialized.ModelTable
#Region "constructors"

            ''''' <summary>
            ''' constructor for the independent instance of the table
            ''' will be called when the table always should be created independently
            ''' </summary>
            ''' <remarks></remarks>
            Protected Sub New()
                ' The name "C01TEXTEIDBER" is the key the outer view's CreateColumns uses to find
                ' this table. Visual Basic runs field initialisers after the MyBase.New call, so
                ' the ReadOnly column fields do not exist while the base constructor runs; they
                ' are set from the next line on.
                MyBase.New("C01TEXTEIDBER")
                ' This order puts all thirteen columns into Columns before InitClass is called.
                AddColumns()
                InitClass()
            End Sub

            ''''' <summary>
            ''' constructor needs the parent-table of the
            ''' underlying parent-child-relation to include this
            ''' table as child on this table (and with cloned columns)
            ''' </summary>
            ''' <param name="parentTable"></param>
            ''' <remarks></remarks>
            Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable)
                ' Parent-linked form: the parent table goes to the base together with the same
                ' name. Columns and InitClass then follow in the same order as in the protected
                ' constructor.
                MyBase.New("C01TEXTEIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

#End Region '"constructors"

#Region "Clone()"

            ''' <summary>
            ''' Builds a fresh table with the protected parameterless constructor, so the clone gets
            ''' its own thirteen column objects from the field initialisers. It also has no parent
            ''' table, even when Me was built with one. This method copies only Expressions and
            ''' ExtendedProperties and does nothing with rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cTable As ObroFen.Data.ModelTable
                cTable = New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.C01TEXTEIDBERView.C01TEXTEIDBERTable()
                ' CopyTo writes into the clone's collections, so the clone has to be constructed
                ' before either copy.
                Me.Expressions.CopyTo(cTable.Expressions)
                Me.ExtendedProperties.CopyTo(cTable.ExtendedProperties)
                Return cTable
            End Function

#End Region

#Region "CreateColumn()"

            ''''' <summary>
            ''' CreateColumn for all table-columns:
            ''' </summary>
            ''' <remarks></remarks>

            'Primary key columns
            'System columns 
            'User columns 
            Public Readonly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' Only PKEYColumn is created with IsPKey = True. REFPKEY is an ordinary string column,
            ''' even though it is added in the system group.
            ''' </summary>
            Public Readonly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY")
            ''' <summary>
            ''' IDX is the single Int32 column, and every other column of this table holds strings.
            ''' The row class reads and writes it through Get(Of Int32) and Set(Of Int32).
            ''' </summary>
            Public Readonly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX")
            ''' <summary>
            ''' The ten user string columns from here on are the ones the outer view wraps; each
            ''' name, with the C01TEXTEIDBER_ prefix added, gives the view column name.
            ''' </summary>
            Public Readonly IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID")
            Public Readonly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC")
            Public Readonly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE")
            Public Readonly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM")
            Public Readonly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB")
            ''' <summary>
            ''' The VALUE columns mirror the ID columns, suffix for suffix.
            ''' </summary>
            Public Readonly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE")
            Public Readonly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC")
            Public Readonly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE")
            Public Readonly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
            Public Readonly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = _
                                                                        New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB")

            ''' <summary>
            ''' Adds the columns in a fixed order: PKEY first, then REFPKEY, then IDX and the ten
            ''' string columns, thirteen in all. Each constructor calls it once, after the field
            ''' initialisers have run, which is what keeps the fields it reads from being Nothing.
            ''' </summary>
            Protected Sub AddColumns()

                'Primary key columns
                Columns.Add(PKEYColumn)

                'System columns 
                Columns.Add(REFPKEYColumn)

                'User columns 
                Columns.Add(IDXColumn)
                ' The string columns are added ID side first, then VALUE side, which is the same
                ' order the view's CreateColumns uses for its wrappers.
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
#End Region 'CreateColumn()

#Region "CreateView()"

            ''' <summary>
            ''' Chooses a view constructor by the runtime type of parentRow. Example: a
            ''' P5AKTERowView as parent yields a detail view built from that row and parentRelation.
            ''' A parent row of any type not listed falls through to the base implementation with
            ''' both arguments unchanged.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, _
                                                 ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                ' The null check comes first. With no parent row, the relation is dropped and a
                ' top-level view over this table is returned.
                If parentRow Is Nothing Then
                    Return New C01TEXTEIDBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    ' A parent row from the P5AKTE side, whether a row view or a raw table row,
                    ' goes to its own constructor overload.
                    Return New C01TEXTEIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New C01TEXTEIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERRowView Then
                    ' Rows of this same table, again as a row view or a raw row, cover relations
                    ' from C01TEXTEIDBER to itself.
                    Return New C01TEXTEIDBERView(CType(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow Then
                    Return New C01TEXTEIDBERView(CType(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow), parentRelation)
                Else
                    ' Any other parent row type is left to the base class.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function
#End Region 'CreateView()

#Region "NewRow()"

            ''' <summary>
            ''' Writes the row's RowIdentifier into PrimaryKeyColumn, so each row made by NewRow has
            ''' a key value before any caller sets fields. It returns the same row, which lets
            ''' NewRow create and initialise the row in one expression.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Each new row is created against this table and passed through InitRow, so rows made
            ''' here always have their key set before they are returned.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New C01TEXTEIDBERRow(Me))
            End Function

#End Region 'NewRow()

#Region "others"

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Reports the concrete row class, which matches what NewRow constructs.
                    Return GetType(C01TEXTEIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Marks this table with the ENUMVIEWTABLE member of
                    ' PatConstants.enumTableKind.
                    Return PatConstants.enumTableKind.ENUMVIEWTABLE
                End Get
            End Property

#End Region '"others"

            ''''' <summary>
            ''' concrete datarow concerning this table representing one record of P5AKTE_C01TEXTEIDBER
            ''' </summary>
            ''' <remarks></remarks>
            Public Class [C01TEXTEIDBERRow]

                Inherits ObroFen.Data.ModelRow

#Region "constructor"

                ''' <summary>
                ''' Only forwards the owning table. The typed properties below depend on _container
                ''' being a C01TEXTEIDBERTable.
                ''' </summary>
                Sub New(ByVal table As [C01TEXTEIDBERTable])
                    MyBase.New(table)
                End Sub

#End Region ' constructor

                ''' <summary>
                ''' Every property in this class follows one pattern: cast _container to
                ''' C01TEXTEIDBERTable, take the matching column field, and call the generic Get or
                ''' Set with the property's type. If the row's container is not a
                ''' C01TEXTEIDBERTable, the CType throws InvalidCastException on each access.
                ''' </summary>
                Public Property PKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' Writes straight into the PKEY column, replacing the RowIdentifier value
                        ' that InitRow placed there.
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''''' <summary>
                ''' corresponds to column REFPKEY
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.String</returns>
                ''' <remarks></remarks>
                Public Property REFPKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''''' <summary>
                ''' corresponds to column IDX
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.Int32</returns>
                ''' <remarks></remarks>
                Public Property IDX() As System.Int32
                    Get
                        ' IDX is typed Int32, so it goes through Get(Of Int32) instead of the
                        ' string form that every other property here uses.
                        Return Me.Get(Of System.Int32)(CType(_container, C01TEXTEIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        Me.Set(Of System.Int32)(CType(_container, C01TEXTEIDBERTable).IDXColumn, value)
                    End Set
                End Property


                ''''' <summary>
                ''' corresponds to column ID
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.String</returns>
                ''' <remarks></remarks>
                Public Property ID() As System.String
                    Get
                        ' The ID-side properties start here: plain, FIC, QMODE, INFOCONDPARAM and
                        ' DB, all strings.
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).IDColumn, value)
                    End Set
                End Property


                ''''' <summary>
                ''' corresponds to column IDFIC
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.String</returns>
                ''' <remarks></remarks>
                Public Property IDFIC() As System.String
                    Get
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).IDFICColumn, value)
                    End Set
                End Property


                ''''' <summary>
                ''' corresponds to column IDQMODE
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.String</returns>
                ''' <remarks></remarks>
                Public Property IDQMODE() As System.String
                    Get
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property


                ''''' <summary>
                ''' corresponds to column IDINFOCONDPARAM
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.String</returns>
                ''' <remarks></remarks>
                Public Property IDINFOCONDPARAM() As System.String
                    Get
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''''' <summary>
                ''' corresponds to column IDDB
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.String</returns>
                ''' <remarks></remarks>
                Public Property IDDB() As System.String
                    Get
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).IDDBColumn, value)
                    End Set
                End Property


                ''''' <summary>
                ''' corresponds to column VALUE
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.String</returns>
                ''' <remarks></remarks>
                Public Property VALUE() As System.String
                    Get
                        ' Reads the table's VALUE column directly; the view exposes the same data
                        ' as C01TEXTEIDBER_VALUE.
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).VALUEColumn, value)
                    End Set
                End Property


                ''''' <summary>
                ''' corresponds to column VALUEFIC
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.String</returns>
                ''' <remarks></remarks>
                Public Property VALUEFIC() As System.String
                    Get
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''''' <summary>
                ''' corresponds to column VALUEQMODE
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.String</returns>
                ''' <remarks></remarks>
                Public Property VALUEQMODE() As System.String
                    Get
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                ''''' <summary>
                ''' corresponds to column VALUEINFOCONDPARAM
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.String</returns>
                ''' <remarks></remarks>
                Public Property VALUEINFOCONDPARAM() As System.String
                    Get
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''''' <summary>
                ''' corresponds to column VALUEDB
                ''' </summary>
                ''' <value></value>
                ''' <returns> System.String</returns>
                ''' <remarks></remarks>
                Public Property VALUEDB() As System.String
                    Get
                        Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        ' Last setter of the table row; like the others, it writes through the
                        ' column held by the owning table, not by any view.
                        Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#Region "columns"

#End Region 'columns

        End Class

#End Region 'TABLE - C01TEXTEIDBERTable

#Region "ROW - C01TEXTEIDBERRowView"

        ''''' <summary>
        ''' concrete datarow-view concerning the view on the table
        ''' representing one record of P5AKTE_C01TEXTEIDBER
        ''' it will be used for a direct view which starts on this table 
        ''' as well as for detail views of a parenet-child relation,
        ''' where this is the child table OR when this view will be target for a
        ''' child of a parent-view
        ''' </summary>
        ''' <remarks></remarks>
        Partial Public Class [C01TEXTEIDBERRowView]

            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' corresponds to column C01TEXTEIDBER_ID
            ''' </summary>
            ''' <value></value>
            ''' <returns> System.String</returns>
            ''' <remarks></remarks>
            <DisplayName("ID")> _
            Public Property C01TEXTEIDBER_ID() As System.String
                Get
                    ' Row view properties reach their data through the view rather than the table:
                    ' _container is cast to C01TEXTEIDBERView, and that view's wrapper column is
                    ' used. The cast throws InvalidCastException if the row view belongs to
                    ' another view type. The column passed is Nothing if the view has not yet run
                    ' CreateColumns.
                    Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDColumn, value)
                End Set
            End Property

            ''''' <summary>
            ''' corresponds to column C01TEXTEIDBER_IDFIC
            ''' </summary>
            ''' <value></value>
            ''' <returns> System.String</returns>
            ''' <remarks></remarks>
            <DisplayName("IDFIC")> _
            Public Property C01TEXTEIDBER_IDFIC() As System.String
                Get
                    ' The DisplayName attribute sets the caption for components that read
                    ' System.ComponentModel metadata. For most properties here it is the bare
                    ' table column name, such as IDFIC.
                    Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDFICColumn, value)
                End Set
            End Property

            ''''' <summary>
            ''' corresponds to column C01TEXTEIDBER_IDQMODE
            ''' </summary>
            ''' <value></value>
            ''' <returns> System.String</returns>
            ''' <remarks></remarks>
            <DisplayName("IDQMODE")> _
            Public Property C01TEXTEIDBER_IDQMODE() As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDQMODEColumn, value)
                End Set
            End Property

            ''''' <summary>
            ''' corresponds to column C01TEXTEIDBER_IDINFOCONDPARAM
            ''' </summary>
            ''' <value></value>
            ''' <returns> System.String</returns>
            ''' <remarks></remarks>
            <DisplayName("IDINFOCONDPARAM")> _
            Public Property C01TEXTEIDBER_IDINFOCONDPARAM() As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''''' <summary>
            ''' corresponds to column C01TEXTEIDBER_IDDB
            ''' </summary>
            ''' <value></value>
            ''' <returns> System.String</returns>
            ''' <remarks></remarks>
            <DisplayName("IDDB")> _
            Public Property C01TEXTEIDBER_IDDB() As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_IDDBColumn, value)
                End Set
            End Property

            ''''' <summary>
            ''' corresponds to column C01TEXTEIDBER_VALUE
            ''' </summary>
            ''' <value></value>
            ''' <returns> System.String</returns>
            ''' <remarks></remarks>
            <DisplayName("C01TEXTEIDBER_DESC")> _
            Public Property C01TEXTEIDBER_VALUE() As System.String
                Get
                    ' Although this property maps the VALUE column, its DisplayName is
                    ' C01TEXTEIDBER_DESC, so components that read
                    ' System.ComponentModel.DisplayName show that caption instead of VALUE.
                    Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEColumn, value)
                End Set
            End Property

            ''''' <summary>
            ''' corresponds to column C01TEXTEIDBER_VALUEFIC
            ''' </summary>
            ''' <value></value>
            ''' <returns> System.String</returns>
            ''' <remarks></remarks>
            <DisplayName("VALUEFIC")> _
            Public Property C01TEXTEIDBER_VALUEFIC() As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEFICColumn, value)
                End Set
            End Property

            ''''' <summary>
            ''' corresponds to column C01TEXTEIDBER_VALUEQMODE
            ''' </summary>
            ''' <value></value>
            ''' <returns> System.String</returns>
            ''' <remarks></remarks>
            <DisplayName("VALUEQMODE")> _
            Public Property C01TEXTEIDBER_VALUEQMODE() As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''''' <summary>
            ''' corresponds to column C01TEXTEIDBER_VALUEINFOCONDPARAM
            ''' </summary>
            ''' <value></value>
            ''' <returns> System.String</returns>
            ''' <remarks></remarks>
            <DisplayName("VALUEINFOCONDPARAM")> _
            Public Property C01TEXTEIDBER_VALUEINFOCONDPARAM() As System.String
                Get
                    Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''''' <summary>
            ''' corresponds to column C01TEXTEIDBER_VALUEDB
            ''' </summary>
            ''' <value></value>
            ''' <returns> System.String</returns>
            ''' <remarks></remarks>
            <DisplayName("C01TEXTEIDBER")> _
            Public Property C01TEXTEIDBER_VALUEDB() As System.String
                Get
                    ' This property maps VALUEDB, but its DisplayName is C01TEXTEIDBER, so
                    ' property grids and similar components show that caption for it.
                    Return Me.Get(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(CType(_container, C01TEXTEIDBERView).C01TEXTEIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
