' Builds a model view over the AKTEST09ST01 table that also shows columns from its two child
' tables, VERSADRS and VERSADRSAP, as one flat column set. CreateColumns looks up the three tables
' by name in _tables and wraps selected columns of each in view columns. AKTEST09ST01Table builds
' its own columns, creates both child tables and links them by relations from its PKEY to their
' REFPKEY. Its rows reach each child through a lookup that finds the first child row keyed by the
' parent's PKEY, or creates and adds one when none exists. AKTEST09ST01RowView exposes the view
' columns as typed, display-named properties, and CreateView picks the view constructor from the
' runtime type of the parent row.
Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEST09ST01View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "T Declarations"

#Region "T AKTEST09ST01View"

#Region "Columns"

        ''' <summary>
        ''' View column over the table's VERSORIG column. It is assigned only in CreateColumns, so
        ''' it holds Nothing until that method has run; the same holds for every column field below.
        ''' </summary>
        Protected _AKTEST09ST01_VERSORIGColumn As ModelColumn(Of Integer, Integer)

        Protected _AKTEST09ST01_VERSARTColumn As ModelColumn(Of Integer, Integer)
#End Region

#Region "Relation columns"

        ''' <summary>
        ''' View column over the VALUE column of the VERSADRS child table. AKTEST09ST01RowView shows
        ''' it under the display name VERSADRS_DESC.
        ''' </summary>
        Protected _VERSADRS_VALUEColumn As ModelColumn(Of String, String)

        Protected _VERSADRS_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _VERSADRS_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _VERSADRS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' View column over VERSADRS.VALUEDB. The row view shows it under the display name
        ''' VERSADRS, the same name as the AKTEST09ST01Row property that reads VALUEDB.
        ''' </summary>
        Protected _VERSADRS_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Relation columns over VERSADRS.VALUE1 to VALUE4. These four columns exist only on
        ''' VERSADRS, so VERSADRSAP has no counterparts below.
        ''' </summary>
        Protected _VERSADRS_VALUE1Column As ModelColumn(Of String, String)

        Protected _VERSADRS_VALUE2Column As ModelColumn(Of String, String)

        Protected _VERSADRS_VALUE3Column As ModelColumn(Of String, String)

        Protected _VERSADRS_VALUE4Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' View columns over the VERSADRSAP child table start here. There are five, matching the
        ''' five value columns that VERSADRSAPTable defines.
        ''' </summary>
        Protected _VERSADRSAP_VALUEColumn As ModelColumn(Of String, String)

        Protected _VERSADRSAP_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _VERSADRSAP_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _VERSADRSAP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _VERSADRSAP_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region "Rows"
#End Region

#End Region

#End Region

#Region "T Constructors"

        ''' <summary>
        ''' Builds the view straight over a table with no parent row. CreateView takes this path
        ''' when parentRow is Nothing, and then the relation argument is not used. Every constructor
        ''' passes the same view name, "AKTEST09_AKTEST09ST01", to the base.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST09ST01Table)
            MyBase.New("AKTEST09_AKTEST09ST01", mt)
        End Sub

        ''' <summary>
        ''' Builds a view scoped to a parent AKTEST09 row view through the given relation.
        ''' CreateView picks this overload when the parent row is an AKTEST09RowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTEST09_AKTEST09ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the overload above, but the parent is a plain AKTEST09Row from the table rather
        ''' than its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09Table.AKTEST09Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTEST09_AKTEST09ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a row of this same view as the parent. CreateView routes an AKTEST09ST01RowView
        ''' here, together with the relation it was given.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST09ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTEST09_AKTEST09ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a plain AKTEST09ST01Row as the parent, the last case CreateView handles before it
        ''' falls back to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST09ST01Table.AKTEST09ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTEST09_AKTEST09ST01", parentRow, relation)
        End Sub
#End Region

        ''' <summary>
        ''' Resolves the three tables from _tables by name, then wraps 16 columns in view columns
        ''' and adds them to Columns in a fixed order: 2 from the main table, 9 from VERSADRS and 5
        ''' from VERSADRSAP. Each DirectCast throws InvalidCastException if the entry under that
        ''' name is some other table type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The keys are the same strings each table passes to its base constructor. Renaming a
            ' table means changing its key here as well.
            Dim _AKTEST09ST01Table As AKTEST09ST01Table = DirectCast(_tables.Value("AKTEST09ST01"), AKTEST09ST01Table)
            Dim _VERSADRSTable As VERSADRSTable = DirectCast(_tables.Value("VERSADRS"), VERSADRSTable)
            Dim _VERSADRSAPTable As VERSADRSAPTable = DirectCast(_tables.Value("VERSADRSAP"), VERSADRSAPTable)

#Region "Create columns"

            ' The main table contributes only VERSORIG and VERSART. PKEY, REFPKEY, REFPKEYMAIN and
            ' IDX get no view column in this method.
            _AKTEST09ST01_VERSORIGColumn = New ModelColumn(Of Integer, Integer)("AKTEST09ST01_VERSORIG", _AKTEST09ST01Table.VERSORIGColumn)
            ' Each view column is added right after it is created. The field and the Columns entry
            ' therefore refer to the same object, and the row view properties depend on that.
            Columns.Add(_AKTEST09ST01_VERSORIGColumn)

            _AKTEST09ST01_VERSARTColumn = New ModelColumn(Of Integer, Integer)("AKTEST09ST01_VERSART", _AKTEST09ST01Table.VERSARTColumn)
            Columns.Add(_AKTEST09ST01_VERSARTColumn)

            ' The view column names are the source table name, an underscore and the column name.
            ' For example, "VERSADRS_VALUE" wraps VERSADRSTable.VALUEColumn. The child tables' own
            ' PKEY, REFPKEY and IDX are not wrapped.
            _VERSADRS_VALUEColumn = New ModelColumn(Of String, String)("VERSADRS_VALUE", _VERSADRSTable.VALUEColumn)
            Columns.Add(_VERSADRS_VALUEColumn)

            _VERSADRS_VALUEFICColumn = New ModelColumn(Of String, String)("VERSADRS_VALUEFIC", _VERSADRSTable.VALUEFICColumn)
            Columns.Add(_VERSADRS_VALUEFICColumn)

            _VERSADRS_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERSADRS_VALUEQMODE", _VERSADRSTable.VALUEQMODEColumn)
            Columns.Add(_VERSADRS_VALUEQMODEColumn)

            _VERSADRS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERSADRS_VALUEINFOCONDPARAM", _VERSADRSTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_VERSADRS_VALUEINFOCONDPARAMColumn)

            _VERSADRS_VALUEDBColumn = New ModelColumn(Of String, String)("VERSADRS_VALUEDB", _VERSADRSTable.VALUEDBColumn)
            Columns.Add(_VERSADRS_VALUEDBColumn)

            _VERSADRS_VALUE1Column = New ModelColumn(Of String, String)("VERSADRS_VALUE1", _VERSADRSTable.VALUE1Column)
            Columns.Add(_VERSADRS_VALUE1Column)

            _VERSADRS_VALUE2Column = New ModelColumn(Of String, String)("VERSADRS_VALUE2", _VERSADRSTable.VALUE2Column)
            Columns.Add(_VERSADRS_VALUE2Column)

            _VERSADRS_VALUE3Column = New ModelColumn(Of String, String)("VERSADRS_VALUE3", _VERSADRSTable.VALUE3Column)
            Columns.Add(_VERSADRS_VALUE3Column)

            _VERSADRS_VALUE4Column = New ModelColumn(Of String, String)("VERSADRS_VALUE4", _VERSADRSTable.VALUE4Column)
            Columns.Add(_VERSADRS_VALUE4Column)

            ' VERSADRSAP supplies the same first five value columns as VERSADRS, but it has no
            ' VALUE1 to VALUE4.
            _VERSADRSAP_VALUEColumn = New ModelColumn(Of String, String)("VERSADRSAP_VALUE", _VERSADRSAPTable.VALUEColumn)
            Columns.Add(_VERSADRSAP_VALUEColumn)

            _VERSADRSAP_VALUEFICColumn = New ModelColumn(Of String, String)("VERSADRSAP_VALUEFIC", _VERSADRSAPTable.VALUEFICColumn)
            Columns.Add(_VERSADRSAP_VALUEFICColumn)

            _VERSADRSAP_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERSADRSAP_VALUEQMODE", _VERSADRSAPTable.VALUEQMODEColumn)
            Columns.Add(_VERSADRSAP_VALUEQMODEColumn)

            _VERSADRSAP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERSADRSAP_VALUEINFOCONDPARAM", _VERSADRSAPTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_VERSADRSAP_VALUEINFOCONDPARAMColumn)

            _VERSADRSAP_VALUEDBColumn = New ModelColumn(Of String, String)("VERSADRSAP_VALUEDB", _VERSADRSAPTable.VALUEDBColumn)
            Columns.Add(_VERSADRSAP_VALUEDBColumn)

#End Region

        End Sub

#Region "T AKTEST09ST01View"

#Region "Columns"

        ''' <summary>
        ''' Returns the field that CreateColumns assigns. If it is read before CreateColumns has
        ''' run, the result is Nothing. Every accessor in this region and the next follows the same
        ''' pattern.
        ''' </summary>
        Public ReadOnly Property AKTEST09ST01_VERSORIGColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _AKTEST09ST01_VERSORIGColumn
            End Get
        End Property

        Public ReadOnly Property AKTEST09ST01_VERSARTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _AKTEST09ST01_VERSARTColumn
            End Get
        End Property
#End Region

#Region "Relation columns"

        ''' <summary>
        ''' Accessors for the relation columns. AKTEST09ST01RowView reads and writes every one of
        ''' its relation properties through them.
        ''' </summary>
        Public ReadOnly Property VERSADRS_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VERSADRS_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VERSADRS_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VERSADRS_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VERSADRS_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VERSADRS_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VERSADRS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VERSADRS_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VERSADRS_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VERSADRS_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property VERSADRS_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _VERSADRS_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property VERSADRS_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _VERSADRS_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property VERSADRS_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _VERSADRS_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property VERSADRS_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return _VERSADRS_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property VERSADRSAP_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VERSADRSAP_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VERSADRSAP_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VERSADRSAP_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VERSADRSAP_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VERSADRSAP_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VERSADRSAP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VERSADRSAP_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VERSADRSAP_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VERSADRSAP_VALUEDBColumn
            End Get
        End Property
#End Region

#Region "Rows"
#End Region

#End Region

        ''' <summary>
        ''' Wraps an inner table row in the typed row view. CType throws InvalidCastException when
        ''' innerRow is not an AKTEST09ST01Row, so this view accepts only rows of its own table
        ''' type. A Nothing innerRow is passed on as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AKTEST09ST01RowView(Me, CType(innerRow, AKTEST09ST01Table.AKTEST09ST01Row))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow builds. The two must be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST09ST01RowView)
            End Get
        End Property

#Region "T Child Collections"

#Region "AKTEST09ST01 Table View"

        ''' <summary>
        ''' Main table of the view. It owns the VERSADRS and VERSADRSAP child tables and keys each
        ''' row by a string primary key that its children point back to.
        ''' </summary>
        Public Class AKTEST09ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' This is the primary key. InitRow fills it from the row's RowIdentifier, and both
            ''' relations created in the public constructor start from this column.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are plain string columns. No relation created in this class
            ''' uses them.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)

            ''' <summary>
            ''' The integer columns get a second constructor argument of 0, which the string columns
            ''' do not get.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VERSORIGColumn As ModelColumn(Of Integer)

            Public ReadOnly VERSARTColumn As ModelColumn(Of Integer)
#End Region

            ''' <summary>
            ''' Clone uses this constructor. It builds the same six columns but creates no child
            ''' tables or relations itself.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST09ST01")

                ' The ReadOnly column fields can only be assigned in a constructor, which is why
                ' both constructors repeat this block. The fields must all be set before
                ' AddColumns runs, because AddColumns reads them.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")

                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                VERSORIGColumn = New ModelColumn(Of Integer)("VERSORIG", 0)

                VERSARTColumn = New ModelColumn(Of Integer)("VERSART", 0)

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table under an AKTEST09 parent table. It then builds its columns, child
            ''' tables and relations in that order. CreateChildTables has to run before the
            ''' CreateRelation calls, because those calls look up the children's REFPKEY columns.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST09View.AKTEST09Table)
                MyBase.New("AKTEST09ST01", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")

                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                VERSORIGColumn = New ModelColumn(Of Integer)("VERSORIG", 0)

                VERSARTColumn = New ModelColumn(Of Integer)("VERSART", 0)

                AddColumns()

                CreateChildTables()

                ' Links this table's PKEY to VERSADRS.REFPKEY. Me.Column finds the target by child
                ' table name and column name, so both strings must match what VERSADRSTable passes
                ' to its base and to its REFPKEY column.
                CreateRelation("AKTEST09ST01_VERSADRS", Columns.Column("PKEY"), Me.Column("VERSADRS", "REFPKEY"), True)

                ' Same link for the VERSADRSAP child. Each AKTEST09ST01 row can therefore be
                ' matched to rows in both children by PKEY.
                CreateRelation("AKTEST09ST01_VERSADRSAP", Columns.Column("PKEY"), Me.Column("VERSADRSAP", "REFPKEY"), True)

                InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty instance through the protected constructor, passes it to InitClone,
            ''' and returns that result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST09ST01Table)
            End Function

            ''' <summary>
            ''' Registers the six column fields in a fixed order. Both constructors call it only
            ''' after assigning the fields, because a field still Nothing at this point would be
            ''' added as Nothing.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)

                Columns.Add(REFPKEYColumn)

                Columns.Add(REFPKEYMAINColumn)

                Columns.Add(IDXColumn)

                Columns.Add(VERSORIGColumn)

                Columns.Add(VERSARTColumn)

            End Sub

            ''' <summary>
            ''' Each child table's constructor receives Me as its parent. The locals are then
            ''' discarded, so any link between parent and child comes from that constructor
            ''' argument. The relations and the row lookups still expect children named VERSADRS and
            ''' VERSADRSAP, so an override must keep those names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim _VERSADRSTable As New AKTEST09ST01View.VERSADRSTable(Me)
                Dim _VERSADRSAPTable As New AKTEST09ST01View.VERSADRSAPTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow, tested in this
            ''' order: Nothing, AKTEST09RowView, AKTEST09Row, AKTEST09ST01RowView, AKTEST09ST01Row.
            ''' Any other type goes to the base. For example, an AKTEST09ST01Row produces a view
            ''' scoped to that row through parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                                 ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST09ST01View(Me)
                ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09RowView Then
                    Return New AKTEST09ST01View(CType(parentRow, AKTEST09View.AKTEST09RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09Table.AKTEST09Row Then
                    Return New AKTEST09ST01View(CType(parentRow, AKTEST09View.AKTEST09Table.AKTEST09Row), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST09ST01View.AKTEST09ST01RowView Then
                    Return New AKTEST09ST01View(CType(parentRow, AKTEST09ST01View.AKTEST09ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row Then
                    Return New AKTEST09ST01View(CType(parentRow, AKTEST09ST01View.AKTEST09ST01Table.AKTEST09ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            ''' <summary>
            ''' Sets the primary key to the row's RowIdentifier, so every row from NewRow carries a
            ''' key before any caller touches PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Builds an AKTEST09ST01Row and runs InitRow on it. This method makes no AddRow call;
            ''' the child lookups in the row class call AddRow themselves once the keys are set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST09ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST09ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Returns a different enum member from the one both child tables return.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.clsp_BCX
                End Get
            End Property

#Region "Rows"

            ''' <summary>
            ''' Typed row of AKTEST09ST01Table. Each property casts _container to AKTEST09ST01Table
            ''' to reach its column field, then reads or writes through the base [Get] and [Set].
            ''' The cast throws if the row belongs to another table type.
            ''' </summary>
            Public Class AKTEST09ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AKTEST09ST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Child rows are found by matching their REFPKEY to this value. If PKEY changes
                ''' after children exist, the old children are no longer found, and the next
                ''' VERSADRS_Row or VERSADRSAP_Row access creates a new, empty child.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTEST09ST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, AKTEST09ST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTEST09ST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, AKTEST09ST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTEST09ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, AKTEST09ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, AKTEST09ST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, AKTEST09ST01Table).IDXColumn, value)
                    End Set
                End Property

                Public Property VERSORIG As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, AKTEST09ST01Table).VERSORIGColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, AKTEST09ST01Table).VERSORIGColumn, value)
                    End Set
                End Property

                Public Property VERSART As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, AKTEST09ST01Table).VERSARTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, AKTEST09ST01Table).VERSARTColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Returns the VERSADRS child row whose REFPKEY equals this row's PKEY, creating
                ''' and adding one if none matches. Reading this property therefore never returns
                ''' Nothing, but it can add a row as a side effect. If several rows match, only the
                ''' first is used.
                ''' </summary>
                Public ReadOnly Property VERSADRS_Row As VERSADRSTable.VERSADRSRow
                    Get
                        ' The child table is fetched by its name on every access rather than
                        ' cached on the row.
                        Dim newTable As VERSADRSTable = GetSafeChildTableProperties("VERSADRS")
                        ' The lookup goes through the REFPKEY index of the child table, keyed by
                        ' this row's current PKEY.
                        Dim myRows As ObroFen.Data.Collections.ModelRowCollection = newTable.IndexContainer.GetIndex(newTable.REFPKEYColumn).Rows(PKEY)
                        ' This relies on VB converting the Integer Count to Boolean, so any
                        ' non-zero count counts as found and zero falls through to creation.
                        If myRows.Count Then
                            Return DirectCast(myRows(0), AKTEST09ST01View.VERSADRSTable.VERSADRSRow)
                        End If
                        ' NewRow runs the child table's InitRow, which gives the row a PKEY from
                        ' its RowIdentifier. That key is replaced on the next line.
                        Dim newRow = CType(newTable.NewRow, AKTEST09ST01View.VERSADRSTable.VERSADRSRow)
                        ' Format "N" writes the GUID as 32 hexadecimal digits with no hyphens, so
                        ' each new child key is a 32-character string.
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        ' Setting REFPKEY to this row's PKEY lets the next index lookup find this
                        ' child instead of creating another one.
                        newRow.REFPKEY = PKEY
                        ' Both keys are set before AddRow, so the row enters the table already
                        ' carrying them.
                        newTable.AddRow(newRow)
                        Return CType(newRow, AKTEST09ST01View.VERSADRSTable.VERSADRSRow)
                    End Get
                End Property
                ''' <summary>
                ''' Reading returns the child row's VALUEDB. A row with no child yet gets one
                ''' created first.
                ''' </summary>
                Public Property VERSADRS As String
                    Get
                        Return VERSADRS_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With VERSADRS_Row
                            ' Writes happen only when Compare.[String] reports the old and new
                            ' VALUEDB as different. A change then copies the new text into VALUE
                            ' and clears VALUE1 to VALUE4 to Nothing. For example, setting "A" and
                            ' then "A" again leaves VALUE1 to VALUE4 untouched on the second call.
                            If Not Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE, which the VERSADRS setter sets to the same text as VALUEDB. The two
                ''' differ only if VALUE is written on the child row by another path.
                ''' </summary>
                Public ReadOnly Property VERSADRS_DESC As String
                    Get
                        Return VERSADRS_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' Same find-or-create lookup as VERSADRS_Row, but on the VERSADRSAP child table,
                ''' matching REFPKEY to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property VERSADRSAP_Row As VERSADRSAPTable.VERSADRSAPRow
                    Get
                        Dim newTable As VERSADRSAPTable = GetSafeChildTableProperties("VERSADRSAP")
                        Dim myRows As ObroFen.Data.Collections.ModelRowCollection = newTable.IndexContainer.GetIndex(newTable.REFPKEYColumn).Rows(PKEY)
                        ' As above, a non-zero Count converts to True, and the first matching row
                        ' is returned.
                        If myRows.Count Then
                            Return DirectCast(myRows(0), AKTEST09ST01View.VERSADRSAPTable.VERSADRSAPRow)
                        End If
                        ' A new child gets a fresh 32-character GUID key that replaces the one
                        ' from InitRow. Its REFPKEY is set before AddRow.
                        Dim newRow = CType(newTable.NewRow, AKTEST09ST01View.VERSADRSAPTable.VERSADRSAPRow)
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = PKEY
                        newTable.AddRow(newRow)
                        Return CType(newRow, AKTEST09ST01View.VERSADRSAPTable.VERSADRSAPRow)
                    End Get
                End Property
                ''' <summary>
                ''' Reading returns VERSADRSAP.VALUEDB and may create the child row first.
                ''' </summary>
                Public Property VERSADRSAP As String
                    Get
                        Return VERSADRSAP_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With VERSADRSAP_Row
                            ' On a real change, only VALUEDB and VALUE are written. VERSADRSAP has
                            ' no VALUE1 to VALUE4 columns to clear.
                            If Not Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE, which the setter above keeps equal to VALUEDB.
                ''' </summary>
                Public ReadOnly Property VERSADRSAP_DESC As String
                    Get
                        Return VERSADRSAP_Row.VALUE
                    End Get
                End Property
            End Class

#End Region

        End Class

#End Region

#Region "VERSADRS Table View"

        ''' <summary>
        ''' Child table of AKTEST09ST01. It has a PKEY and a REFPKEY pointing back to the parent's
        ''' PKEY. Its value columns feed the parent row's VERSADRS properties and nine of the view's
        ''' relation columns.
        ''' </summary>
        Public Class VERSADRSTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' This is the primary key. For rows created through VERSADRS_Row it ends up as a
            ''' 32-character GUID string.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Holds the PKEY of the owning AKTEST09ST01 row. The parent's relation targets this
            ''' column, and so does the index lookup in VERSADRS_Row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Public ReadOnly VALUE1Column As ModelColumn(Of String)

            Public ReadOnly VALUE2Column As ModelColumn(Of String)

            Public ReadOnly VALUE3Column As ModelColumn(Of String)

            Public ReadOnly VALUE4Column As ModelColumn(Of String)
#End Region

            ''' <summary>
            ''' Clone uses this constructor. It builds the same twelve columns without a parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VERSADRS")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                VALUEColumn = New ModelColumn(Of String)("VALUE")

                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' VALUE1 to VALUE4 are the columns that the parent row's VERSADRS setter clears
                ' whenever VALUEDB changes.
                VALUE1Column = New ModelColumn(Of String)("VALUE1")

                VALUE2Column = New ModelColumn(Of String)("VALUE2")

                VALUE3Column = New ModelColumn(Of String)("VALUE3")

                VALUE4Column = New ModelColumn(Of String)("VALUE4")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' AKTEST09ST01Table.CreateChildTables calls this constructor with the parent table. It
            ''' creates no child tables or relations of its own.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST09ST01View.AKTEST09ST01Table)
                MyBase.New("VERSADRS", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                VALUEColumn = New ModelColumn(Of String)("VALUE")

                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                VALUE1Column = New ModelColumn(Of String)("VALUE1")

                VALUE2Column = New ModelColumn(Of String)("VALUE2")

                VALUE3Column = New ModelColumn(Of String)("VALUE3")

                VALUE4Column = New ModelColumn(Of String)("VALUE4")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty instance through the protected constructor and returns whatever
            ''' InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VERSADRSTable)
            End Function

            ''' <summary>
            ''' Registers all twelve column fields in order. Both constructors call it only after
            ''' every field has been assigned.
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

                Columns.Add(VALUE1Column)

                Columns.Add(VALUE2Column)

                Columns.Add(VALUE3Column)
                ' Only VALUE3 and VALUE4 get a "ColFunction" extended property. The strings are
                ' stored as given, and each is set right after its column is added.
                VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"

                Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "QANS"

            End Sub

            ''' <summary>
            ''' Gives each new row its RowIdentifier as PKEY. VERSADRS_Row then overwrites that key
            ''' with a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Builds and initialises a row but does not add it. VERSADRS_Row calls AddRow once it
            ''' has set the keys.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VERSADRSRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VERSADRSRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the same enum member as VERSADRSAPTable and a different one from
            ''' AKTEST09ST01Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.oknnBCX
                End Get
            End Property

#Region "Rows"

            ''' <summary>
            ''' Typed row of VERSADRSTable. Each property casts _container to VERSADRSTable to reach
            ''' its column field.
            ''' </summary>
            Public Class VERSADRSRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As VERSADRSTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VERSADRSTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VERSADRSTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VERSADRSTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, VERSADRSTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's VERSADRS setter sets this to the same text as VALUEDB, and
                ''' VERSADRS_DESC reads it back.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VERSADRSTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is what the parent row's VERSADRS property reads. Its setter writes here
                ''' only on a real change.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's VERSADRS setter resets this to Nothing whenever VALUEDB changes.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSTable).VALUE2Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Also reset by the parent's VERSADRS setter. Its column carries the "ColFunction"
                ''' extended property.
                ''' </summary>
                Public Property VALUE3 As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSTable).VALUE4Column, value)
                    End Set
                End Property


            End Class

#End Region

        End Class

#End Region

#Region "VERSADRSAP Table View"

        ''' <summary>
        ''' Second child table of AKTEST09ST01. It has the same shape as VERSADRSTable except that
        ''' it has no VALUE1 to VALUE4 and no ColFunction properties, so it has eight columns.
        ''' </summary>
        Public Class VERSADRSAPTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

            ''' <summary>
            ''' Clone uses this constructor. It builds the eight columns without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VERSADRSAP")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                VALUEColumn = New ModelColumn(Of String)("VALUE")

                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' AKTEST09ST01Table.CreateChildTables calls this constructor. PKEYColumn of the parent
            ''' is related to the REFPKEY column built here.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST09ST01View.AKTEST09ST01Table)
                MyBase.New("VERSADRSAP", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                VALUEColumn = New ModelColumn(Of String)("VALUE")

                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")

                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")

                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty instance and returns the result of InitClone on it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VERSADRSAPTable)
            End Function

            ''' <summary>
            ''' Registers the eight column fields in order, after both constructors have assigned
            ''' them.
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

            ''' <summary>
            ''' Gives each new row its RowIdentifier as PKEY. VERSADRSAP_Row replaces that key with
            ''' a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Builds and initialises a row without adding it to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VERSADRSAPRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VERSADRSAPRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.oknnBCX
                End Get
            End Property

#Region "Rows"

            ''' <summary>
            ''' Typed row of VERSADRSAPTable. Each property casts _container to VERSADRSAPTable to
            ''' reach its column field.
            ''' </summary>
            Public Class VERSADRSAPRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As VERSADRSAPTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSAPTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VERSADRSAPTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSAPTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VERSADRSAPTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VERSADRSAPTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, VERSADRSAPTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent row's VERSADRSAP setter keeps this equal to VALUEDB, and
                ''' VERSADRSAP_DESC reads it.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSAPTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, VERSADRSAPTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSAPTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSAPTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSAPTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSAPTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSAPTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSAPTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is what the parent's VERSADRSAP property reads. Its setter writes here only
                ''' when the value changes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, VERSADRSAPTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, VERSADRSAPTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

#End Region

        End Class

#End Region
#Region "Rows"


        Partial Public Class AKTEST09ST01RowView
            Inherits ObroFen.Data.ModelRowView


            ''' <summary>
            ''' Row-view properties cast _container to AKTEST09ST01View and read or write through
            ''' its view columns. The DisplayName attribute supplies the name that
            ''' System.ComponentModel-based binding shows for the property.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERSORIG")>
            Public Property AKTEST09ST01_VERSORIG As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, AKTEST09ST01View).AKTEST09ST01_VERSORIGColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, AKTEST09ST01View).AKTEST09ST01_VERSORIGColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads and writes go through the view column that CreateColumns built over
            ''' AKTEST09ST01Table.VERSARTColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERSART")>
            Public Property AKTEST09ST01_VERSART As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, AKTEST09ST01View).AKTEST09ST01_VERSARTColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, AKTEST09ST01View).AKTEST09ST01_VERSARTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Shown as VERSADRS_DESC, the same name as the table row property that also reads
            ''' VERSADRS.VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERSADRS_DESC")>
            Public Property VERSADRS_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VERSADRS_VALUEFIC")>
            Public Property VERSADRS_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VERSADRS_VALUEQMODE")>
            Public Property VERSADRS_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VERSADRS_VALUEINFOCONDPARAM")>
            Public Property VERSADRS_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writing here sets only the VALUEDB view column. The copy into VALUE and the clearing
            ''' of VALUE1 to VALUE4 done by AKTEST09ST01Row.VERSADRS do not happen on this path.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERSADRS")>
            Public Property VERSADRS_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 to VALUE4 can be written one by one here. The table row's VERSADRS setter
            ''' clears all four together when VALUEDB changes.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERSADRS_VALUE1")>
            Public Property VERSADRS_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUE1Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VERSADRS_VALUE2")>
            Public Property VERSADRS_VALUE2 As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUE2Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VERSADRS_VALUE3")>
            Public Property VERSADRS_VALUE3 As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUE3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUE3Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VERSADRS_VALUE4")>
            Public Property VERSADRS_VALUE4 As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUE4Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRS_VALUE4Column, value)
                End Set
            End Property


            ''' <summary>
            ''' Shown as VERSADRSAP_DESC, matching the table row property that reads
            ''' VERSADRSAP.VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERSADRSAP_DESC")>
            Public Property VERSADRSAP_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRSAP_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRSAP_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VERSADRSAP_VALUEFIC")>
            Public Property VERSADRSAP_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRSAP_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRSAP_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VERSADRSAP_VALUEQMODE")>
            Public Property VERSADRSAP_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRSAP_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRSAP_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VERSADRSAP_VALUEINFOCONDPARAM")>
            Public Property VERSADRSAP_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRSAP_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRSAP_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as VERSADRSAP. Writing here sets only the VALUEDB view column; VALUE is not
            ''' updated as AKTEST09ST01Row.VERSADRSAP updates it.
            ''' </summary>
            <System.ComponentModel.DisplayName("VERSADRSAP")>
            Public Property VERSADRSAP_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST09ST01View).VERSADRSAP_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEST09ST01View).VERSADRSAP_VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

#End Region

    End Class


End Namespace
