' Defines a typed data model for a parent table BV_HISTIDBER and four child tables (HISTIDBER,
' HISTDTBER, HISTUSIDBER, HISTINFOBER), each linked to the parent by a relation from the parent's
' PKEY to the child's REFPKEY. When the parent table is built under a P5AKTE table, it creates its
' four children and then the four relations. Its typed row exposes one value per child by finding
' the first child row whose REFPKEY matches its PKEY, or creating one. BV_HISTIDBERView flattens
' the five string columns of every child into one set of view columns, and its row view reads and
' writes them through those columns. CreateView picks the view constructor from the runtime type
' of the parent row, and the view's CreateColumns needs the four child tables registered under
' their names.
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Debugging
Imports ObroFen.Interfaces

Imports ShortIdent = ObroFen.Data.Specialized


Namespace BaseTypes.PW.AKTE


    Partial Public Class BV_HISTIDBERView
        Inherits Data.Specialized.ModelView

#Region "BV_HISTIDBERView Columns define"

        '  Columns: HISTIDBER Child: HISTIDBER View
        Protected _HISTIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' These five fields, like the other groups below, are assigned only in CreateColumns.
        ''' Until it runs they hold Nothing. The row view reads them directly from its container
        ''' rather than through the public properties.
        ''' </summary>
        Protected _HISTIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' QMODE belongs to the same HISTIDBER group. Its source column is
        ''' HISTIDBERTable.VALUEQMODEColumn, and CreateColumns wires it under the view name
        ''' HISTIDBER_VALUEQMODE.
        ''' </summary>
        Protected _HISTIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _HISTIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUEDB is the column the table row's HIST property treats as the stored value. The view
        ''' exposes it here under the prefixed name HISTIDBER_VALUEDB.
        ''' </summary>
        Protected _HISTIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

        '  Columns: HISTDTBER Child: HISTDTBER View
        Protected _HISTDTBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Same five-column group for the HISTDTBER child. Each field wraps the column of the same
        ''' suffix in HISTDTBERTable.
        ''' </summary>
        Protected _HISTDTBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _HISTDTBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _HISTDTBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _HISTDTBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

        '  Columns: HISTUSIDBER Child: HISTUSIDBER View
        Protected _HISTUSIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Same five-column group for the HISTUSIDBER child, filled from HISTUSIDBERTable's columns
        ''' in CreateColumns.
        ''' </summary>
        Protected _HISTUSIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _HISTUSIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _HISTUSIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _HISTUSIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

        '  Columns: HISTINFOBER Child: HISTINFOBER View
        Protected _HISTINFOBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Same five-column group for the HISTINFOBER child, filled from HISTINFOBERTable's columns
        ''' in CreateColumns.
        ''' </summary>
        Protected _HISTINFOBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _HISTINFOBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _HISTINFOBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _HISTINFOBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

#End Region
#Region "BV_HISTIDBERView Constructors"

        ' Table Constructor
        Public Sub New(mt As BV_HISTIDBERTable)
            ' Every constructor passes the same view name to the base. This overload binds the
            ' view straight to a table, and it is the one CreateView calls when it receives no
            ' parent row.
            MyBase.New("P5AKTE_BV_HISTIDBER", mt)
        End Sub


        ' Constructor with Parent Row Reference
        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
            ' Builds the view as a child view under a P5AKTE row view, reached through the given
            ' relation. CreateView selects this overload when the parent row is a P5AKTERowView.
            MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the overload above but takes the plain P5AKTE row. CreateView calls it when it
        ''' holds the row rather than its row view, so no conversion is needed.
        ''' </summary>
        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
            MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
        End Sub

        ' Constructor with Parent Row Reference
        Public Sub New(parentRow As BV_HISTIDBERRowView, relation As ModelRelation)
            ' Accepts a row view of this same type as parent. This lets a BV_HISTIDBER view be
            ' created under a BV_HISTIDBER row through a relation. CreateView maps
            ' BV_HISTIDBERRowView parents here.
            MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As BV_HISTIDBERTable.BV_HISTIDBERRow, relation As ModelRelation)
            ' Plain-row counterpart of the previous overload. CreateView uses it for
            ' BV_HISTIDBERRow parents.
            MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Builds the flattened column set of the view. For each of the four child tables it
        ''' creates five view columns, 20 in all, wrapping that table's VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM and VALUEDB columns. Each view column is named with the child table
        ''' name as prefix. The children's PKEY, REFPKEY and IDX columns and the parent's own
        ''' columns get no view column here.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The lookup names must match the names the child table constructors pass to their
            ' base, for example "HISTIDBER". Renaming a child table without changing these strings
            ' would break the lookup.
            Dim HISTIDBERTable_ As HISTIDBERTable = Me._tables.Item("HISTIDBER")
            Dim HISTDTBERTable_ As HISTDTBERTable = Me._tables.Item("HISTDTBER")
            Dim HISTUSIDBERTable_ As HISTUSIDBERTable = Me._tables.Item("HISTUSIDBER")
            Dim HISTINFOBERTable_ As HISTINFOBERTable = Me._tables.Item("HISTINFOBER")

            ' Each view column gets its own name plus the child column it draws from. The row view
            ' properties read and write only through these wrapper fields, never through the child
            ' columns directly.
            _HISTIDBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("HISTIDBER_VALUE", HISTIDBERTable_.VALUEColumn)
            ' Adding each column to Columns right after it is created keeps the field and the
            ' view's column collection in step. A field assigned without this call would still be
            ' returned by its property but would be absent from Columns.
            Columns.Add(_HISTIDBER_VALUEColumn)
            _HISTIDBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("HISTIDBER_VALUEFIC", HISTIDBERTable_.VALUEFICColumn)
            Columns.Add(_HISTIDBER_VALUEFICColumn)
            _HISTIDBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("HISTIDBER_VALUEQMODE", HISTIDBERTable_.VALUEQMODEColumn)
            Columns.Add(_HISTIDBER_VALUEQMODEColumn)
            _HISTIDBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("HISTIDBER_VALUEINFOCONDPARAM", HISTIDBERTable_.VALUEINFOCONDPARAMColumn)
            Columns.Add(_HISTIDBER_VALUEINFOCONDPARAMColumn)
            _HISTIDBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("HISTIDBER_VALUEDB", HISTIDBERTable_.VALUEDBColumn)
            Columns.Add(_HISTIDBER_VALUEDBColumn)

            ' The prefix is what keeps the four groups apart, since every child table uses
            ' identical column names. Without it, the view would get four columns each called
            ' VALUE.
            _HISTDTBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("HISTDTBER_VALUE", HISTDTBERTable_.VALUEColumn)
            Columns.Add(_HISTDTBER_VALUEColumn)
            _HISTDTBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("HISTDTBER_VALUEFIC", HISTDTBERTable_.VALUEFICColumn)
            Columns.Add(_HISTDTBER_VALUEFICColumn)
            _HISTDTBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("HISTDTBER_VALUEQMODE", HISTDTBERTable_.VALUEQMODEColumn)
            Columns.Add(_HISTDTBER_VALUEQMODEColumn)
            _HISTDTBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("HISTDTBER_VALUEINFOCONDPARAM", HISTDTBERTable_.VALUEINFOCONDPARAMColumn)
            Columns.Add(_HISTDTBER_VALUEINFOCONDPARAMColumn)
            _HISTDTBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("HISTDTBER_VALUEDB", HISTDTBERTable_.VALUEDBColumn)
            Columns.Add(_HISTDTBER_VALUEDBColumn)

            ' The HISTUSIDBER group follows the same order as the others: VALUE, VALUEFIC,
            ' VALUEQMODE, VALUEINFOCONDPARAM, then VALUEDB.
            _HISTUSIDBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("HISTUSIDBER_VALUE", HISTUSIDBERTable_.VALUEColumn)
            Columns.Add(_HISTUSIDBER_VALUEColumn)
            _HISTUSIDBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("HISTUSIDBER_VALUEFIC", HISTUSIDBERTable_.VALUEFICColumn)
            Columns.Add(_HISTUSIDBER_VALUEFICColumn)
            _HISTUSIDBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("HISTUSIDBER_VALUEQMODE", HISTUSIDBERTable_.VALUEQMODEColumn)
            Columns.Add(_HISTUSIDBER_VALUEQMODEColumn)
            _HISTUSIDBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("HISTUSIDBER_VALUEINFOCONDPARAM", HISTUSIDBERTable_.VALUEINFOCONDPARAMColumn)
            Columns.Add(_HISTUSIDBER_VALUEINFOCONDPARAMColumn)
            _HISTUSIDBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("HISTUSIDBER_VALUEDB", HISTUSIDBERTable_.VALUEDBColumn)
            Columns.Add(_HISTUSIDBER_VALUEDBColumn)

            ' The last group, HISTINFOBER, ends the column list. The view's columns therefore
            ' follow the order the four child tables are fetched above.
            _HISTINFOBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("HISTINFOBER_VALUE", HISTINFOBERTable_.VALUEColumn)
            Columns.Add(_HISTINFOBER_VALUEColumn)
            _HISTINFOBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("HISTINFOBER_VALUEFIC", HISTINFOBERTable_.VALUEFICColumn)
            Columns.Add(_HISTINFOBER_VALUEFICColumn)
            _HISTINFOBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("HISTINFOBER_VALUEQMODE", HISTINFOBERTable_.VALUEQMODEColumn)
            Columns.Add(_HISTINFOBER_VALUEQMODEColumn)
            _HISTINFOBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("HISTINFOBER_VALUEINFOCONDPARAM", HISTINFOBERTable_.VALUEINFOCONDPARAMColumn)
            Columns.Add(_HISTINFOBER_VALUEINFOCONDPARAMColumn)
            _HISTINFOBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("HISTINFOBER_VALUEDB", HISTINFOBERTable_.VALUEDBColumn)
            Columns.Add(_HISTINFOBER_VALUEDBColumn)

        End Sub

#Region "BV_HISTIDBERView Column Properties"

        ' Properties: HISTIDBER Child: HISTIDBER View
        Public ReadOnly Property HISTIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                ' Each column property returns the field CreateColumns filled. If read before
                ' CreateColumns has run, it returns Nothing.
                Return _HISTIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property HISTIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property HISTIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property HISTIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property HISTIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTIDBER_VALUEDBColumn
            End Get
        End Property

        ' Properties: HISTDTBER Child: HISTDTBER View
        Public ReadOnly Property HISTDTBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                ' Same pass-through for the HISTDTBER group. These properties give callers the
                ' wrapper columns that the row view itself reaches through protected fields.
                Return _HISTDTBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property HISTDTBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTDTBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property HISTDTBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTDTBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property HISTDTBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTDTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property HISTDTBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTDTBER_VALUEDBColumn
            End Get
        End Property

        ' Properties: HISTUSIDBER Child: HISTUSIDBER View
        Public ReadOnly Property HISTUSIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                ' Same pass-through for the HISTUSIDBER group.
                Return _HISTUSIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property HISTUSIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTUSIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property HISTUSIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTUSIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property HISTUSIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTUSIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property HISTUSIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTUSIDBER_VALUEDBColumn
            End Get
        End Property

        ' Properties: HISTINFOBER Child: HISTINFOBER View
        Public ReadOnly Property HISTINFOBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                ' Same pass-through for the HISTINFOBER group.
                Return _HISTINFOBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property HISTINFOBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTINFOBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property HISTINFOBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTINFOBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property HISTINFOBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTINFOBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property HISTINFOBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _HISTINFOBER_VALUEDBColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps each inner row handed over by the base in a BV_HISTIDBERRowView bound to this
        ''' view. Because of the CType, the inner row must be a BV_HISTIDBERRow; any other row type
        ''' raises InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New BV_HISTIDBERRowView(Me, CType(innerRow, BV_HISTIDBERView.BV_HISTIDBERTable.BV_HISTIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type, which matches what NewRow above creates. The table's own
        ''' RowType reports the plain BV_HISTIDBERRow instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_HISTIDBERRowView)
            End Get
        End Property

    End Class

    Partial Public Class BV_HISTIDBERView

#Region "BV_HISTIDBERView Table"

        ''' <summary>
        ''' The parent table holds only IDX, PKEY and REFPKEY. The four child tables hang off PKEY
        ''' through relations, and its row class turns each child into a single value property plus
        ''' a description property.
        ''' </summary>
        Public Class BV_HISTIDBERTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the column every child's REFPKEY points at. The relations built in the
            ''' parent-table constructor use PKEY and not this table's REFPKEY.
            ''' </summary>
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)

            ' num of tables created here: 4

            '  Constructor
            Protected Sub New()
                ' Used by Clone. It builds the three columns but calls neither CreateChildTables
                ' nor CreateRelation, so a table made this way has no HIST child tables or
                ' relations under it.
                MyBase.New("BV_HISTIDBER")

                ' ReadOnly fields can only be assigned in a constructor, which is why both
                ' constructors repeat this block. The columns must exist before AddColumns runs,
                ' because AddColumns adds the field values as they stand.
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                ' IsPKey marks PKEY as the key column. InitRow writes each new row's RowIdentifier
                ' into PrimaryKeyColumn.
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")

                AddColumns()

                ' InitClass runs only after all columns exist. In the other constructor, it also
                ' runs after the children and relations exist.
                InitClass()
            End Sub

            '  Constructor with ParentTable
            Public Sub New(parentTable As P5AKTEView.P5AKTETable)
                ' Registers this table under a P5AKTE parent table. It then builds its own
                ' columns, then the children, then the relations, in that order.
                MyBase.New("BV_HISTIDBER", parentTable)

                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")

                AddColumns()

                ' Child tables have to exist before the relations below are created, because
                ' Column("HISTIDBER", "REFPKEY") looks each one up by name. The locals in
                ' CreateChildTables are not kept, and each table is reached later only by that
                ' name.
                CreateChildTables()

                ' Each relation goes from this table's PKEY to one child's REFPKEY, and each is
                ' named parent_child. Columns.Item("PKEY") gives the column AddColumns has already
                ' added from PKEYColumn.
                CreateRelation("BV_HISTIDBER_HISTIDBER", Columns.Item("PKEY"), Column("HISTIDBER", "REFPKEY"))
                CreateRelation("BV_HISTIDBER_HISTDTBER", Columns.Item("PKEY"), Column("HISTDTBER", "REFPKEY"))
                CreateRelation("BV_HISTIDBER_HISTUSIDBER", Columns.Item("PKEY"), Column("HISTUSIDBER", "REFPKEY"))
                CreateRelation("BV_HISTIDBER_HISTINFOBER", Columns.Item("PKEY"), Column("HISTINFOBER", "REFPKEY"))

                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy through the protected parameterless constructor and carries over
            ''' only Expressions and ExtendedProperties. No rows are copied by this method. The copy
            ''' also has no child tables or relations, so the row's child accessors and the view's
            ''' CreateColumns cannot find their tables on it.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Dim result = New BV_HISTIDBERTable
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(CType(result, Data.ModelRowContainer).ExtendedProperties)

                Return result
            End Function

            ''' <summary>
            ''' Adds the three columns in a fixed order: IDX, PKEY, REFPKEY. Both constructors call
            ''' it right after creating the column objects. It must not run earlier, because the
            ''' fields would still be Nothing.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(IDXColumn)
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
            End Sub

            ''' <summary>
            ''' Creates the four child tables, each constructed with Me as parent. Because the
            ''' constructor calls this Overridable method, an override in a subclass runs before
            ''' that subclass's own constructor body and cannot rely on fields set there. The
            ''' relations built afterwards still look up all four names, so an override must create
            ''' tables under the same names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim HISTIDBERTable_ As New HISTIDBERTable(Me)
                Dim HISTDTBERTable_ As New HISTDTBERTable(Me)
                Dim HISTUSIDBERTable_ As New HISTUSIDBERTable(Me)
                Dim HISTINFOBERTable_ As New HISTINFOBERTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses a view for a given parent. The parentRelation is passed through unchanged to
            ''' whichever view constructor matches.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView

                ' With no parent row, the result is a top-level view bound straight to this table.
                If (parentRow Is Nothing) Then
                    Return New BV_HISTIDBERView(Me)
                End If

                ' The four type checks run in this order, and the first match wins. Each maps to
                ' the view constructor with the same parameter type.
                If (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then
                    Return New BV_HISTIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                End If

                If (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                    Return New BV_HISTIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                End If

                ' A BV_HISTIDBER row view as parent gives a nested view of the same type under
                ' that row.
                If (TypeOf parentRow Is BV_HISTIDBERRowView) Then
                    Return New BV_HISTIDBERView(CType(parentRow, BV_HISTIDBERRowView), parentRelation)
                End If

                ' The plain BV_HISTIDBER row is checked last among the typed cases, after its row
                ' view form.
                If (TypeOf parentRow Is BV_HISTIDBERTable.BV_HISTIDBERRow) Then
                    Return New BV_HISTIDBERView(CType(parentRow, BV_HISTIDBERTable.BV_HISTIDBERRow), parentRelation)
                End If

                ' Any other parent type, such as a row from an unrelated table, falls back to the
                ' base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Seeds the primary key of each new row with its RowIdentifier, so the row has a key
            ''' before any caller sets PKEY. The row is returned, not added to the table.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed row that is already keyed but detached. Callers must still call
            ''' AddRow, as the child row accessors do.
            ''' </summary>
            Public Overloads Overrides Function NewRow() As Data.ModelRowBase
                Return (InitRow(New BV_HISTIDBERRow(Me)))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_HISTIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' This table is reported as Table, while all four child tables report Field. This
            ''' matches the row class treating each child as one value per parent row.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property

            ' Row Class
            Public Class BV_HISTIDBERRow
                Inherits Data.ModelRow

                ''' <summary>
                ''' Every property of this row casts _container back to BV_HISTIDBERTable to reach
                ''' its column fields. A row must therefore be built with, and stay in, a table of
                ''' that type, or the casts raise InvalidCastException.
                ''' </summary>
                Public Sub New(table As BV_HISTIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, BV_HISTIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, BV_HISTIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PKEY is the key each child accessor looks up in that child's REFPKEY index. If
                ''' PKEY changes after children exist, the next accessor read no longer finds them
                ''' and creates fresh children under the new key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, BV_HISTIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BV_HISTIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, BV_HISTIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BV_HISTIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the single HISTIDBER row belonging to this row, creating it on first
                ''' access. The child table is found by name, and its REFPKEY index is asked for the
                ''' rows stored under this row's PKEY. If one or more exist, the first is used and
                ''' any others are ignored. If none exist, a new row is made, given a fresh key,
                ''' linked by REFPKEY and added, so reading this property can change the child
                ''' table.
                ''' </summary>
                Public ReadOnly Property HISTIDBER_Row As HISTIDBERTable.HISTIDBERRow
                    Get
                        ' The name passed here must be the one HISTIDBERTable gives its base
                        ' constructor. The same name is used by the relation and by the view's
                        ' CreateColumns.
                        Dim HISTIDBERTable_ As HISTIDBERTable = GetSafeChildTableProperties("HISTIDBER")
                        Dim childRows = HISTIDBERTable_.IndexContainer.GetIndex(HISTIDBERTable_.REFPKEYColumn).Rows(PKEY)
                        Dim HISTIDBERRow_ As HISTIDBERTable.HISTIDBERRow
                        ' Example: with PKEY "p1" and no child yet, the first read creates a child
                        ' with REFPKEY "p1". A later read returns that row from the index instead
                        ' of adding another.
                        If (childRows.Count <> 0) Then
                            HISTIDBERRow_ = childRows(0)
                        Else
                            HISTIDBERRow_ = CType(HISTIDBERTable_.NewRow, HISTIDBERTable.HISTIDBERRow)
                            ' NewRow has already set the key to RowIdentifier through InitRow. It
                            ' is overwritten here with a new GUID in "N" format, which is 32 hex
                            ' digits without hyphens.
                            HISTIDBERRow_.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the row enters the child table
                            ' already linked to this row's PKEY. That link is what both the
                            ' relation and the index lookup above match on.
                            HISTIDBERRow_.REFPKEY = PKEY
                            HISTIDBERTable_.AddRow(HISTIDBERRow_)
                        End If
                        Return HISTIDBERRow_
                    End Get
                End Property

                ''' <summary>
                ''' HIST exposes the child's VALUEDB as this row's value. The getter goes through
                ''' HISTIDBER_Row, so reading HIST on a row without a child first creates the child
                ''' and then returns that new row's VALUEDB.
                ''' </summary>
                Public Property HIST As String
                    Get
                        Return HISTIDBER_Row.VALUEDB
                    End Get

                    Set(value As String)
                        ' The With block evaluates HISTIDBER_Row once. The comparison and both
                        ' writes therefore act on the same child row, even when that row was only
                        ' just created.
                        With HISTIDBER_Row
                            ' Writes happen only when Compare.String reports the stored VALUEDB
                            ' and the new value as different. Both VALUEDB and VALUE then take the
                            ' new value, replacing any description held in VALUE. Example: VALUEDB
                            ' "A", VALUE "Alpha". Setting "A" writes nothing, so VALUE stays
                            ' "Alpha". Setting "B" leaves both columns at "B".
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, the column HIST's setter overwrites with the raw value. VALUE
                ''' differs from VALUEDB only when it is written some other way than through HIST.
                ''' Like HIST, this read creates the child row if none exists.
                ''' </summary>
                Public ReadOnly Property HIST_DESC As String
                    Get
                        Return HISTIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create lookup as HISTIDBER_Row, against the HISTDTBER table. Each
                ''' accessor works on its own child table, so creating one child never creates the
                ''' others.
                ''' </summary>
                Public ReadOnly Property HISTDTBER_Row As HISTDTBERTable.HISTDTBERRow
                    Get
                        Dim HISTDTBERTable_ As HISTDTBERTable = GetSafeChildTableProperties("HISTDTBER")
                        Dim childRows = HISTDTBERTable_.IndexContainer.GetIndex(HISTDTBERTable_.REFPKEYColumn).Rows(PKEY)
                        Dim HISTDTBERRow_ As HISTDTBERTable.HISTDTBERRow
                        ' If several HISTDTBER rows share this REFPKEY, only the first one the
                        ' index returns is used.
                        If (childRows.Count <> 0) Then
                            HISTDTBERRow_ = childRows(0)
                        Else
                            HISTDTBERRow_ = CType(HISTDTBERTable_.NewRow, HISTDTBERTable.HISTDTBERRow)
                            HISTDTBERRow_.PKEY = Guid.NewGuid.ToString("N")
                            HISTDTBERRow_.REFPKEY = PKEY
                            HISTDTBERTable_.AddRow(HISTDTBERRow_)
                        End If
                        Return HISTDTBERRow_
                    End Get
                End Property

                ''' <summary>
                ''' Paired with HISTDT_DESC in the same way HIST pairs with HIST_DESC: the getter
                ''' reads VALUEDB, and the setter writes VALUEDB and VALUE together only on a
                ''' change.
                ''' </summary>
                Public Property HISTDT As String
                    Get
                        Return HISTDTBER_Row.VALUEDB
                    End Get

                    Set(value As String)
                        With HISTDTBER_Row
                            ' An unchanged value leaves the HISTDTBER row untouched, including any
                            ' VALUE that differs from VALUEDB.
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE from the HISTDTBER child and creates that child first if it is
                ''' missing.
                ''' </summary>
                Public ReadOnly Property HISTDT_DESC As String
                    Get
                        Return HISTDTBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the HISTUSIDBER child. The new row's key is a fresh
                ''' GUID string, and its REFPKEY is copied from this row's PKEY.
                ''' </summary>
                Public ReadOnly Property HISTUSIDBER_Row As HISTUSIDBERTable.HISTUSIDBERRow
                    Get
                        Dim HISTUSIDBERTable_ As HISTUSIDBERTable = GetSafeChildTableProperties("HISTUSIDBER")
                        Dim childRows = HISTUSIDBERTable_.IndexContainer.GetIndex(HISTUSIDBERTable_.REFPKEYColumn).Rows(PKEY)
                        Dim HISTUSIDBERRow_ As HISTUSIDBERTable.HISTUSIDBERRow
                        If (childRows.Count <> 0) Then
                            HISTUSIDBERRow_ = childRows(0)
                        Else
                            HISTUSIDBERRow_ = CType(HISTUSIDBERTable_.NewRow, HISTUSIDBERTable.HISTUSIDBERRow)
                            HISTUSIDBERRow_.PKEY = Guid.NewGuid.ToString("N")
                            HISTUSIDBERRow_.REFPKEY = PKEY
                            HISTUSIDBERTable_.AddRow(HISTUSIDBERRow_)
                        End If
                        Return HISTUSIDBERRow_
                    End Get
                End Property

                ''' <summary>
                ''' Value property over the HISTUSIDBER child's VALUEDB. Setting it can add a child
                ''' row, because the setter also goes through the accessor.
                ''' </summary>
                Public Property HISTUS As String
                    Get
                        Return HISTUSIDBER_Row.VALUEDB
                    End Get

                    Set(value As String)
                        With HISTUSIDBER_Row
                            ' The same change check as in HIST applies. Setting the value a child
                            ' already holds in VALUEDB does not touch VALUE.
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description read from the HISTUSIDBER child's VALUE column.
                ''' </summary>
                Public ReadOnly Property HISTUS_DESC As String
                    Get
                        Return HISTUSIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the HISTINFOBER child, the last of the four. It
                ''' follows the same steps as HISTIDBER_Row.
                ''' </summary>
                Public ReadOnly Property HISTINFOBER_Row As HISTINFOBERTable.HISTINFOBERRow
                    Get
                        Dim HISTINFOBERTable_ As HISTINFOBERTable = GetSafeChildTableProperties("HISTINFOBER")
                        Dim childRows = HISTINFOBERTable_.IndexContainer.GetIndex(HISTINFOBERTable_.REFPKEYColumn).Rows(PKEY)
                        Dim HISTINFOBERRow_ As HISTINFOBERTable.HISTINFOBERRow
                        If (childRows.Count <> 0) Then
                            HISTINFOBERRow_ = childRows(0)
                        Else
                            HISTINFOBERRow_ = CType(HISTINFOBERTable_.NewRow, HISTINFOBERTable.HISTINFOBERRow)
                            HISTINFOBERRow_.PKEY = Guid.NewGuid.ToString("N")
                            HISTINFOBERRow_.REFPKEY = PKEY
                            HISTINFOBERTable_.AddRow(HISTINFOBERRow_)
                        End If
                        Return HISTINFOBERRow_
                    End Get
                End Property

                ''' <summary>
                ''' Value property over the HISTINFOBER child's VALUEDB, built the same way as HIST.
                ''' </summary>
                Public Property HISTINFO As String
                    Get
                        Return HISTINFOBER_Row.VALUEDB
                    End Get

                    Set(value As String)
                        With HISTINFOBER_Row
                            ' The same change check as in HIST: VALUEDB and VALUE are overwritten
                            ' together, and only when the value differs.
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description read from the HISTINFOBER child's VALUE column. Reading it may add
                ''' the child row.
                ''' </summary>
                Public ReadOnly Property HISTINFO_DESC As String
                    Get
                        Return HISTINFOBER_Row.VALUE
                    End Get
                End Property


            End Class

        End Class

        ''' <summary>
        ''' Child table holding, per parent row, the five string columns the view maps, plus its own
        ''' PKEY, a REFPKEY pointing at the parent's PKEY, and IDX.
        ''' </summary>
        Public Class HISTIDBERTable
            Inherits Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

            ' num of tables created here: 0
            '  Constructor
            Protected Sub New()
                ' Used by Clone. A table built this way has no parent table and so is not linked
                ' under BV_HISTIDBER.
                MyBase.New("HISTIDBER")
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            '  Constructor with ParentTable
            Public Sub New(parentTable As BV_HISTIDBERTable)
                ' Registers this table under the BV_HISTIDBER parent. The name passed here is what
                ' the parent's relation, the view's CreateColumns and the row accessor all use to
                ' find the table.
                MyBase.New("HISTIDBER", parentTable)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' As in the parent table, only Expressions and ExtendedProperties are carried to the
            ''' copy. No rows are copied, and the copy has no parent table.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Dim result = New HISTIDBERTable
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(CType(result, Data.ModelRowContainer).ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Column order here is PKEY, REFPKEY, IDX, then the five string columns. This differs
            ''' from the parent table, which puts IDX first.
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
            ''' Each new child row gets its RowIdentifier as primary key. The parent's accessor then
            ''' replaces that key with a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row returned is detached. The parent's accessor sets PKEY and REFPKEY before
            ''' calling AddRow.
            ''' </summary>
            Public Overloads Overrides Function NewRow() As Data.ModelRowBase
                Return (InitRow(New HISTIDBERRow(Me)))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(HISTIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Field marks this as a single-value child table. The parent row reads only
                    ' its first matching row.
                    Return PatConstants.enumTableKind.Field
                End Get
            End Property

            ' Row Class
            Public Class HISTIDBERRow
                Inherits Data.ModelRow

                ''' <summary>
                ''' Every property casts _container to HISTIDBERTable, so the row must belong to a
                ''' table of that type.
                ''' </summary>
                Public Sub New(table As HISTIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' For rows created through the parent's accessor, PKEY is set twice: first to
                ''' RowIdentifier by InitRow, then to a GUID string.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, HISTIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's accessor finds this row only through the index on this column.
                ''' Changing REFPKEY therefore detaches the row from its current parent row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, HISTIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, HISTIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, HISTIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what HIST_DESC on the parent row returns. HIST's setter overwrites it
                ''' only when VALUEDB changes.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, HISTIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, HISTIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, HISTIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, HISTIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what HIST on the parent row returns, and it is the value HIST's
                ''' setter compares against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, HISTIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same layout and behavior as HISTIDBERTable under its own name. The parent row reads it
        ''' through HISTDT and HISTDT_DESC.
        ''' </summary>
        Public Class HISTDTBERTable
            Inherits Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

            ' num of tables created here: 0
            '  Constructor
            Protected Sub New()
                ' Parameterless form used only by Clone. It creates the same eight columns but no
                ' parent link.
                MyBase.New("HISTDTBER")
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            '  Constructor with ParentTable
            Public Sub New(parentTable As BV_HISTIDBERTable)
                ' The name "HISTDTBER" must match the lookups in the parent's relation, in
                ' CreateColumns and in HISTDTBER_Row.
                MyBase.New("HISTDTBER", parentTable)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' The copy keeps Expressions and ExtendedProperties but no rows and no parent.
                Dim result = New HISTDTBERTable
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(CType(result, Data.ModelRowContainer).ExtendedProperties)
                Return result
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
            ''' Seeds the primary key from RowIdentifier, as in the other child tables.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overloads Overrides Function NewRow() As Data.ModelRowBase
                Return (InitRow(New HISTDTBERRow(Me)))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(HISTDTBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reported as Field, like the other child tables.
                    Return PatConstants.enumTableKind.Field
                End Get
            End Property

            ' Row Class
            Public Class HISTDTBERRow
                Inherits Data.ModelRow

                ''' <summary>
                ''' All accessors of this row cast _container to HISTDTBERTable.
                ''' </summary>
                Public Sub New(table As HISTDTBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, HISTDTBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTDTBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's HISTDTBER_Row accessor locates this row through the index on
                ''' REFPKEY.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, HISTDTBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTDTBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, HISTDTBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, HISTDTBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, HISTDTBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTDTBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, HISTDTBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTDTBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, HISTDTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTDTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, HISTDTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTDTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is read by the parent row's HISTDT property and compared in its setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, HISTDTBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTDTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same layout and behavior as HISTIDBERTable. The parent row reads it through HISTUS and
        ''' HISTUS_DESC.
        ''' </summary>
        Public Class HISTUSIDBERTable
            Inherits Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

            ' num of tables created here: 0
            '  Constructor
            Protected Sub New()
                MyBase.New("HISTUSIDBER")
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            '  Constructor with ParentTable
            Public Sub New(parentTable As BV_HISTIDBERTable)
                ' The name "HISTUSIDBER" ties this table to its relation, its view columns and its
                ' row accessor.
                MyBase.New("HISTUSIDBER", parentTable)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' Clone copies only Expressions and ExtendedProperties into a parentless table.
                Dim result = New HISTUSIDBERTable
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(CType(result, Data.ModelRowContainer).ExtendedProperties)
                Return result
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
            ''' Seeds the primary key from RowIdentifier for each new row.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overloads Overrides Function NewRow() As Data.ModelRowBase
                Return (InitRow(New HISTUSIDBERRow(Me)))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(HISTUSIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Field
                End Get
            End Property

            ' Row Class
            Public Class HISTUSIDBERRow
                Inherits Data.ModelRow

                Public Sub New(table As HISTUSIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, HISTUSIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTUSIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY links this row to the parent's PKEY and is the key of the index the
                ''' parent searches.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, HISTUSIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTUSIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, HISTUSIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, HISTUSIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, HISTUSIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTUSIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, HISTUSIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTUSIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, HISTUSIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTUSIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, HISTUSIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTUSIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is read by the parent's HISTUS property and written by its setter
                ''' together with VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, HISTUSIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTUSIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same layout and behavior as HISTIDBERTable. The parent row reads it through HISTINFO and
        ''' HISTINFO_DESC.
        ''' </summary>
        Public Class HISTINFOBERTable
            Inherits Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

            ' num of tables created here: 0
            '  Constructor
            Protected Sub New()
                MyBase.New("HISTINFOBER")
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            '  Constructor with ParentTable
            Public Sub New(parentTable As BV_HISTIDBERTable)
                ' The name "HISTINFOBER" ties this table to its relation, its view columns and its
                ' row accessor.
                MyBase.New("HISTINFOBER", parentTable)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' Clone copies only Expressions and ExtendedProperties into a parentless table.
                Dim result = New HISTINFOBERTable
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(CType(result, Data.ModelRowContainer).ExtendedProperties)
                Return result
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
            ''' Seeds the primary key from RowIdentifier for each new row.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overloads Overrides Function NewRow() As Data.ModelRowBase
                Return (InitRow(New HISTINFOBERRow(Me)))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(HISTINFOBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Field
                End Get
            End Property

            ' Row Class
            Public Class HISTINFOBERRow
                Inherits Data.ModelRow

                Public Sub New(table As HISTINFOBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, HISTINFOBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTINFOBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is matched against the parent's PKEY by the parent's HISTINFOBER_Row
                ''' accessor.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, HISTINFOBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTINFOBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, HISTINFOBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, HISTINFOBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, HISTINFOBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTINFOBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, HISTINFOBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTINFOBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, HISTINFOBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTINFOBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, HISTINFOBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTINFOBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is read by the parent's HISTINFO property and written by its setter
                ''' together with VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, HISTINFOBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, HISTINFOBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region


#Region "BV_HISTIDBERRowView"

        Partial Public Class BV_HISTIDBERRowView
            Inherits Data.ModelRowView

            ' ReadWrite Properties  
            ' HISTIDBER_Table Columns from child table HISTIDBER

            <System.ComponentModel.DisplayName("HISTIDBER_DESC")>
            Public Property HISTIDBER_VALUE As String
                Get
                    ' Reads through the view's wrapper column field, reached by casting _container
                    ' to BV_HISTIDBERView. The row view must therefore belong to such a view, and
                    ' that view's CreateColumns must have run. The display label pairs VALUE with
                    ' a _DESC name, as HIST_DESC does on the table row.
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTIDBER_VALUEColumn)
                End Get
                Set
                    ' This setter writes the column directly with no change check. Unlike HIST on
                    ' the table row, writing VALUE here leaves VALUEDB as it is.
                    [Set](CType(_container, BV_HISTIDBERView)._HISTIDBER_VALUEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTIDBER_VALUEFIC")>
            Public Property HISTIDBER_VALUEFIC As String
                Get
                    ' VALUEFIC has no counterpart property on the table row. It is reachable only
                    ' here or through the child row's own property.
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTIDBER_VALUEFICColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTIDBER_VALUEFICColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTIDBER_VALUEQMODE")>
            Public Property HISTIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTIDBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTIDBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTIDBER_VALUEINFOCONDPARAM")>
            Public Property HISTIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTIDBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The bare child table name labels VALUEDB, the stored value, while the _DESC label
            ''' goes to VALUE. This matches HIST and HIST_DESC on the table row.
            ''' </summary>
            <System.ComponentModel.DisplayName("HISTIDBER")>
            Public Property HISTIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTIDBER_VALUEDBColumn)
                End Get
                Set
                    ' Writing VALUEDB here does not copy the value into VALUE, whereas HIST's
                    ' setter does both.
                    [Set](CType(_container, BV_HISTIDBERView)._HISTIDBER_VALUEDBColumn, Value)
                End Set
            End Property
            ' HISTDTBER_Table Columns from child table HISTDTBER

            <System.ComponentModel.DisplayName("HISTDTBER_DESC")>
            Public Property HISTDTBER_VALUE As String
                Get
                    ' HISTDTBER group. It reads through the wrapper fields that CreateColumns
                    ' filled from HISTDTBERTable.
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTDTBER_VALUEColumn)
                End Get
                Set
                    ' No change check here, so VALUE and VALUEDB of HISTDTBER are written
                    ' independently.
                    [Set](CType(_container, BV_HISTIDBERView)._HISTDTBER_VALUEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTDTBER_VALUEFIC")>
            Public Property HISTDTBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTDTBER_VALUEFICColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTDTBER_VALUEFICColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTDTBER_VALUEQMODE")>
            Public Property HISTDTBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTDTBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTDTBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTDTBER_VALUEINFOCONDPARAM")>
            Public Property HISTDTBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTDTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTDTBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Labeled with the bare table name because it carries the stored HISTDTBER value.
            ''' </summary>
            <System.ComponentModel.DisplayName("HISTDTBER")>
            Public Property HISTDTBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTDTBER_VALUEDBColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTDTBER_VALUEDBColumn, Value)
                End Set
            End Property
            ' HISTUSIDBER_Table Columns from child table HISTUSIDBER

            <System.ComponentModel.DisplayName("HISTUSIDBER_DESC")>
            Public Property HISTUSIDBER_VALUE As String
                Get
                    ' HISTUSIDBER group. It reads through the wrapper fields that CreateColumns
                    ' filled from HISTUSIDBERTable.
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTUSIDBER_VALUEColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTUSIDBER_VALUEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTUSIDBER_VALUEFIC")>
            Public Property HISTUSIDBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTUSIDBER_VALUEFICColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTUSIDBER_VALUEFICColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTUSIDBER_VALUEQMODE")>
            Public Property HISTUSIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTUSIDBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTUSIDBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTUSIDBER_VALUEINFOCONDPARAM")>
            Public Property HISTUSIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTUSIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTUSIDBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Stored HISTUSIDBER value, shown under the bare table name. Writing it here does not
            ''' update VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("HISTUSIDBER")>
            Public Property HISTUSIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTUSIDBER_VALUEDBColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTUSIDBER_VALUEDBColumn, Value)
                End Set
            End Property
            ' HISTINFOBER_Table Columns from child table HISTINFOBER

            <System.ComponentModel.DisplayName("HISTINFOBER_DESC")>
            Public Property HISTINFOBER_VALUE As String
                Get
                    ' HISTINFOBER group. It reads through the wrapper fields that CreateColumns
                    ' filled from HISTINFOBERTable.
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTINFOBER_VALUEColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTINFOBER_VALUEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTINFOBER_VALUEFIC")>
            Public Property HISTINFOBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTINFOBER_VALUEFICColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTINFOBER_VALUEFICColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTINFOBER_VALUEQMODE")>
            Public Property HISTINFOBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTINFOBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTINFOBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("HISTINFOBER_VALUEINFOCONDPARAM")>
            Public Property HISTINFOBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTINFOBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](CType(_container, BV_HISTIDBERView)._HISTINFOBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Stored HISTINFOBER value, the last of the 20 view columns, shown under the bare
            ''' table name.
            ''' </summary>
            <System.ComponentModel.DisplayName("HISTINFOBER")>
            Public Property HISTINFOBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, BV_HISTIDBERView)._HISTINFOBER_VALUEDBColumn)
                End Get
                Set
                    ' As with the other VALUEDB setters, VALUE is left unchanged, unlike
                    ' HISTINFO's setter on the table row.
                    [Set](CType(_container, BV_HISTIDBERView)._HISTINFOBER_VALUEDBColumn, Value)
                End Set
            End Property

        End Class

#End Region


    End Class


End Namespace
