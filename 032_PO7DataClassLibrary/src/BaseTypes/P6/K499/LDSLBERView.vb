' Defines a view over LDSLBER child records of K499 data, with a nested table type that owns the
' stored columns and rows, and a row-view type that exposes each record through the view. The
' table holds ten columns: a key, a parent reference, an integer index and seven string values.
' The view republishes only the seven value columns under LDSLBER_-prefixed names. A view is built
' either over the whole table or under a parent row and relation, and the table's CreateView picks
' the matching constructor from the parent row's runtime type. Rows are created by the table,
' keyed with their row identifier, and wrapped in LDSLBERRowView when read through a view.
Imports PatConstants
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K499

    Partial Public Class LDSLBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
        ''' <summary>
        ''' View-side column objects, one per table value column, filled only by CreateColumns; they
        ''' stay Nothing until the base class calls it, so the accessors and row-view properties
        ''' below depend on that call having happened.
        ''' </summary>
        Protected _LDSLBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _LDSLBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LDSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LDSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LDSLBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _LDSLBER_VALUE1Column As ModelColumn(Of String, String)
        Protected _LDSLBER_VALUE2Column As ModelColumn(Of String, String)
#End Region


#Region "Construction / Destruction"
        ''' <summary>
        ''' Builds a view rooted directly on a table with no parent filter; every constructor passes
        ''' the same view name "K499_LDSLBER", so views built by different routes share one name.
        ''' </summary>
        Public Sub New(mt As LDSLBERTable)
            MyBase.New("K499_LDSLBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a view limited to the children of a K499 row view reached through the given
        ''' relation; the base class applies the relation.
        ''' </summary>
        Public Sub New(parentRow As K499View.K499RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("K499_LDSLBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload but for a raw K499 table row, so callers holding either
        ''' form of the parent can build a child view.
        ''' </summary>
        Public Sub New(parentRow As K499View.K499Table.K499Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("K499_LDSLBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts an LDSLBER row view as parent, allowing an LDSLBER-to-LDSLBER relation to yield
        ''' a nested view of the same kind.
        ''' </summary>
        Public Sub New(parentRow As LDSLBERRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("K499_LDSLBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the previous overload for an LDSLBER parent row.
        ''' </summary>
        Public Sub New(parentRow As LDSLBERTable.LDSLBERRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("K499_LDSLBER", parentRow, relation)
        End Sub

#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Maps each view column to its table column and registers it; the index, key and
        ''' parent-reference columns are left out, so views expose only the seven value columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Looks up the backing table under the key "LDSLBER", the same name the table passes
            ' to its base constructor; if the entry is not an LDSLBERTable the CType throws
            ' InvalidCastException.
            Dim table As LDSLBERTable = CType(_tables.Value("LDSLBER"), LDSLBERTable)
            ' Each view column pairs a view-side name with the table column it reads and writes,
            ' with both remaining arguments left as Nothing.
            _LDSLBER_VALUEColumn = New ModelColumn(Of String, String)("LDSLBER_VALUE", table.VALUEColumn, Nothing, Nothing)
            ' Add order fixes the view's column order, so new columns should be inserted where
            ' they belong in that sequence.
            Columns.Add(_LDSLBER_VALUEColumn)
            _LDSLBER_VALUEFICColumn = New ModelColumn(Of String, String)("LDSLBER_VALUEFIC", table.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_LDSLBER_VALUEFICColumn)
            _LDSLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("LDSLBER_VALUEQMODE", table.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_LDSLBER_VALUEQMODEColumn)
            _LDSLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LDSLBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_LDSLBER_VALUEINFOCONDPARAMColumn)
            _LDSLBER_VALUEDBColumn = New ModelColumn(Of String, String)("LDSLBER_VALUEDB", table.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_LDSLBER_VALUEDBColumn)
            _LDSLBER_VALUE1Column = New ModelColumn(Of String, String)("LDSLBER_VALUE1", table.VALUE1Column, Nothing, Nothing)
            Columns.Add(_LDSLBER_VALUE1Column)
            _LDSLBER_VALUE2Column = New ModelColumn(Of String, String)("LDSLBER_VALUE2", table.VALUE2Column, Nothing, Nothing)
            Columns.Add(_LDSLBER_VALUE2Column)
        End Sub
        ''' <summary>
        ''' Accessors return the fields set by CreateColumns; row views read values through them, so
        ''' they must not be called before columns exist.
        ''' </summary>
        Public ReadOnly Property LDSLBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property LDSLBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property LDSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property LDSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property LDSLBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property LDSLBER_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property LDSLBER_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _LDSLBER_VALUE2Column
            End Get
        End Property
#End Region

#Region "Public Methods"
        ''' <summary>
        ''' Called by the base view for each table row it presents, wrapping it in the typed row
        ''' view that carries the LDSLBER_ properties.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' The cast assumes the inner row came from an LDSLBERTable; any other row type throws
            ' InvalidCastException.
            Return New LDSLBERRowView(Me, CType(innerRow, LDSLBERTable.LDSLBERRow))
        End Function
#End Region

#Region "IModelView"
        ''' <summary>
        ''' Reports the wrapper type produced by NewRow, so the two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(LDSLBERRowView)
            End Get
        End Property
#End Region

#Region "Table"
        ''' <summary>
        ''' Owns storage for LDSLBER records: declares the columns, creates keyed rows, clones
        ''' itself and builds views on request.
        ''' </summary>
        Public Class LDSLBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Columns"
            ''' <summary>
            ''' Columns are created as field initializers, which VB runs after the base constructor
            ''' and before the constructor body, so AddColumns can register them; PKEY is the only
            ''' column flagged as primary key.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only non-string column and defaults to 0, while every string column
            ''' defaults to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)
#End Region

#Region "Construction/Destruction"
            ''' <summary>
            ''' Parameterless construction used by Clone; it builds a table without a parent table
            ''' but registers columns the same way.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LDSLBER")

                ' Columns must be registered before InitClass runs, so this order matches in both
                ' constructors.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Normal construction as a child of a K499 table, keeping the table name "LDSLBER"
            ''' that CreateColumns in the view looks up.
            ''' </summary>
            Public Sub New(parentTable As K499View.K499Table)
                MyBase.New("LDSLBER", parentTable)

                AddColumns()
                InitClass()
            End Sub

#End Region

#Region "Public Methods"
            ''' <summary>
            ''' Builds a fresh, parentless table through the protected constructor and lets
            ''' InitClone fill it from this one.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LDSLBERTable)
            End Function

            ''' <summary>
            ''' Registers the ten columns in fixed order; each ExtendedProperties entry is set right
            ''' after its own column is added.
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
                ' Tags VALUE1 with a "ColFunction" extended property; the string is stored as
                ' given and read elsewhere.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                ' VALUE2 receives its own "ColFunction" tag in the same way.
                VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
            End Sub

            ''' <summary>
            ''' Picks a view constructor from the runtime type of parentRow; the first matching
            ''' TypeOf branch wins, and types matched by no branch fall through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' A missing parent row yields a view over the whole table, and parentRelation is
                ' ignored in that case.
                If parentRow Is Nothing Then
                    Return New LDSLBERView(Me)
                ElseIf TypeOf parentRow Is K499View.K499RowView Then
                    ' Each branch casts to the type it just tested, so the CType cannot fail here.
                    Return New LDSLBERView(CType(parentRow, K499View.K499RowView), parentRelation)
                ElseIf TypeOf parentRow Is K499View.K499Table.K499Row Then
                    Return New LDSLBERView(CType(parentRow, K499View.K499Table.K499Row), parentRelation)
                ElseIf TypeOf parentRow Is LDSLBERRowView Then
                    Return New LDSLBERView(CType(parentRow, LDSLBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is LDSLBERTable.LDSLBERRow Then
                    Return New LDSLBERView(CType(parentRow, LDSLBERTable.LDSLBERRow), parentRelation)
                End If

                ' Reached only for non-null parent rows of types none of the branches handle.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Gives a newly built row its key before it is returned: the key column's value is set
            ''' to the row's own RowIdentifier, so each new row's key matches its identifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Every row created through the table passes through InitRow, so rows from NewRow
            ''' already have a key set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New LDSLBERRow(Me))
            End Function
            ''' <summary>
            ''' Reports the row class NewRow creates; keep the two in step.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(LDSLBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports enumTableKind.tkK499 as this table's kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.tkK499
                End Get
            End Property

#End Region
            ''' <summary>
            ''' Typed row whose properties read and write values through the columns of its owning
            ''' LDSLBERTable.
            ''' </summary>
            Public Class LDSLBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Columns"

                ''' <summary>
                ''' The table passed here becomes the row's container, which every property casts
                ''' back to LDSLBERTable.
                ''' </summary>
                Public Sub New(table As LDSLBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Each property casts the container to LDSLBERTable on every access, so a row
                ''' attached to a different table type throws InvalidCastException.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, LDSLBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, LDSLBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, LDSLBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, LDSLBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer-typed counterpart of the string properties, backed by IDXColumn with its
                ''' default of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, LDSLBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, LDSLBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, LDSLBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, LDSLBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, LDSLBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, LDSLBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, LDSLBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, LDSLBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, LDSLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, LDSLBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, LDSLBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, LDSLBERTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1 As String
                    Get
                        Return [Get](CType(_container, LDSLBERTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, LDSLBERTable).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE2 reads and writes the column tagged with its own "ColFunction" property in
                ''' AddColumns.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return [Get](CType(_container, LDSLBERTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, LDSLBERTable).VALUE2Column, value)
                    End Set
                End Property
#End Region


            End Class
        End Class
#End Region

        Partial Public Class LDSLBERRowView
            Inherits ObroFen.Data.ModelRowView

#Region "Columns"
            ''' <summary>
            ''' Row-view properties go through the view's LDSLBER_ columns rather than the table
            ''' directly; the DisplayName shown here is "LDSLBER_DESC", not the property's own name.
            ''' </summary>
            <System.ComponentModel.DisplayName("LDSLBER_DESC")>
            Public Property LDSLBER_VALUE As String
                Get
                    ' Reads through the view column, which maps to VALUEColumn; the container must
                    ' be an LDSLBERView or the cast throws.
                    Return [Get](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' From here on, the DisplayName of each value property matches its table column name,
            ''' except the VALUEDB property below.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property LDSLBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property LDSLBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property LDSLBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is shown under the caption "LDSLBER" rather than its column name, so bound
            ''' displays label it that way.
            ''' </summary>
            <System.ComponentModel.DisplayName("LDSLBER")>
            Public Property LDSLBER_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUEDBColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE1")>
            Public Property LDSLBER_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Last mapped column; a new view column needs a field, a CreateColumns entry, an
            ''' accessor and a property here.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUE2")>
            Public Property LDSLBER_VALUE2 As String
                Get
                    Return [Get](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, LDSLBERView).LDSLBER_VALUE2Column, value)
                End Set
            End Property
#End Region

        End Class

    End Class
End Namespace
