' Defines a joined view named ADRS_BV_P22ADRSBER that flattens two child tables, P22ADRSBER and
' P22ANSVORBER, into one row shape with ten string columns, five from each child.
' BV_P22ADRSBERTable holds only the key columns PKEY, REFPKEY and IDX and creates both child
' tables under itself. When it is built for an ADRSView.ADRSTable parent, it also links its PKEY
' to each child's REFPKEY. The view's CreateColumns looks the child tables up by name and wraps
' each child column in a view column with a name prefix, and BV_P22ADRSBERRowView reads and writes
' through those wrappers. On the table side, BV_P22ADRSBERRow finds its child rows through an
' index on REFPKEY and creates a child row the first time it is read and none exists. The child
' table names and relation names are plain strings repeated across the constructors, CreateColumns
' and the row lookups, so they must be changed together.
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.P2
Imports PO7DataClassLibrary.BaseTypes.PERSTAM
Imports PO7DataClassLibrary.BaseTypes.VERTRAG
Imports PO7DataClassLibrary.BaseTypes.KASSE
Imports PO7DataClassLibrary.BaseTypes.TAN
Imports PO7DataClassLibrary.BaseTypes.P4
Imports PO7DataClassLibrary.BaseTypes.PK2
Imports PO7DataClassLibrary.BaseTypes.CMDOBJ
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants
Imports ObroFen.Common

Namespace BaseTypes.P6.ADRS
    Partial Public Class BV_P22ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"
        ''' <summary>
        ''' Builds the view straight over a table with no parent row; BV_P22ADRSBERTable.CreateView
        ''' takes this path when parentRow is Nothing. Every constructor passes the same view name
        ''' to the base.
        ''' </summary>
        Public Sub New(ByVal mt As BV_P22ADRSBERTable)
            MyBase.New("ADRS_BV_P22ADRSBER", mt)
        End Sub

        ''' <summary>
        ''' Builds the view scoped to one ADRS row view through the given relation. The overloads
        ''' differ only in the parent row type they accept, one for each type test in
        ''' BV_P22ADRSBERTable.CreateView, so adding a parent type means adding both.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_BV_P22ADRSBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same scoping as the overload above, for a raw ADRSRow instead of its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_BV_P22ADRSBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets a row view of this same view act as parent, so this view can be nested under one of
        ''' its own rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_P22ADRSBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_BV_P22ADRSBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the overload above, used when CreateView receives a
        ''' BV_P22ADRSBERRow.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_P22ADRSBERTable.BV_P22ADRSBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_BV_P22ADRSBER", parentRow, relation)
        End Sub

#End Region

#Region "Columns"

        ' Spalten in diesem View.

        ' Create from source View

        Protected _P22ADRSBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Each field wraps one column of a child table. The child table's name is used as a prefix
        ''' so that the two tables' identically named columns (VALUE, VALUEFIC and the rest) stay
        ''' distinct in this view. The fields stay Nothing until CreateColumns assigns them.
        ''' </summary>
        Protected _P22ADRSBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P22ADRSBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P22ADRSBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P22ADRSBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The same five columns again, this time for the second child table, P22ANSVORBER.
        ''' </summary>
        Protected _P22ANSVORBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P22ANSVORBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P22ANSVORBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P22ANSVORBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P22ANSVORBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Fills the view's column set from the two child tables that
        ''' BV_P22ADRSBERTable.CreateChildTables created. The lookups go by child table name, so
        ''' renaming a child table without changing these keys breaks this method. The CType casts
        ''' throw InvalidCastException if a name resolves to a table of another type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            Dim srcP22ADRSBERTable = CType(_tables.Value("P22ADRSBER"), P22ADRSBERTable)
            Dim srcP22ANSVORBERTable = CType(_tables.Value("P22ANSVORBER"), P22ANSVORBERTable)

            ' Create Columns from source View
            _P22ADRSBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P22ADRSBER_VALUE", srcP22ADRSBERTable.VALUEColumn)
            ' Each wrapper is added right after it is created. The view's column order is
            ' therefore the order of these pairs: the five P22ADRSBER columns first, then the five
            ' P22ANSVORBER columns.
            Columns.Add(_P22ADRSBER_VALUEColumn)
            _P22ADRSBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P22ADRSBER_VALUEFIC", srcP22ADRSBERTable.VALUEFICColumn)
            Columns.Add(_P22ADRSBER_VALUEFICColumn)
            _P22ADRSBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P22ADRSBER_VALUEQMODE", srcP22ADRSBERTable.VALUEQMODEColumn)
            Columns.Add(_P22ADRSBER_VALUEQMODEColumn)
            _P22ADRSBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P22ADRSBER_VALUEINFOCONDPARAM", srcP22ADRSBERTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_P22ADRSBER_VALUEINFOCONDPARAMColumn)
            _P22ADRSBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P22ADRSBER_VALUEDB", srcP22ADRSBERTable.VALUEDBColumn)
            Columns.Add(_P22ADRSBER_VALUEDBColumn)
            ' Second child table: same five source columns, with the P22ANSVORBER prefix, read
            ' from the other source table.
            _P22ANSVORBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P22ANSVORBER_VALUE", srcP22ANSVORBERTable.VALUEColumn)
            Columns.Add(_P22ANSVORBER_VALUEColumn)
            _P22ANSVORBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P22ANSVORBER_VALUEFIC", srcP22ANSVORBERTable.VALUEFICColumn)
            Columns.Add(_P22ANSVORBER_VALUEFICColumn)
            _P22ANSVORBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P22ANSVORBER_VALUEQMODE", srcP22ANSVORBERTable.VALUEQMODEColumn)
            Columns.Add(_P22ANSVORBER_VALUEQMODEColumn)
            _P22ANSVORBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P22ANSVORBER_VALUEINFOCONDPARAM", srcP22ANSVORBERTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_P22ANSVORBER_VALUEINFOCONDPARAMColumn)
            _P22ANSVORBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P22ANSVORBER_VALUEDB", srcP22ANSVORBERTable.VALUEDBColumn)
            Columns.Add(_P22ANSVORBER_VALUEDBColumn)
            '### Create from source View

        End Sub

        ' Make columns avail. for each other
        Public ReadOnly Property P22ADRSBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' These properties only hand out the fields assigned in CreateColumns.
                ' BV_P22ADRSBERRowView casts its container to this view and reads them on every
                ' get and set, so before CreateColumns has run they return Nothing.
                Return Me._P22ADRSBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property P22ADRSBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P22ADRSBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property P22ADRSBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P22ADRSBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property P22ADRSBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P22ADRSBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property P22ADRSBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P22ADRSBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property P22ANSVORBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P22ANSVORBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property P22ANSVORBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P22ANSVORBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property P22ANSVORBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P22ANSVORBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property P22ANSVORBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P22ANSVORBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property P22ANSVORBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P22ANSVORBER_VALUEDBColumn
            End Get
        End Property


#End Region

#Region "Row"
        '### Row Class
        '### Das ist die Defniton, welche Zeile mit welchen Properties der view hat, dient aber auch dazu
        ' mehrere Classen, die hier Joined werden, zu einer Klasse zusammenzufassen.
        Partial Public Class BV_P22ADRSBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The DisplayName here is P22ADRSBER_DESC although the property is P22ADRSBER_VALUE,
            ''' so anything reading System.ComponentModel display names shows the _DESC caption. The
            ''' getter resolves its column through _container on every call, so this row view must
            ''' sit in a BV_P22ADRSBERView, otherwise the cast throws InvalidCastException.
            ''' </summary>
            <DisplayName("P22ADRSBER_DESC")>
            Public Property P22ADRSBER_VALUE As String
                Get
                    ' The view column is cast to the single-type-argument ModelColumn(Of String)
                    ' form that Get(Of String) expects. CreateColumns built this column over
                    ' srcP22ADRSBERTable.VALUEColumn.
                    Return Me.Get(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ADRSBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes go to the base Set through the same view column without comparing
                    ' against the current value, unlike the P22ADRS setter on BV_P22ADRSBERRow,
                    ' which writes only on change.
                    Me.Set(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ADRSBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("P22ADRSBER_VALUEFIC")>
            Public Property P22ADRSBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ADRSBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ADRSBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("P22ADRSBER_VALUEQMODE")>
            Public Property P22ADRSBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ADRSBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ADRSBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("P22ADRSBER_VALUEINFOCONDPARAM")>
            Public Property P22ADRSBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ADRSBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ADRSBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The VALUEDB property is captioned with the bare table name P22ADRSBER, while the
            ''' VALUE property carries the _DESC caption; the other three properties use their own
            ''' names.
            ''' </summary>
            <DisplayName("P22ADRSBER")>
            Public Property P22ADRSBER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ADRSBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ADRSBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The P22ANSVORBER block repeats the pattern: VALUE is captioned P22ANSVORBER_DESC and
            ''' VALUEDB is captioned with the bare table name.
            ''' </summary>
            <DisplayName("P22ANSVORBER_DESC")>
            Public Property P22ANSVORBER_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ANSVORBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ANSVORBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("P22ANSVORBER_VALUEFIC")>
            Public Property P22ANSVORBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ANSVORBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ANSVORBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("P22ANSVORBER_VALUEQMODE")>
            Public Property P22ANSVORBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ANSVORBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ANSVORBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("P22ANSVORBER_VALUEINFOCONDPARAM")>
            Public Property P22ANSVORBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ANSVORBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ANSVORBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The caption is the bare table name, matching P22ADRSBER_VALUEDB above.
            ''' </summary>
            <DisplayName("P22ANSVORBER")>
            Public Property P22ANSVORBER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ANSVORBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, BV_P22ADRSBERView).P22ANSVORBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
        End Class
#End Region

#Region "Methods"

        ' Die Klassen, welche die Methoden für die GetRowrFunktionen zur Verfügung stellen

        ' #####################################################################################################

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Wraps each inner row in a row view bound to this view. The cast requires inner rows
            ' to be BV_P22ADRSBERRow, which is the type BV_P22ADRSBERTable.NewRow produces.
            Return New BV_P22ADRSBERRowView(Me, CType(innerRow, BV_P22ADRSBERTable.BV_P22ADRSBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Must name the same type that NewRow returns.
                Return GetType(BV_P22ADRSBERRowView)
            End Get
        End Property
#End Region

#Region "Classes"

        ''' <summary>
        ''' Key-only table behind the view. It holds PKEY, REFPKEY and IDX itself and keeps the
        ''' payload in two child tables created by its constructors. Its TableKind is View, while
        ''' both child tables report Klasse.
        ''' </summary>
        Public Class BV_P22ADRSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is flagged IsPKey. InitRow writes the row identifier into the primary key
            ''' column, and the child row lookups in BV_P22ADRSBERRow match each child's REFPKEY
            ''' against this value.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX")

            ''' <summary>
            ''' Parameterless constructor used by Clone. It adds the columns and child tables but
            ''' creates no relations, because the CreateRelation calls appear only in the
            ''' constructor that takes a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_P22ADRSBER")
                AddColumns()
                CreateChildTables()

                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                ' The order matters. AddColumns must run before CreateRelation reads
                ' Columns.Column("PKEY"), and CreateChildTables must run before
                ' Me.Column("P22ADRSBER", "REFPKEY") can find the child's column.
                MyBase.New("BV_P22ADRSBER", parentTable)
                AddColumns()
                CreateChildTables()
                ' Each relation joins this table's PKEY to a child's REFPKEY. The child table
                ' names used here must match the ones in CreateColumns and in the child row
                ' properties.
                CreateRelation("BV_P22ADRSBER_P22ADRSBER", Columns.Column("PKEY"), Me.Column("P22ADRSBER", "REFPKEY"), True)
                CreateRelation("BV_P22ADRSBER_P22ANSVORBER", Columns.Column("PKEY"), Me.Column("P22ANSVORBER", "REFPKEY"), True)
                ' InitClass runs last, after the columns, the child tables and both relations
                ' exist.
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a fresh instance built by the protected constructor, so the
                ' clone has the child tables but not the two relations.
                Return InitClone(New BV_P22ADRSBERTable)
            End Function

            ''' <summary>
            ''' Adds the three key columns. Both constructors call this first, before anything looks
            ''' up a column by name.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' Constructs both child tables with Me as parent. The instances are not kept in
            ''' fields: code in this file reaches them only through the names P22ADRSBER and
            ''' P22ANSVORBER. The method is Overridable, but CreateColumns and the row properties
            ''' still expect both names to resolve.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim srcP22ADRSBERTable As New P22ADRSBERTable(Me)
                Dim srcP22ANSVORBERTable As New P22ANSVORBERTable(Me)
            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The branches go by the runtime type of parentRow. Nothing gives an unscoped
                ' view, each of the four known row types gives a view scoped through
                ' parentRelation, and any other row falls back to the base implementation.
                If parentRow Is Nothing Then
                    Return New BV_P22ADRSBERView(Me)
                ElseIf TypeOf (parentRow) Is ADRSView.ADRSRowView Then
                    Return New BV_P22ADRSBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is ADRSView.ADRSTable.ADRSRow Then
                    Return New BV_P22ADRSBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_P22ADRSBERRowView Then
                    Return New BV_P22ADRSBERView(CType(parentRow, BV_P22ADRSBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_P22ADRSBERRow Then
                    ' The unqualified BV_P22ADRSBERRow here is the row class nested in this table.
                    Return New BV_P22ADRSBERView(CType(parentRow, BV_P22ADRSBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ' #####################################################################################################
            ' ### Initialisierung

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the primary key with the row's RowIdentifier, so a row has a key as soon
                ' as it is created and before AddRow.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Every new row passes through InitRow, so callers get a keyed BV_P22ADRSBERRow,
                ' the type the view's NewRow casts to.
                Return InitRow(New BV_P22ADRSBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_P22ADRSBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' View marks this as the joined table; the two child tables below report
                    ' Klasse instead.
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the key table. Besides its own three columns, it exposes the matching
            ''' row of each child table and shortcuts to that child row's VALUEDB and VALUE.
            ''' </summary>
            Public Class BV_P22ADRSBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_P22ADRSBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Every accessor casts _container to BV_P22ADRSBERTable, so the row must
                        ' belong to a table of that type.
                        Return Me.Get(CType(_container, BV_P22ADRSBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, BV_P22ADRSBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, BV_P22ADRSBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, BV_P22ADRSBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return Me.Get(CType(_container, BV_P22ADRSBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Int32)
                        Me.Set(CType(_container, BV_P22ADRSBERTable).IDXColumn, Value)
                    End Set
                End Property

                '### Parent Rows
                '### ParentRow from child P22ADRSBER
                Public ReadOnly Property P22ADRSBER_Row As P22ADRSBERTable.P22ADRSBERRow
                    Get
                        ' The child table is fetched by the name given to its constructor. The
                        ' cast throws InvalidCastException if the table under that name is of
                        ' another type.
                        Dim childtable As P22ADRSBERTable = CType(Me.GetSafeChildTableProperties("P22ADRSBER"), P22ADRSBERTable)
                        ' Finds child rows through an index on the single column REFPKEY, keyed by
                        ' this row's PKEY. For PKEY "k1", it yields every P22ADRSBER row whose
                        ' REFPKEY is "k1".
                        Dim Rows = childtable.IndexContainer.GetIndex(New ModelColumn() {childtable.REFPKEYColumn}).Rows(PKEY)
                        If Rows.Count <> 0 Then
                            ' When several child rows share the same REFPKEY, only the first one
                            ' the index yields is used, so this row never reads or writes the
                            ' others.
                            Return CType(Rows(0), P22ADRSBERTable.P22ADRSBERRow)
                        Else
                            ' No child row exists yet, so reading this property creates one. This
                            ' means even the getters of P22ADRS and P22ADRS_DESC add a row on
                            ' first access.
                            Dim r = CType(childtable.NewRow(), P22ADRSBERTable.P22ADRSBERRow)
                            ' Replaces the RowIdentifier key that InitRow set with a new GUID in
                            ' "N" format, which is 32 hex digits without hyphens.
                            r.PKEY = Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY to this row's PKEY is what lets the index lookup
                            ' above match this child row on later reads, instead of creating
                            ' another.
                            r.REFPKEY = PKEY
                            ' AddRow puts the new row into the child table that the index lookup
                            ' searches. NewRow alone does not add it.
                            childtable.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property

                ' Kopiere die Properties der P22ADRSBER Parent Table
                Public Property P22ADRS As String
                    Get
                        ' Returns VALUEDB of the P22ADRSBER child row, which is created first if
                        ' missing.
                        Return P22ADRSBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates P22ADRSBER_Row once, so the comparison and both writes
                        ' all act on the same child row, with a single lookup or creation.
                        With P22ADRSBER_Row

                            ' Writes only when Compare.String reports the values as different, and
                            ' then sets VALUE to the same text as VALUEDB. Example: with VALUEDB
                            ' "A" and VALUE "Alpha", setting "B" leaves both at "B". Setting "A"
                            ' writes nothing, so VALUE stays "Alpha".
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property P22ADRS_DESC As String
                    Get
                        ' Read-only here: the text follows the child row's VALUE, which changes
                        ' through the P22ADRS setter or through direct writes to the child row.
                        Return P22ADRSBER_Row.VALUE
                    End Get
                End Property

                ' ##################################################################
                '### ParentRow from child P22ANSVORBER
                Public ReadOnly Property P22ANSVORBER_Row As P22ANSVORBERTable.P22ANSVORBERRow
                    Get
                        ' Same find-or-create lookup as P22ADRSBER_Row, run against the
                        ' P22ANSVORBER child table. Reading it adds a child row when no row there
                        ' has REFPKEY equal to this PKEY.
                        Dim childtable As P22ANSVORBERTable = CType(Me.GetSafeChildTableProperties("P22ANSVORBER"), P22ANSVORBERTable)
                        Dim Rows = childtable.IndexContainer.GetIndex(New ModelColumn() {childtable.REFPKEYColumn}).Rows(PKEY)
                        If Rows.Count <> 0 Then
                            Return CType(Rows(0), P22ANSVORBERTable.P22ANSVORBERRow)
                        Else
                            Dim r = CType(childtable.NewRow(), P22ANSVORBERTable.P22ANSVORBERRow)
                            ' A fresh GUID key replaces the RowIdentifier from InitRow, as for the
                            ' other child row.
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            childtable.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property

                ' Kopiere die Properties der P22ANSVORBER Parent Table
                Public Property P22ANSVOR As String
                    Get
                        Return P22ANSVORBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Evaluates P22ANSVORBER_Row once, so the comparison and both writes act
                        ' on one child row.
                        With P22ANSVORBER_Row

                            ' Same change check as P22ADRS: VALUE is reset to the new value only
                            ' when VALUEDB actually changes, so an unchanged set keeps the
                            ' existing VALUE text.
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property P22ANSVOR_DESC As String
                    Get
                        ' Returns the P22ANSVORBER child row's VALUE, creating that row on first
                        ' access.
                        Return P22ANSVORBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ' #####################################################################################################

        ' Die Tabellen Classe mit den Spalten + noch hier angehangene Child Tabellen zu diesem Tableview

        ' Diese Tabellen werden aus einem Tableview generiert, die
        Public Class P22ADRSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Child table holding one set of values per view row. PKEY is its own key, and REFPKEY
            ''' holds the PKEY of the owning BV_P22ADRSBERTable row, as set by P22ADRSBER_Row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX")

            ''' <summary>
            ''' VALUE and VALUEDB are the pair that the P22ADRS setter keeps in step. In this file,
            ''' the other three value columns are read and written only through the view columns and
            ''' the row properties below.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            '### Konstruktoren Table
            Protected Sub New()
                ' Used by Clone; no parent table is given.
                MyBase.New("P22ADRSBER")
                AddColumns()
                InitClass()
            End Sub
            Public Sub New(ByVal parentTable As BV_P22ADRSBERTable)
                ' Attaches the table to the given key table under the name P22ADRSBER;
                ' BV_P22ADRSBERTable.CreateChildTables is the caller in this file.
                MyBase.New("P22ADRSBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New P22ADRSBERTable())
            End Function

            ''' <summary>
            ''' Both constructors call this before InitClass, so all eight columns exist when the
            ''' table is initialised.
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


            ' Die eigene Row abhandeln
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the key with RowIdentifier. For rows created by
                ' BV_P22ADRSBERRow.P22ADRSBER_Row, that value is replaced right away by a GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ' Eine neue leere Tabellenzeile holen.
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Only builds and keys the row; the caller still has to call AddRow, as
                ' P22ADRSBER_Row does.
                Return InitRow(New P22ADRSBERTable.P22ADRSBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(P22ADRSBERTable.P22ADRSBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Klasse, unlike the View kind reported by BV_P22ADRSBERTable.
                    Return enumTableKind.Klasse
                End Get
            End Property


            ''' <summary>
            ''' Typed accessors over the table's eight columns; each one casts _container to
            ''' P22ADRSBERTable, so the row must stay in a table of that type.
            ''' </summary>
            Public Class P22ADRSBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As P22ADRSBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, P22ADRSBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ADRSBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, P22ADRSBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ADRSBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return Me.Get(CType(_container, P22ADRSBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Int32)
                        Me.Set(CType(_container, P22ADRSBERTable).IDXColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the text that P22ADRS_DESC returns. The P22ADRS setter overwrites it
                ''' with the new VALUEDB whenever VALUEDB changes.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, P22ADRSBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ADRSBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, P22ADRSBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ADRSBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, P22ADRSBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ADRSBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, P22ADRSBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ADRSBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what P22ADRS returns and what its setter compares the new value
                ''' against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, P22ADRSBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ADRSBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Second child table, column for column the same as P22ADRSBERTable but registered as
        ''' P22ANSVORBER. That is the name looked up by the relation, by CreateColumns and by
        ''' P22ANSVORBER_Row.
        ''' </summary>
        Public Class P22ANSVORBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX")

            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            '### Konstruktoren Table
            Protected Sub New()
                ' Used by Clone; no parent table is given.
                MyBase.New("P22ANSVORBER")
                AddColumns()
                InitClass()
            End Sub
            Public Sub New(ByVal parentTable As BV_P22ADRSBERTable)
                ' Attaches the table to the given key table under the name P22ANSVORBER, which
                ' must match the lookups elsewhere in this file.
                MyBase.New("P22ANSVORBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New P22ANSVORBERTable())
            End Function

            ''' <summary>
            ''' Adds all eight columns before InitClass runs in either constructor.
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


            ' Die eigene Row abhandeln
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the key with RowIdentifier; P22ANSVORBER_Row replaces it with a GUID for
                ' the rows it creates.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ' Eine neue leere Tabellenzeile holen.
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Builds and keys the row without adding it to the table.
                Return InitRow(New P22ANSVORBERTable.P22ANSVORBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(P22ANSVORBERTable.P22ANSVORBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Klasse, as for the other child table.
                    Return enumTableKind.Klasse
                End Get
            End Property


            ''' <summary>
            ''' Typed accessors that cast _container to P22ANSVORBERTable on every get and set.
            ''' </summary>
            Public Class P22ANSVORBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As P22ANSVORBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, P22ANSVORBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ANSVORBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, P22ANSVORBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ANSVORBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return Me.Get(CType(_container, P22ANSVORBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Int32)
                        Me.Set(CType(_container, P22ANSVORBERTable).IDXColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The text returned by P22ANSVOR_DESC; the P22ANSVOR setter rewrites it whenever
                ''' VALUEDB changes.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, P22ANSVORBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ANSVORBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, P22ANSVORBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ANSVORBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, P22ANSVORBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ANSVORBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, P22ANSVORBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ANSVORBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Returned by P22ANSVOR and compared against in its setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, P22ANSVORBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, P22ANSVORBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class

#End Region


    End Class

End Namespace
