' Defines a start-activity table that hangs under a QUVI parent, a typed row class for that table,
' and a view that exposes ten of the table's string columns under STARTACTIVITY_-prefixed names.
' STARTACTIVITYTable builds thirteen typed columns and marks PKEY as the key. It fills each new
' row's key from that row's identifier, and it picks a view constructor from the runtime type of a
' parent row. STARTACTIVITYView finds the table under the name STARTACTIVITY in its table
' collection, wraps each VALUE-family column in a ModelColumn(Of String, String), and wraps each
' inner row in a STARTACTIVITYRowView. Rows and row views read and write through typed properties
' that cast their container back to the owning table or view, so each must belong to a container
' of the matching type. PKEY, REFPKEY and IDX stay on the table and get no view column.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel

Namespace BaseTypes.PS.QUVI

Partial Public Class STARTACTIVITYView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' Builds the view straight over a table, with no parent row; CreateView takes this path when
    ''' it receives no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As STARTACTIVITYTable)
        MyBase.new("QUVI_STARTACTIVITY", mt)
    End Sub
    ''' <summary>
    ''' All four parent-row overloads pass the same view name, the parent and the relation to the
    ''' base. They differ only in the static parent type they accept, which lets CreateView hand
    ''' over a parent after narrowing it with TypeOf.
    ''' </summary>
    Public Sub New(ByVal parentRow As QUVIView.QUVIRowView, ByVal relation As ModelRelation)
        MyBase.new("QUVI_STARTACTIVITY", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QUVIView.QUVITable.QUVIRow, ByVal relation As ModelRelation)
        MyBase.new("QUVI_STARTACTIVITY", parentRow, relation)
    End Sub
    ''' <summary>
    ''' The signature accepts a STARTACTIVITY row view or table row as parent, so a view of this
    ''' kind can be opened beneath one of its own rows through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As STARTACTIVITYRowView, ByVal relation As ModelRelation)
        MyBase.new("QUVI_STARTACTIVITY", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As STARTACTIVITYTable.STARTACTIVITYRow, ByVal relation As ModelRelation)
        MyBase.new("QUVI_STARTACTIVITY", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Creates the view columns from the table stored under the key STARTACTIVITY in _tables. The
    ''' CType throws InvalidCastException if that entry is another table type. If the entry is
    ''' Nothing, the first member access on table throws NullReferenceException. Each view column
    ''' takes the table column name with a STARTACTIVITY_ prefix, so the table column VALUE appears
    ''' here as STARTACTIVITY_VALUE.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim table As STARTACTIVITYTable = CType(_tables.Value("STARTACTIVITY"), STARTACTIVITYTable)
        ' Each backing field is assigned before its Add call. Until CreateColumns has run, the
        ' public column properties below return Nothing.
        _STARTACTIVITY_VALUEColumn = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE", CType(table.VALUEColumn, ModelColumn))
        Me.Columns.Add(_STARTACTIVITY_VALUEColumn)

        _STARTACTIVITY_VALUEFICColumn = New ModelColumn(Of String, String)("STARTACTIVITY_VALUEFIC", CType(table.VALUEFICColumn, ModelColumn))
        Me.Columns.Add(_STARTACTIVITY_VALUEFICColumn)

        ' All ten view columns use ModelColumn(Of String, String) over a string table column; none
        ' of the key or IDX columns is wrapped.
        _STARTACTIVITY_VALUEQMODEColumn = New ModelColumn(Of String, String)("STARTACTIVITY_VALUEQMODE", CType(table.VALUEQMODEColumn, ModelColumn))
        Me.Columns.Add(_STARTACTIVITY_VALUEQMODEColumn)

        _STARTACTIVITY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STARTACTIVITY_VALUEINFOCONDPARAM", CType(table.VALUEINFOCONDPARAMColumn, ModelColumn))
        Me.Columns.Add(_STARTACTIVITY_VALUEINFOCONDPARAMColumn)

        _STARTACTIVITY_VALUEDBColumn = New ModelColumn(Of String, String)("STARTACTIVITY_VALUEDB", CType(table.VALUEDBColumn, ModelColumn))
        Me.Columns.Add(_STARTACTIVITY_VALUEDBColumn)

        ' The ColFunction tags set in AddColumns are stored on the table columns passed in here,
        ' not on these new view columns.
        _STARTACTIVITY_VALUE1Column = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE1", CType(table.VALUE1Column, ModelColumn))
        Me.Columns.Add(_STARTACTIVITY_VALUE1Column)

        _STARTACTIVITY_VALUE2Column = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE2", CType(table.VALUE2Column, ModelColumn))
        Me.Columns.Add(_STARTACTIVITY_VALUE2Column)

        _STARTACTIVITY_VALUE3Column = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE3", CType(table.VALUE3Column, ModelColumn))
        Me.Columns.Add(_STARTACTIVITY_VALUE3Column)

        _STARTACTIVITY_VALUE4Column = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE4", CType(table.VALUE4Column, ModelColumn))
        Me.Columns.Add(_STARTACTIVITY_VALUE4Column)

        _STARTACTIVITY_VALUE5Column = New ModelColumn(Of String, String)("STARTACTIVITY_VALUE5", CType(table.VALUE5Column, ModelColumn))
        Me.Columns.Add(_STARTACTIVITY_VALUE5Column)

    End Sub
    ''' <summary>
    ''' The backing fields are Protected, so subclasses of the view can read or replace them. Each
    ''' pairs with a read-only property that returns the field as it is.
    ''' </summary>
    Protected _STARTACTIVITY_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property STARTACTIVITY_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _STARTACTIVITY_VALUEColumn
        End Get
    End Property

    Protected _STARTACTIVITY_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property STARTACTIVITY_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _STARTACTIVITY_VALUEFICColumn
        End Get
    End Property

    Protected _STARTACTIVITY_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property STARTACTIVITY_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _STARTACTIVITY_VALUEQMODEColumn
        End Get
    End Property

    Protected _STARTACTIVITY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property STARTACTIVITY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _STARTACTIVITY_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _STARTACTIVITY_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property STARTACTIVITY_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _STARTACTIVITY_VALUEDBColumn
        End Get
    End Property

    Protected _STARTACTIVITY_VALUE1Column As ModelColumn(Of String, String)
    Public ReadOnly Property STARTACTIVITY_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _STARTACTIVITY_VALUE1Column
        End Get
    End Property

    Protected _STARTACTIVITY_VALUE2Column As ModelColumn(Of String, String)
    Public ReadOnly Property STARTACTIVITY_VALUE2Column() As ModelColumn(Of String, String)
        Get
            Return _STARTACTIVITY_VALUE2Column
        End Get
    End Property

    Protected _STARTACTIVITY_VALUE3Column As ModelColumn(Of String, String)
    Public ReadOnly Property STARTACTIVITY_VALUE3Column() As ModelColumn(Of String, String)
        Get
            Return _STARTACTIVITY_VALUE3Column
        End Get
    End Property

    Protected _STARTACTIVITY_VALUE4Column As ModelColumn(Of String, String)
    Public ReadOnly Property STARTACTIVITY_VALUE4Column() As ModelColumn(Of String, String)
        Get
            Return _STARTACTIVITY_VALUE4Column
        End Get
    End Property

    Protected _STARTACTIVITY_VALUE5Column As ModelColumn(Of String, String)
    Public ReadOnly Property STARTACTIVITY_VALUE5Column() As ModelColumn(Of String, String)
        Get
            Return _STARTACTIVITY_VALUE5Column
        End Get
    End Property
    ''' <summary>
    ''' Wraps a raw table row in the typed row view. The cast requires innerRow to be a
    ''' STARTACTIVITYRow; a row from any other table type throws InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New STARTACTIVITYRowView(Me, CType(innerRow, STARTACTIVITYTable.STARTACTIVITYRow))
    End Function
    ''' <summary>
    ''' Returns the same class that NewRow instantiates, so RowType and the rows this view creates
    ''' agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(STARTACTIVITYRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table named STARTACTIVITY with thirteen typed columns. PKEY is the only column flagged with
    ''' IsPKey, and IDX is the only Integer column.
    ''' </summary>
    Public Class STARTACTIVITYTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The fields are ReadOnly, so only a constructor can set them. Both constructors must
        ''' assign every one of them before AddColumns runs; otherwise AddColumns would pass Nothing
        ''' to Columns.Add.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is typed Integer, unlike every other column here, which is String.
        ''' </summary>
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
        Public ReadOnly VALUE5Column As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor used by Clone. It builds the same columns as the public
        ''' constructor but passes no parent table to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("STARTACTIVITY")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            VALUE4Column = New ModelColumn(Of String)("VALUE4")
            VALUE5Column = New ModelColumn(Of String)("VALUE5")

            ' AddColumns runs first, so all thirteen columns are already in Me.Columns when
            ' InitClass is called.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Constructor for a table owned by a QUVI parent table. Its column setup must stay
        ''' identical to the parameterless constructor's, because Clone builds its new instance
        ''' through that constructor and would otherwise produce a different column set.
        ''' </summary>
        Public Sub New(ByVal parentTable As QUVIView.QUVITable)
            MyBase.New("STARTACTIVITY", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            VALUE4Column = New ModelColumn(Of String)("VALUE4")
            VALUE5Column = New ModelColumn(Of String)("VALUE5")

            AddColumns()
            InitClass()
        End Sub


        ''' <summary>
        ''' Creates an empty table through the parameterless constructor and passes it to InitClone.
        ''' The clone therefore gets its columns from that constructor, not by copying this table's
        ''' Columns.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New STARTACTIVITYTable)
        End Function

        ''' <summary>
        ''' Adds the columns in a fixed relative order: PKEY, REFPKEY, IDX, then the value columns
        ''' in declaration order.
        ''' </summary>
        Protected Sub AddColumns()

            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            ' Only VALUE1 to VALUE5 get a ColFunction extended property, each set to the column's
            ' own name; for example, VALUE3Column gets ColFunction = VALUE3. The other eight
            ' columns get no such entry here.
            VALUE1Column.ExtendedProperties("ColFunction") = "VALUE1"
            Me.Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "VALUE2"
            Me.Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "VALUE3"
            Me.Columns.Add(VALUE4Column)
            VALUE4Column.ExtendedProperties("ColFunction") = "VALUE4"
            Me.Columns.Add(VALUE5Column)
            VALUE5Column.ExtendedProperties("ColFunction") = "VALUE5"
        End Sub

        ''' <summary>
        ''' Chooses the view constructor from the runtime type of parentRow. Nothing is tested first
        ''' because TypeOf Nothing always evaluates to False, so without this check a null parent
        ''' would fall through to MyBase.CreateView instead of producing a root view over this
        ''' table. A parent of any type not listed, such as a row from an unrelated table, goes to
        ''' the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New STARTACTIVITYView(Me)
            ElseIf TypeOf (parentRow) Is QUVIView.QUVIRowView Then
                Return New STARTACTIVITYView(CType(parentRow, QUVIView.QUVIRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is QUVIView.QUVITable.QUVIRow Then
                Return New STARTACTIVITYView(CType(parentRow, QUVIView.QUVITable.QUVIRow), parentRelation)
            ElseIf TypeOf (parentRow) Is STARTACTIVITYRowView Then
                Return New STARTACTIVITYView(CType(parentRow, STARTACTIVITYRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is STARTACTIVITYTable.STARTACTIVITYRow Then
                Return New STARTACTIVITYView(CType(parentRow, STARTACTIVITYTable.STARTACTIVITYRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
        ''' <summary>
        ''' Writes the row's own RowIdentifier into the column that PrimaryKeyColumn returns. Every
        ''' row that comes from NewRow therefore starts with its key already set.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Creates a row bound to this table, then runs InitRow on it before returning it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New STARTACTIVITYRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(STARTACTIVITYRow)
            End Get
        End Property
        ''' <summary>
        ''' Classifies the table as enumTableKind.QO; the value is the same for every instance.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.QO
            End Get
        End Property
        ''' <summary>
        ''' Typed row stored in STARTACTIVITYTable. Each property casts _container to
        ''' STARTACTIVITYTable, so a row held by any other container type throws
        ''' InvalidCastException from every accessor.
        ''' </summary>
        Public Class STARTACTIVITYRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As STARTACTIVITYTable)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' When the row comes from NewRow, InitRow has already filled PKEY; setting the
            ''' property afterwards overwrites that generated value.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).REFPKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the only property typed Integer; every other property of this row is a
            ''' String.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(CType(_container, STARTACTIVITYTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).VALUEDBColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 to VALUE5 are plain accessors like the others. Their ColFunction tag lives on
            ''' the table column, not on the row.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).VALUE1Column, Value)
                End Set
            End Property
            Public Property VALUE2() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).VALUE2Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).VALUE2Column, Value)
                End Set
            End Property
            Public Property VALUE3() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).VALUE3Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).VALUE3Column, Value)
                End Set
            End Property
            Public Property VALUE4() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).VALUE4Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).VALUE4Column, Value)
                End Set
            End Property
            Public Property VALUE5() As String
                Get
                    Return Me.Get(CType(_container, STARTACTIVITYTable).VALUE5Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, STARTACTIVITYTable).VALUE5Column, Value)
                End Set
            End Property
        End Class

    End Class

    Partial Public Class STARTACTIVITYRowView
        Inherits ModelRowView

        ''' <summary>
        ''' Each row-view property casts _container to STARTACTIVITYView and reads or writes through
        ''' that view's STARTACTIVITY_ column, which CreateColumns linked to a table column. The
        ''' System.ComponentModel DisplayName here differs from the property name:
        ''' STARTACTIVITY_VALUE is labelled STARTACTIVITY_DESC.
        ''' </summary>
        <DisplayName("STARTACTIVITY_DESC")> _
        Public Property STARTACTIVITY_VALUE() As String
            Get
                Return Me.Get(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This DisplayName and the next two drop the STARTACTIVITY_ prefix; for example,
        ''' STARTACTIVITY_VALUEFIC is labelled VALUEFIC.
        ''' </summary>
        <DisplayName("VALUEFIC")> _
        Public Property STARTACTIVITY_VALUEFIC() As String
            Get
                Return Me.Get(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("VALUEQMODE")> _
        Public Property STARTACTIVITY_VALUEQMODE() As String
            Get
                Return Me.Get(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("VALUEINFOCONDPARAM")> _
        Public Property STARTACTIVITY_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' STARTACTIVITY_VALUEDB is the property labelled with the bare name STARTACTIVITY, not
        ''' STARTACTIVITY_VALUE.
        ''' </summary>
        <DisplayName("STARTACTIVITY")> _
        Public Property STARTACTIVITY_VALUEDB() As String
            Get
                Return Me.Get(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE1 to VALUE5 are labelled with their table column names, which are also the
        ''' ColFunction values that AddColumns puts on those table columns.
        ''' </summary>
        <DisplayName("VALUE1")> _
        Public Property STARTACTIVITY_VALUE1() As String
            Get
                Return Me.Get(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUE1Column, value)
            End Set
        End Property
        <DisplayName("VALUE2")> _
        Public Property STARTACTIVITY_VALUE2() As String
            Get
                Return Me.Get(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUE2Column, value)
            End Set
        End Property
        <DisplayName("VALUE3")> _
        Public Property STARTACTIVITY_VALUE3() As String
            Get
                Return Me.Get(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUE3Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUE3Column, value)
            End Set
        End Property
        <DisplayName("VALUE4")> _
        Public Property STARTACTIVITY_VALUE4() As String
            Get
                Return Me.Get(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUE4Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUE4Column, value)
            End Set
        End Property
        ''' <summary>
        ''' Like every accessor here, this throws InvalidCastException if the container is not a
        ''' STARTACTIVITYView. It also depends on CreateColumns having filled
        ''' STARTACTIVITY_VALUE5Column.
        ''' </summary>
        <DisplayName("VALUE5")> _
        Public Property STARTACTIVITY_VALUE5() As String
            Get
                Return Me.Get(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUE5Column)
            End Get
            Set(ByVal value As String)
                Me.Set(CType(_container, STARTACTIVITYView).STARTACTIVITY_VALUE5Column, value)
            End Set
        End Property
    End Class

End Class
End Namespace
