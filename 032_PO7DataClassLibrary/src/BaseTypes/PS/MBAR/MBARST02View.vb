' Defines the "MBARST02" sub-table of fourteen typed columns and a view named "MBAR_MBARST02" that
' exposes eight of those columns under an "MBARST02_" prefix. The table constructors first build
' each column, then register them in a fixed order through AddColumns, then call InitClass. NewRow
' passes each new row through InitRow, which copies the row identifier into the primary key.
' CreateView chooses a view constructor from the runtime type of the parent row. The view's
' CreateColumns finds the table stored under "MBARST02" in its tables collection and wraps that
' table's columns. Rows and row views reach their values only by casting their container back to
' MBARST02Table or MBARST02View and reading that container's column fields.
Namespace BaseTypes.PS.MBAR
Partial Public Class MBARST02View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "MBARST02Table"

    ''' <summary>
    ''' Sub-table whose columns are public read-only fields. Rows and views address data through
    ''' these column objects rather than by name, and TableKind reports the table as SubTable.
    ''' </summary>
    Public Class MBARST02Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' This is the only column created with IsPKey set. InitRow fills it from the row
        ''' identifier, so a new row's key is its RowIdentifier rather than the Nothing default.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' The integer columns IDX, FUNCISENABLED and FUNCVISIBILITY get 0 as the second
        ''' constructor argument, where the string columns get Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly SOURCECNTXColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly SOURCECOLNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly TARGETCOLNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly FIELDVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly FUNCPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly FUNCISENABLEDColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly FUNCVISIBILITYColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly EXPOPERATORColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless form, used by Clone, which passes no parent table to the base. The column
        ''' assignments below must stay in the same order and set as in the public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("MBARST02")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            SOURCECNTXColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SOURCECNTX", Nothing)
            SOURCECOLNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SOURCECOLNAME", Nothing)
            TARGETCOLNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TARGETCOLNAME", Nothing)
            FIELDVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FIELDVALUE", Nothing)
            FUNCPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FUNCPKEY", Nothing)
            FUNCISENABLEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FUNCISENABLED", 0)
            FUNCVISIBILITYColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FUNCVISIBILITY", 0)
            EXPOPERATORColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EXPOPERATOR", Nothing)
            ' AddColumns reads the fields assigned above, so it must come after them; called
            ' earlier, it would add Nothing for every column.
            AddColumns()
            ' InitClass runs last, so every column is already registered when it executes.
            InitClass()
        End Sub


        ''' <summary>
        ''' Creates the table as a child of the given MBARTable. The column setup here duplicates
        ''' the protected constructor, so any column change has to be made in both constructors and
        ''' in AddColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As MBARView.MBARTable)
            ' The parent table is upcast to ModelTable for the base constructor. The name
            ' "MBARST02" is the same key under which the view's CreateColumns later looks up this
            ' table.
            MyBase.New("MBARST02", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            SOURCECNTXColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SOURCECNTX", Nothing)
            SOURCECOLNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SOURCECOLNAME", Nothing)
            TARGETCOLNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TARGETCOLNAME", Nothing)
            FIELDVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FIELDVALUE", Nothing)
            FUNCPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FUNCPKEY", Nothing)
            FUNCISENABLEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FUNCISENABLED", 0)
            FUNCVISIBILITYColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FUNCVISIBILITY", 0)
            EXPOPERATORColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EXPOPERATOR", Nothing)
            AddColumns()
            ' Same ordering rule as the other constructor: columns are assigned, then registered,
            ' then InitClass runs.
            InitClass()
        End Sub


        ''' <summary>
        ''' Builds a fresh, parentless instance through the protected constructor and returns
        ''' whatever InitClone yields for it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New MBARST02Table())
        End Function 'Clone

        ''' <summary>
        ''' Registers the fourteen column fields in declaration order with PKEY first, so the
        ''' positions in Columns follow this list.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(USERDATZUIDBERColumn)
            MyBase.Columns.Add(USERDATAENIDBERColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(REFPKEYMAINColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(SOURCECNTXColumn)
            MyBase.Columns.Add(SOURCECOLNAMEColumn)
            MyBase.Columns.Add(TARGETCOLNAMEColumn)
            MyBase.Columns.Add(FIELDVALUEColumn)
            MyBase.Columns.Add(FUNCPKEYColumn)
            MyBase.Columns.Add(FUNCISENABLEDColumn)
            MyBase.Columns.Add(FUNCVISIBILITYColumn)
            MyBase.Columns.Add(EXPOPERATORColumn)
        End Sub 'AddColumns

        ''' <summary>
        ''' Maps the parent row's runtime type to a matching view constructor. Nothing gives a view
        ''' over this table alone. MBAR rows or row views, and MBARST02 rows or row views, give a
        ''' view built with that parent and parentRelation. Any other type falls back to the base
        ''' implementation.
        ''' </summary>
        Public Overloads Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                ' No parent row, so the view is built directly on this table without a relation.
                Return New MBARST02View(Me)
            ElseIf (TypeOf parentRow Is MBARView.MBARRowView) Then
                Return New MBARST02View(CType(parentRow, MBARView.MBARRowView), parentRelation)
            ElseIf (TypeOf parentRow Is MBARView.MBARTable.MBARRow) Then
                Return New MBARST02View(CType(parentRow, MBARView.MBARTable.MBARRow), parentRelation)
            ElseIf (TypeOf parentRow Is MBARST02RowView) Then
                Return New MBARST02View(CType(parentRow, MBARST02RowView), parentRelation)
            ElseIf (TypeOf parentRow Is MBARST02Table.MBARST02Row) Then
                Return New MBARST02View(CType(parentRow, MBARST02Table.MBARST02Row), parentRelation)
            Else
                ' Reached for parent rows of any type not tested above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If

        End Function 'CreateView

        ''' <summary>
        ''' Writes result.RowIdentifier into the primary key column and returns the same row
        ''' instance. As a result, reading PKEY on a fresh row gives its identifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function 'InitRow

        ''' <summary>
        ''' Every row made here goes through InitRow, so its PKEY is already set when the caller
        ''' receives it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New MBARST02Row(Me))
        End Function 'NewRow


        ''' <summary>
        ''' Reports the class that NewRow instantiates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(MBARST02Table.MBARST02Row)
            End Get
        End Property 'RowType 


        ''' <summary>
        ''' Reports SubTable, which fits the public constructor that requires a parent MBARTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property 'TableKind

        ''' <summary>
        ''' Typed row for this table. Every property casts _container to MBARST02Table with
        ''' DirectCast, so using a row whose container is some other table type throws
        ''' InvalidCastException.
        ''' </summary>
        Public Class MBARST02Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As MBARST02Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Reads and writes the primary key column that InitRow fills with the row identifier;
            ''' assigning here replaces that value.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, MBARST02Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, MBARST02Table).PKEYColumn, value)
                End Set
            End Property 'PKEY

            ''' <summary>
            ''' USERDATZUIDBER and USERDATAENIDBER are reachable only on the table row; the view
            ''' builds no matching column for either.
            ''' </summary>
            Public Property USERDATZUIDBER() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, MBARST02Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, MBARST02Table).USERDATZUIDBERColumn, value)
                End Set
            End Property 'USERDATZUIDBER

            Public Property USERDATAENIDBER() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, MBARST02Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, MBARST02Table).USERDATAENIDBERColumn, value)
                End Set
            End Property 'USERDATAENIDBER

            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are plain string columns here; nothing in this class links
            ''' them to any other table.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, MBARST02Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, MBARST02Table).REFPKEYColumn, value)
                End Set
            End Property 'REFPKEY

            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, MBARST02Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, MBARST02Table).REFPKEYMAINColumn, value)
                End Set
            End Property 'REFPKEYMAIN

            ''' <summary>
            ''' IDX is backed by an Integer column created with 0, unlike the string properties,
            ''' whose columns are created with Nothing.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, MBARST02Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, MBARST02Table).IDXColumn, value)
                End Set
            End Property 'IDX

            Public Property SOURCECNTX() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, MBARST02Table).SOURCECNTXColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, MBARST02Table).SOURCECNTXColumn, value)
                End Set
            End Property 'SOURCECNTX

            Public Property SOURCECOLNAME() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, MBARST02Table).SOURCECOLNAMEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, MBARST02Table).SOURCECOLNAMEColumn, value)
                End Set
            End Property 'SOURCECOLNAME

            Public Property TARGETCOLNAME() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, MBARST02Table).TARGETCOLNAMEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, MBARST02Table).TARGETCOLNAMEColumn, value)
                End Set
            End Property 'TARGETCOLNAME

            Public Property FIELDVALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, MBARST02Table).FIELDVALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, MBARST02Table).FIELDVALUEColumn, value)
                End Set
            End Property 'FIELDVALUE

            Public Property FUNCPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, MBARST02Table).FUNCPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, MBARST02Table).FUNCPKEYColumn, value)
                End Set
            End Property 'FUNCPKEY

            ''' <summary>
            ''' Stored as an Integer, not a Boolean; the table column is created with 0.
            ''' </summary>
            Public Property FUNCISENABLED() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, MBARST02Table).FUNCISENABLEDColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, MBARST02Table).FUNCISENABLEDColumn, value)
                End Set
            End Property 'FUNCISENABLED

            Public Property FUNCVISIBILITY() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, MBARST02Table).FUNCVISIBILITYColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, MBARST02Table).FUNCVISIBILITYColumn, value)
                End Set
            End Property 'FUNCVISIBILITY

            Public Property EXPOPERATOR() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, MBARST02Table).EXPOPERATORColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, MBARST02Table).EXPOPERATORColumn, value)
                End Set
            End Property 'EXPOPERATOR

        End Class 'MBARST02Row

    End Class 'MBARST02Table

#End Region

#Region "Columns"

    ''' <summary>
    ''' Only eight of the table's fourteen columns get a view counterpart; PKEY, USERDATZUIDBER,
    ''' USERDATAENIDBER, REFPKEY, REFPKEYMAIN and IDX are not exposed through this view. Each field
    ''' stays Nothing until CreateColumns assigns it.
    ''' </summary>
    Protected _MBARST02_SOURCECNTXColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _MBARST02_SOURCECOLNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _MBARST02_TARGETCOLNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _MBARST02_FIELDVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _MBARST02_FUNCPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Integer view columns; CreateColumns builds them with two extra arguments, Nothing and 0,
    ''' which the string columns omit.
    ''' </summary>
    Protected _MBARST02_FUNCISENABLEDColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

    Protected _MBARST02_FUNCVISIBILITYColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

    Protected _MBARST02_EXPOPERATORColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region "ModelView overrides and initialization"

    ''' <summary>
    ''' Passes the table itself with no parent row or relation. CreateView uses this overload when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As MBARST02Table)
        MyBase.New("MBAR_MBARST02", CType(mt, ObroFen.Data.Specialized.ModelTable))
        ' this ctor is used with MBARST02Tabel directly. 
        ' Usually you should use the ctor used by parent children views 
    End Sub

    ''' <summary>
    ''' Each parent-row constructor passes the same view name and forwards the parent row, cast to
    ''' ModelRowBase, together with the relation. Only the static parameter type differs, which lets
    ''' CreateView call the overload that matches each parent type.
    ''' </summary>
    Public Sub New(ByVal parentRow As MBARView.MBARRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("MBAR_MBARST02", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

    Public Sub New(ByVal parentRow As MBARView.MBARTable.MBARRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("MBAR_MBARST02", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub


    ''' <summary>
    ''' Accepts an MBARST02 row view as the parent, so an MBARST02 view can also be created beneath
    ''' another MBARST02 row.
    ''' </summary>
    Public Sub New(ByVal parentRow As MBARST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("MBAR_MBARST02", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

    Public Sub New(ByVal parentRow As MBARST02Table.MBARST02Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("MBAR_MBARST02", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

    ''' <summary>
    ''' Looks up the table stored under "MBARST02" in _tables and wraps eight of its columns as view
    ''' columns with an "MBARST02_" prefix. Each one is added to Columns right after it is created.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' CType throws InvalidCastException if the entry under "MBARST02" is not an MBARST02Table.
        Dim parentTableMBARST02 As MBARST02Table = CType(Me._tables.Value("MBARST02"), MBARST02Table)
        'add columns
        _MBARST02_SOURCECNTXColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MBARST02_SOURCECNTX", parentTableMBARST02.SOURCECNTXColumn)
        Me.Columns.Add(_MBARST02_SOURCECNTXColumn)
        _MBARST02_SOURCECOLNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MBARST02_SOURCECOLNAME", parentTableMBARST02.SOURCECOLNAMEColumn)
        Me.Columns.Add(_MBARST02_SOURCECOLNAMEColumn)
        _MBARST02_TARGETCOLNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MBARST02_TARGETCOLNAME", parentTableMBARST02.TARGETCOLNAMEColumn)
        Me.Columns.Add(_MBARST02_TARGETCOLNAMEColumn)
        _MBARST02_FIELDVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MBARST02_FIELDVALUE", parentTableMBARST02.FIELDVALUEColumn)
        Me.Columns.Add(_MBARST02_FIELDVALUEColumn)
        _MBARST02_FUNCPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MBARST02_FUNCPKEY", parentTableMBARST02.FUNCPKEYColumn)
        Me.Columns.Add(_MBARST02_FUNCPKEYColumn)
        ' Integer columns take Nothing and 0 as extra arguments; the 0 equals the value the
        ' table's integer columns are created with.
        _MBARST02_FUNCISENABLEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("MBARST02_FUNCISENABLED", parentTableMBARST02.FUNCISENABLEDColumn, Nothing, 0)
        Me.Columns.Add(_MBARST02_FUNCISENABLEDColumn)
        _MBARST02_FUNCVISIBILITYColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("MBARST02_FUNCVISIBILITY", parentTableMBARST02.FUNCVISIBILITYColumn, Nothing, 0)
        Me.Columns.Add(_MBARST02_FUNCVISIBILITYColumn)
        _MBARST02_EXPOPERATORColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MBARST02_EXPOPERATOR", parentTableMBARST02.EXPOPERATORColumn)
        Me.Columns.Add(_MBARST02_EXPOPERATORColumn)
    End Sub


    ''' <summary>
    ''' Returns the view column assigned in CreateColumns, or Nothing if read before CreateColumns
    ''' has run.
    ''' </summary>
    Public ReadOnly Property MBARST02_SOURCECNTXColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MBARST02_SOURCECNTXColumn
        End Get
    End Property 'MBARST02_SOURCECNTXColumn

    Public ReadOnly Property MBARST02_SOURCECOLNAMEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MBARST02_SOURCECOLNAMEColumn
        End Get
    End Property 'MBARST02_SOURCECOLNAMEColumn

    Public ReadOnly Property MBARST02_TARGETCOLNAMEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MBARST02_TARGETCOLNAMEColumn
        End Get
    End Property 'MBARST02_TARGETCOLNAMEColumn

    Public ReadOnly Property MBARST02_FIELDVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MBARST02_FIELDVALUEColumn
        End Get
    End Property 'MBARST02_FIELDVALUEColumn

    Public ReadOnly Property MBARST02_FUNCPKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MBARST02_FUNCPKEYColumn
        End Get
    End Property 'MBARST02_FUNCPKEYColumn

    Public ReadOnly Property MBARST02_FUNCISENABLEDColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _MBARST02_FUNCISENABLEDColumn
        End Get
    End Property 'MBARST02_FUNCISENABLEDColumn

    Public ReadOnly Property MBARST02_FUNCVISIBILITYColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _MBARST02_FUNCVISIBILITYColumn
        End Get
    End Property 'MBARST02_FUNCVISIBILITYColumn

    Public ReadOnly Property MBARST02_EXPOPERATORColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MBARST02_EXPOPERATORColumn
        End Get
    End Property 'MBARST02_EXPOPERATORColumn

    ''' <summary>
    ''' Wraps a table row in an MBARST02RowView owned by this view; if innerRow is not an
    ''' MBARST02Row, the CType throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New MBARST02RowView(Me, CType(innerRow, MBARST02Table.MBARST02Row))
    End Function 'NewRow

    ''' <summary>
    ''' Matches the row view type that NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(MBARST02RowView)
        End Get
    End Property 'RowType

#End Region


    Partial Public Class MBARST02RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Each property casts _container to MBARST02View to reach its protected column field, then
        ''' casts that column to the single-type ModelColumn form that Get and Set accept.
        ''' DisplayName drops the "MBARST02_" prefix from the shown name.
        ''' </summary>
        <ComponentModel.DisplayName("SOURCECNTX")>
        Public Property MBARST02_SOURCECNTX() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_SOURCECNTXColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_SOURCECNTXColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <ComponentModel.DisplayName("SOURCECOLNAME")>
        Public Property MBARST02_SOURCECOLNAME() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_SOURCECOLNAMEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_SOURCECOLNAMEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <ComponentModel.DisplayName("TARGETCOLNAME")>
        Public Property MBARST02_TARGETCOLNAME() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_TARGETCOLNAMEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_TARGETCOLNAMEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <ComponentModel.DisplayName("FIELDVALUE")>
        Public Property MBARST02_FIELDVALUE() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_FIELDVALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_FIELDVALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        <ComponentModel.DisplayName("FUNCPKEY")>
        Public Property MBARST02_FUNCPKEY() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_FUNCPKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_FUNCPKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

        ''' <summary>
        ''' Integer-valued property, backed by a view column built with the extra Nothing and 0
        ''' arguments.
        ''' </summary>
        <ComponentModel.DisplayName("FUNCISENABLED")>
        Public Property MBARST02_FUNCISENABLED() As Integer
            Get
                Return Me.Get(Of Integer)(CType(DirectCast(_container, MBARST02View)._MBARST02_FUNCISENABLEDColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)))
            End Get
            Set(ByVal Value As Integer)
                Me.Set(Of Integer)(CType(DirectCast(_container, MBARST02View)._MBARST02_FUNCISENABLEDColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)), Value)
            End Set
        End Property

        <ComponentModel.DisplayName("FUNCVISIBILITY")>
        Public Property MBARST02_FUNCVISIBILITY() As Integer
            Get
                Return Me.Get(Of Integer)(CType(DirectCast(_container, MBARST02View)._MBARST02_FUNCVISIBILITYColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)))
            End Get
            Set(ByVal Value As Integer)
                Me.Set(Of Integer)(CType(DirectCast(_container, MBARST02View)._MBARST02_FUNCVISIBILITYColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)), Value)
            End Set
        End Property

        <ComponentModel.DisplayName("EXPOPERATOR")>
        Public Property MBARST02_EXPOPERATOR() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_EXPOPERATORColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal Value As String)
                Me.Set(Of String)(CType(DirectCast(_container, MBARST02View)._MBARST02_EXPOPERATORColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
            End Set
        End Property

    End Class 'MBARST02RowView

End Class 'MBARST02View

End Namespace 'PO7DataClassLibrary.BaseTypes.PS.MBAR
