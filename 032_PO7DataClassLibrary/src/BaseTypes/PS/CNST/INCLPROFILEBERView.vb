' Gives typed access to a sub-table of five string values plus a key, a parent reference and an
' integer index, in two layers. The nested INCLPROFILEBERTable defines eight columns, creates rows
' whose primary key is filled from the row identifier, and picks a view constructor in CreateView
' according to the type of the parent row. The outer view finds that table in _tables under
' "INCLPROFILEBER" and wraps only its five VALUE* columns under INCLPROFILEBER_-prefixed names.
' Its NewRow wraps each table row in an INCLPROFILEBERRowView. Both row classes reach their
' columns by casting _container to the table or view type, so they work only on rows these classes
' created.
Imports ObroFen
Imports ObroFen.Data

Namespace BaseTypes.PS.CNST
''' <summary>a view allowing to access the INCLPROFILEBER_VALUE columns </summary>
Public Class INCLPROFILEBERView
    Inherits ObroFen.Data.Specialized.ModelView


    ' define columns on view level
    Protected _INCLPROFILEBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' These view-level columns, like the VALUE one above, are assigned only in CreateColumns, so
    ''' the matching public properties return Nothing until that method has run.
    ''' </summary>
    Protected _INCLPROFILEBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _INCLPROFILEBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _INCLPROFILEBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _INCLPROFILEBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


    ' constructor to create the view on the main table
    Public Sub New(ByVal mt As INCLPROFILEBERView.INCLPROFILEBERTable)
        ' Every constructor passes the same view name "CNSTST01_INCLPROFILEBER", so the view is
        ' named the same whether it spans the whole table or only the rows related to one parent.
        MyBase.New("CNSTST01_INCLPROFILEBER", mt)
    End Sub


    ' constructors to create the view on a parent row
    Public Sub New(ByVal parentRow As CNSTST01View.CNSTST01RowView, ByVal relation As ModelRelation)
        ' There are separate overloads for a CNSTST01 row view and for a raw CNSTST01 row, so that
        ' CreateView can forward either kind of parent with a single DirectCast.
        MyBase.New("CNSTST01_INCLPROFILEBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This takes the raw table row rather than its view wrapper; the relation argument tells the
    ''' base class which child rows belong under that parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As CNSTST01View.CNSTST01Table.CNSTST01Row, ByVal relation As ModelRelation)
        MyBase.New("CNSTST01_INCLPROFILEBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent may itself be an INCLPROFILEBER row, so these rows can hang under one another
    ''' through a relation as well as under CNSTST01.
    ''' </summary>
    Public Sub New(ByVal parentRow As INCLPROFILEBERView.INCLPROFILEBERRowView, ByVal relation As ModelRelation)
        MyBase.New("CNSTST01_INCLPROFILEBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This is the raw-row counterpart of the self-relation overload above, used by CreateView when
    ''' the parent row is not wrapped in a view.
    ''' </summary>
    Public Sub New(ByVal parentRow As INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow, ByVal relation As ModelRelation)
        MyBase.New("CNSTST01_INCLPROFILEBER", parentRow, relation)
    End Sub


    ' create the columns of the view
    Protected Overrides Sub CreateColumns()
        ' The key "INCLPROFILEBER" matches the name given to the table's base constructor; the
        ' DirectCast throws InvalidCastException if the entry under that key is some other table
        ' type.
        Dim d As INCLPROFILEBERView.INCLPROFILEBERTable = DirectCast(_tables.Value("INCLPROFILEBER"), INCLPROFILEBERView.INCLPROFILEBERTable)
        ' Each view column takes the INCLPROFILEBER_ prefix and is bound to the matching table
        ' column. PKEY, REFPKEY and IDX get no view column, so they can be reached only through
        ' the table row.
        _INCLPROFILEBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("INCLPROFILEBER_VALUE", d.VALUEColumn, Nothing, Nothing)
        ' A view column that is created but not added to Columns stays reachable through its
        ' property, yet is not part of the view's column list.
        Columns.Add(_INCLPROFILEBER_VALUEColumn)
        _INCLPROFILEBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("INCLPROFILEBER_VALUEFIC", d.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_INCLPROFILEBER_VALUEFICColumn)
        _INCLPROFILEBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("INCLPROFILEBER_VALUEQMODE", d.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_INCLPROFILEBER_VALUEQMODEColumn)
        _INCLPROFILEBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("INCLPROFILEBER_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_INCLPROFILEBER_VALUEINFOCONDPARAMColumn)
        _INCLPROFILEBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("INCLPROFILEBER_VALUEDB", d.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_INCLPROFILEBER_VALUEDBColumn)
    End Sub


    ' access to the columns of the view
    Public ReadOnly Property INCLPROFILEBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' This returns the field exactly as CreateColumns left it, with no lazy creation, so
            ' the result is Nothing if it is read before the columns exist.
            Return _INCLPROFILEBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property INCLPROFILEBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _INCLPROFILEBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property INCLPROFILEBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _INCLPROFILEBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property INCLPROFILEBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _INCLPROFILEBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property INCLPROFILEBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _INCLPROFILEBER_VALUEDBColumn
        End Get
    End Property


    ''' <summary>represents part of the data</summary>
    Partial Public Class INCLPROFILEBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ' define the 8 columns of the main table
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' The table's own columns are ReadOnly, so each is assigned only inside a constructor.
        ''' Both constructors build identical sets, and a new column must be added to both
        ''' constructors and to AddColumns.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)


        ' constructor to create the default table
        Protected Sub New()
            ' The parameterless constructor makes a table with no parent; it is Protected, and
            ' Clone uses it.
            MyBase.New("INCLPROFILEBER")


            ' define the 8 columns of the main table
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ' REFPKEY defaults to Nothing and is never filled here; whatever links a row to its
            ' parent has to set it.
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX is the only non-string column, and its default is 0 rather than Nothing, so an
            ' unset index reads as 0.
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)


            ' add the columns to the internal list of the main table
            AddColumns()


            ' perform class specific inits
            InitClass()
        End Sub


        ' constructor to create a sub-table
        Public Sub New(ByVal parentTable As CNSTST01View.CNSTST01Table)
            ' This sub-table constructor attaches the table to a CNSTST01Table parent. Its column
            ' definitions are a line-for-line copy of the parameterless constructor, so edits must
            ' be made in both.
            MyBase.New("INCLPROFILEBER", parentTable)


            ' define the 8 columns of the main table
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)


            ' add the columns to the internal list of the main table
            AddColumns()


            ' perform class specific inits
            InitClass()
        End Sub


        ' clone a table
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone is built through the parameterless constructor, so it starts without the
            ' parent table given to the sub-table constructor; InitClone then works on that new
            ' instance.
            Return InitClone(New INCLPROFILEBERTable())
        End Function


        ' add the columns to the internal list
        Protected Sub AddColumns()
            ' The columns are registered in declaration order; a column declared above but missing
            ' here would exist as a field but not be part of Columns.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub


        ' create the view
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            ' With no parent row, the view covers the table itself through the table constructor
            ' of INCLPROFILEBERView.
            If parentRow Is Nothing Then
                Return New INCLPROFILEBERView(Me)
            ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01RowView Then
                ' The TypeOf checks run in order, and each match is passed to the constructor
                ' overload for exactly that type, together with the relation.
                Return New INCLPROFILEBERView(DirectCast(parentRow, CNSTST01View.CNSTST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01Table.CNSTST01Row Then
                Return New INCLPROFILEBERView(DirectCast(parentRow, CNSTST01View.CNSTST01Table.CNSTST01Row), parentRelation)
            ElseIf TypeOf parentRow Is INCLPROFILEBERView.INCLPROFILEBERRowView Then
                Return New INCLPROFILEBERView(DirectCast(parentRow, INCLPROFILEBERView.INCLPROFILEBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow Then
                ' This is the self-nested case: the parent is a raw row of this same table.
                Return New INCLPROFILEBERView(DirectCast(parentRow, INCLPROFILEBERView.INCLPROFILEBERTable.INCLPROFILEBERRow), parentRelation)
            Else
                ' Any other parent type is left to the base implementation, so a parent unknown to
                ' this table does not reach the INCLPROFILEBERView constructors.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function


        ' InitRow of the main table
        Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The primary key column receives the row's own RowIdentifier, so each row from NewRow
            ' has a key before any caller sets PKEY; only PKEY is flagged IsPKey in this table.
            result(PrimaryKeyColumn) = result.RowIdentifier


            ' The same row instance is returned, so NewRow can wrap construction and
            ' initialisation in a single expression.
            Return result
        End Function


        ''' <summary>create a default new Row </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            ' The row is bound to Me as its container; InitRow must run here, or the row would be
            ' returned without its key.
            Return InitRow(New INCLPROFILEBERTable.INCLPROFILEBERRow(Me))
        End Function


        ''' <summary>gets the type of the Row</summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' This must name the class that NewRow instantiates, since the row accessors cast
                ' to types that match it.
                Return GetType(INCLPROFILEBERTable.INCLPROFILEBERRow)
            End Get
        End Property


        ''' <summary>gets the TableKind</summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' The table reports itself as PartOfData, which agrees with the summary on the
                ' table class.
                Return PatConstants.enumTableKind.PartOfData
            End Get
        End Property


        ''' <summary>define the main TableRow</summary>
        Public Class INCLPROFILEBERRow
            Inherits ObroFen.Data.ModelRow


            ''' <summary>constructor</summary>
            Public Sub New(table As INCLPROFILEBERTable)
                ' The table passed in becomes _container, and every accessor below casts it back
                ' to INCLPROFILEBERTable to find its column.
                MyBase.New(table)
            End Sub


            ''' <summary>handle access to column PKEY</summary>
            Public Property PKEY As String
                Get
                    ' The DirectCast throws InvalidCastException if the row sits in a container
                    ' that is not an INCLPROFILEBERTable.
                    Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERTable).PKEYColumn)
                End Get
                Set(ByVal rhs As String)
                    ' Writes go through the base [Set] with the column object, not a name, so
                    ' renaming the column string leaves this accessor intact.
                    [Set](Of String)(DirectCast(_container, INCLPROFILEBERTable).PKEYColumn, rhs)
                End Set
            End Property

            ''' <summary>handle access to column REFPKEY</summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERTable).REFPKEYColumn)
                End Get
                Set(ByVal rhs As String)
                    [Set](Of String)(DirectCast(_container, INCLPROFILEBERTable).REFPKEYColumn, rhs)
                End Set
            End Property

            ''' <summary>handle access to column IDX</summary>
            Public Property IDX As Integer
                Get
                    ' Getting IDX uses the Integer overload of [Get], which matches the column
                    ' declared with default 0.
                    Return [Get](Of Integer)(DirectCast(_container, INCLPROFILEBERTable).IDXColumn)
                End Get
                Set(ByVal rhs As Integer)
                    [Set](Of Integer)(DirectCast(_container, INCLPROFILEBERTable).IDXColumn, rhs)
                End Set
            End Property

            ''' <summary>handle access to column VALUE</summary>
            Public Property VALUE As String
                Get
                    ' VALUE on the table row and INCLPROFILEBER_VALUE on the row view lead to the
                    ' same table column, because the view column was built on VALUEColumn.
                    Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERTable).VALUEColumn)
                End Get
                Set(ByVal rhs As String)
                    [Set](Of String)(DirectCast(_container, INCLPROFILEBERTable).VALUEColumn, rhs)
                End Set
            End Property

            ''' <summary>handle access to column VALUEFIC</summary>
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERTable).VALUEFICColumn)
                End Get
                Set(ByVal rhs As String)
                    [Set](Of String)(DirectCast(_container, INCLPROFILEBERTable).VALUEFICColumn, rhs)
                End Set
            End Property

            ''' <summary>handle access to column VALUEQMODE</summary>
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal rhs As String)
                    [Set](Of String)(DirectCast(_container, INCLPROFILEBERTable).VALUEQMODEColumn, rhs)
                End Set
            End Property

            ''' <summary>handle access to column VALUEINFOCONDPARAM</summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal rhs As String)
                    [Set](Of String)(DirectCast(_container, INCLPROFILEBERTable).VALUEINFOCONDPARAMColumn, rhs)
                End Set
            End Property

            ''' <summary>handle access to column VALUEDB</summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERTable).VALUEDBColumn)
                End Get
                Set(ByVal rhs As String)
                    [Set](Of String)(DirectCast(_container, INCLPROFILEBERTable).VALUEDBColumn, rhs)
                End Set
            End Property
        End Class
    End Class


    ' returns a new TableRow
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' innerRow must be an INCLPROFILEBERRow, as produced by the table's NewRow; the DirectCast
        ' throws on any other row type.
        Return New INCLPROFILEBERRowView(Me, DirectCast(innerRow, INCLPROFILEBERTable.INCLPROFILEBERRow))
    End Function


    ' define the RowType function
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' This must match the wrapper type created by the NewRow override above.
            Return GetType(INCLPROFILEBERView.INCLPROFILEBERRowView)
        End Get
    End Property


    ' define a View access class
    Partial Public Class INCLPROFILEBERRowView
        Inherits ObroFen.Data.ModelRowView


        ''' <summary>
        ''' Attribute arguments must be constants, which is why the display name for VALUE is held
        ''' in a Const; the other properties pass literal strings.
        ''' </summary>
        Private Const s_INCLPROFILEBER_DESC As String = "INCLPROFILEBER_DESC"


        ''' <summary>gets or sets INCLPROFILEBER_VALUE</summary>
        <Global.System.ComponentModel.DisplayName(s_INCLPROFILEBER_DESC)>
        Public Property INCLPROFILEBER_VALUE As String
            Get
                ' The row view reads through the view's column, which was built on the table's
                ' VALUEColumn, so it reads the same value as the table row's VALUE.
                Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERView).INCLPROFILEBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, INCLPROFILEBERView).INCLPROFILEBER_VALUEColumn, value)
            End Set
        End Property


        ''' <summary>gets or sets INCLPROFILEBER_VALUEFIC</summary>
        <Global.System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property INCLPROFILEBER_VALUEFIC As String
            Get
                ' The display name here is the bare column name without the INCLPROFILEBER_
                ' prefix.
                Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERView).INCLPROFILEBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, INCLPROFILEBERView).INCLPROFILEBER_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>gets or sets INCLPROFILEBER_VALUEQMODE</summary>
        <Global.System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property INCLPROFILEBER_VALUEQMODE As String
            Get
                ' As with the other accessors, the cast throws if this row view belongs to a
                ' container other than an INCLPROFILEBERView.
                Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERView).INCLPROFILEBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, INCLPROFILEBERView).INCLPROFILEBER_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>gets or sets INCLPROFILEBER_VALUEINFOCONDPARAM</summary>
        <Global.System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property INCLPROFILEBER_VALUEINFOCONDPARAM As String
            Get
                ' This reads through the view column, which stays Nothing until CreateColumns has
                ' run on the owning view.
                Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERView).INCLPROFILEBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, INCLPROFILEBERView).INCLPROFILEBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>gets or sets INCLPROFILEBER_VALUEDB</summary>
        <Global.System.ComponentModel.DisplayName("INCLPROFILEBER")>
        Public Property INCLPROFILEBER_VALUEDB As String
            Get
                ' The VALUEDB property is displayed under the table name "INCLPROFILEBER", not
                ' under its column name.
                Return [Get](Of String)(DirectCast(_container, INCLPROFILEBERView).INCLPROFILEBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' Writing goes through the view column into the underlying table row, so a
                ' table-row read of VALUEDB afterwards returns the new value.
                [Set](Of String)(DirectCast(_container, INCLPROFILEBERView).INCLPROFILEBER_VALUEDBColumn, value)
            End Set
        End Property


    End Class


End Class


End Namespace
