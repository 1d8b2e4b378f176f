' Builds a flat view over a HISTCNTXST02 record and the REFCNTXLFLD and REFIDLFLD child records
' that hang under it through REFPKEY. HISTCNTXST02Table is created under a HISTCNTXTable: it adds
' its columns, builds both child tables, and links its PKEY to each child's REFPKEY.
' HISTCNTXST02View then maps selected columns of all three tables into one column set whose names
' carry a table prefix, and HISTCNTXST02RowView exposes those columns as typed properties. The
' table row also has shortcut properties that find the matching child row, or create it on first
' read, and keep its VALUEDB and VALUE in step. The view finds the three tables by the same names
' the tables pass to their base constructors.
Imports PatConstants
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.HISTCNTX

Partial Public Class HISTCNTXST02View
    Inherits Data.Specialized.ModelView


    ''' <summary>
    ''' Column handles filled by CreateColumns and returned by the read-only properties below. They
    ''' stay Nothing until CreateColumns has run.
    ''' </summary>
    Protected _HISTCNTXST02_REFCNTXLFLDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _HISTCNTXST02_REFIDLFLDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' This column is Boolean on the view side and Short in the HISTCNTXST02 table; CreateColumns
    ''' attaches the converter that bridges the two.
    ''' </summary>
    Protected _HISTCNTXST02_STRICTColumn As Data.Generic.ModelColumn(Of Boolean, Short)
    ''' <summary>
    ''' These six fields map, one to one, the VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
    ''' VALUEDB and VALUE1 columns of REFCNTXLFLDTable. The child's PKEY, REFPKEY and IDX are not
    ''' mapped into the view.
    ''' </summary>
    Protected _REFCNTXLFLD_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _REFCNTXLFLD_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _REFCNTXLFLD_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _REFCNTXLFLD_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _REFCNTXLFLD_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _REFCNTXLFLD_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' These six fields map the same six VALUE columns of REFIDLFLDTable; its PKEY, REFPKEY and IDX
    ''' are left out as well.
    ''' </summary>
    Protected _REFIDLFLD_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _REFIDLFLD_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _REFIDLFLD_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _REFIDLFLD_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _REFIDLFLD_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _REFIDLFLD_VALUE1Column As Data.Generic.ModelColumn(Of String, String)


    ''' <summary>
    ''' Builds the view directly over a HISTCNTXST02Table with no parent row; CreateView takes this
    ''' path when it receives Nothing. Every constructor passes the same view name,
    ''' "HISTCNTX_HISTCNTXST02".
    ''' </summary>
    Public Sub New(mt As HISTCNTXST02Table)

        MyBase.New("HISTCNTX_HISTCNTXST02", mt)
    End Sub


    ''' <summary>
    ''' Builds a view narrowed by a HISTCNTX parent row reached through relation. This overload
    ''' takes the parent as a row view.
    ''' </summary>
    Public Sub New(parentRow As HISTCNTXView.HISTCNTXRowView, relation As Data.ModelRelation)

        MyBase.New("HISTCNTX_HISTCNTXST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, but for a raw HISTCNTX table row instead of its row view.
    ''' </summary>
    Public Sub New(parentRow As HISTCNTXView.HISTCNTXTable.HISTCNTXRow, relation As Data.ModelRelation)

        MyBase.New("HISTCNTX_HISTCNTXST02", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Overloads for a HISTCNTXST02 row acting as parent, once as a row view and once as a raw
    ''' table row. CreateView chooses among all four constructors by the runtime type of the parent.
    ''' </summary>
    Public Sub New(parentRow As HISTCNTXST02RowView, relation As Data.ModelRelation)

        MyBase.New("HISTCNTX_HISTCNTXST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw-row counterpart of the HISTCNTXST02RowView overload above.
    ''' </summary>
    Public Sub New(parentRow As HISTCNTXST02Table.HISTCNTXST02Row, relation As Data.ModelRelation)

        MyBase.New("HISTCNTX_HISTCNTXST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Maps source table columns into view columns. The dictionary keys used here must match the
    ''' names the three tables pass to their base constructors: "HISTCNTXST02", "REFCNTXLFLD" and
    ''' "REFIDLFLD".
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        ' t6 is the main table, and t9 and t12 are its two child tables. CType throws
        ' InvalidCastException if a table stored under one of these names has a different type.
        Dim t6 As HISTCNTXST02Table = CType(Me._tables("HISTCNTXST02"), HISTCNTXST02Table)
        Dim t9 As REFCNTXLFLDTable = CType(Me._tables("REFCNTXLFLD"), REFCNTXLFLDTable)
        Dim t12 As REFIDLFLDTable = CType(Me._tables("REFIDLFLD"), REFIDLFLDTable)

        ' Each view column takes its view name, the source table column, a converter and a
        ' default. The string columns need no converter, so they pass Nothing for both.
        Me._HISTCNTXST02_REFCNTXLFLDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("HISTCNTXST02_REFCNTXLFLDPARAM", t6.REFCNTXLFLDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._HISTCNTXST02_REFCNTXLFLDPARAMColumn)

        Me._HISTCNTXST02_REFIDLFLDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("HISTCNTXST02_REFIDLFLDPARAM", t6.REFIDLFLDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._HISTCNTXST02_REFIDLFLDPARAMColumn)

        ' This is the only column in the view with a converter. Int16BooleanConverter turns the
        ' table's Short into the view's Boolean, and False is the default. If the table's STRICT
        ' type changes, both generic arguments here must change with it.
        Me._HISTCNTXST02_STRICTColumn = New Data.Generic.ModelColumn(Of Boolean, Short)("HISTCNTXST02_STRICT", t6.STRICTColumn, New ObroFen.ValueConverter.Int16BooleanConverter(), False)
        Me.Columns.Add(Me._HISTCNTXST02_STRICTColumn)

        ' From here on the columns come from the child tables: first REFCNTXLFLD through t9, then
        ' REFIDLFLD through t12. Each view name is the table name plus the source column name.
        Me._REFCNTXLFLD_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("REFCNTXLFLD_VALUE", t9.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._REFCNTXLFLD_VALUEColumn)

        Me._REFCNTXLFLD_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("REFCNTXLFLD_VALUEFIC", t9.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._REFCNTXLFLD_VALUEFICColumn)

        Me._REFCNTXLFLD_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("REFCNTXLFLD_VALUEQMODE", t9.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._REFCNTXLFLD_VALUEQMODEColumn)

        Me._REFCNTXLFLD_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("REFCNTXLFLD_VALUEINFOCONDPARAM", t9.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._REFCNTXLFLD_VALUEINFOCONDPARAMColumn)

        Me._REFCNTXLFLD_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("REFCNTXLFLD_VALUEDB", t9.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._REFCNTXLFLD_VALUEDBColumn)

        Me._REFCNTXLFLD_VALUE1Column = New Data.Generic.ModelColumn(Of String, String)("REFCNTXLFLD_VALUE1", t9.VALUE1Column, Nothing, Nothing)
        Me.Columns.Add(Me._REFCNTXLFLD_VALUE1Column)

        ' The REFIDLFLD block repeats the REFCNTXLFLD block column for column, reading from t12.
        Me._REFIDLFLD_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("REFIDLFLD_VALUE", t12.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._REFIDLFLD_VALUEColumn)

        Me._REFIDLFLD_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("REFIDLFLD_VALUEFIC", t12.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._REFIDLFLD_VALUEFICColumn)

        Me._REFIDLFLD_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("REFIDLFLD_VALUEQMODE", t12.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._REFIDLFLD_VALUEQMODEColumn)

        Me._REFIDLFLD_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("REFIDLFLD_VALUEINFOCONDPARAM", t12.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._REFIDLFLD_VALUEINFOCONDPARAMColumn)

        Me._REFIDLFLD_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("REFIDLFLD_VALUEDB", t12.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._REFIDLFLD_VALUEDBColumn)

        Me._REFIDLFLD_VALUE1Column = New Data.Generic.ModelColumn(Of String, String)("REFIDLFLD_VALUE1", t12.VALUE1Column, Nothing, Nothing)
        Me.Columns.Add(Me._REFIDLFLD_VALUE1Column)


    End Sub

    ''' <summary>
    ''' Read-only accessors for the handles above. They return Nothing if read before CreateColumns
    ''' has run. HISTCNTXST02RowView reads and writes all its values through these accessors.
    ''' </summary>
    Public ReadOnly Property HISTCNTXST02_REFCNTXLFLDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._HISTCNTXST02_REFCNTXLFLDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property HISTCNTXST02_REFIDLFLDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._HISTCNTXST02_REFIDLFLDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property HISTCNTXST02_STRICTColumn As Data.Generic.ModelColumn(Of Boolean, Short)
        Get
            Return Me._HISTCNTXST02_STRICTColumn
        End Get
    End Property
    Public ReadOnly Property REFCNTXLFLD_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFCNTXLFLD_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property REFCNTXLFLD_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFCNTXLFLD_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property REFCNTXLFLD_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFCNTXLFLD_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property REFCNTXLFLD_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFCNTXLFLD_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property REFCNTXLFLD_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFCNTXLFLD_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property REFCNTXLFLD_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFCNTXLFLD_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property REFIDLFLD_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFIDLFLD_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property REFIDLFLD_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFIDLFLD_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property REFIDLFLD_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFIDLFLD_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property REFIDLFLD_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFIDLFLD_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property REFIDLFLD_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFIDLFLD_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property REFIDLFLD_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._REFIDLFLD_VALUE1Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner table row in a HISTCNTXST02RowView bound to this view. DirectCast throws
    ''' InvalidCastException if the inner row is not a HISTCNTXST02Row.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase

        Return New HISTCNTXST02RowView(Me, DirectCast(innerRow, HISTCNTXST02Table.HISTCNTXST02Row))
    End Function

    ''' <summary>
    ''' Reports the same row view type that NewRow creates; the two must stay in step.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type

        Get
            Return GetType(HISTCNTXST02RowView)
        End Get
    End Property

    ''' <summary>
    ''' Owns the HISTCNTXST02 rows and, as children, one REFCNTXLFLD table and one REFIDLFLD table.
    ''' It reports itself as enumTable, while both of its children report enumTabStruct.
    ''' </summary>
    Public Class HISTCNTXST02Table
        Inherits Data.Specialized.ModelTable

        ''' <summary>
        ''' Called by Clone in this file. It adds the columns and calls InitClass. Unlike the public
        ''' constructor, it creates no child tables and no relations, so anything else the copy
        ''' needs is left to InitClone.
        ''' </summary>
        Protected Sub New()

            MyBase.New("HISTCNTXST02")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' In VB, field initializers run after MyBase.New and before the rest of the constructor
        ''' body, so AddColumns already sees these column objects. PKEY is marked as the primary
        ''' key, which InitRow fills in.
        ''' </summary>
        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        ''' <summary>
        ''' REFPKEY and REFPKEYMAIN are plain string columns. No relation in this file uses them,
        ''' because the relations below start from this table's PKEY.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        ''' <summary>
        ''' IDX defaults to 0. STRICT defaults to 0S and is stored as a Short, which the view
        ''' converts to Boolean.
        ''' </summary>
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32) = New Data.Generic.ModelColumn(Of Int32)("IDX", 0)
        ''' <summary>
        ''' These two columns and STRICT are the only columns of this table that the view maps.
        ''' </summary>
        Public ReadOnly REFCNTXLFLDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFCNTXLFLDPARAM", Nothing)
        Public ReadOnly REFIDLFLDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFIDLFLDPARAM", Nothing)
        Public ReadOnly STRICTColumn As Data.Generic.ModelColumn(Of Short) = New Data.Generic.ModelColumn(Of Short)("STRICT", 0S)

        ''' <summary>
        ''' Normal construction under a HISTCNTXTable. The order matters: the columns come first so
        ''' that PKEY can be found, then the child tables so that their REFPKEY columns exist, then
        ''' the two relations that reference both, and InitClass last.
        ''' </summary>
        Public Sub New(parentTable As HISTCNTXView.HISTCNTXTable)

            MyBase.New("HISTCNTXST02", parentTable)
            AddColumns()
            CreateChildTables()
            ' Links this table's PKEY to each child's REFPKEY. The REFCNTXLFLD_Row and
            ' REFIDLFLD_Row properties of HISTCNTXST02Row search on the same pairing: the child's
            ' REFPKEY index, keyed by the parent's PKEY.
            MyBase.CreateRelation("HISTCNTXST02_REFCNTXLFLD", MyBase.Columns.Column("PKEY"), MyBase.Column("REFCNTXLFLD", "REFPKEY"), True)
            MyBase.CreateRelation("HISTCNTXST02_REFIDLFLD", MyBase.Columns.Column("PKEY"), MyBase.Column("REFIDLFLD", "REFPKEY"), True)
            InitClass()
        End Sub
        ''' <summary>
        ''' Creates the copy through the protected constructor and passes it to InitClone to be
        ''' filled in.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable

            Return MyBase.InitClone(New HISTCNTXST02Table())
        End Function

        ''' <summary>
        ''' Registers the columns declared above. Both constructors call it before InitClass, and
        ''' the public one also calls it before the relations look up PKEY.
        ''' </summary>
        Protected Sub AddColumns()

            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(USERDATZUIDBERColumn)
            MyBase.Columns.Add(USERDATAENIDBERColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(REFPKEYMAINColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(REFCNTXLFLDPARAMColumn)
            MyBase.Columns.Add(REFIDLFLDPARAMColumn)
            MyBase.Columns.Add(STRICTColumn)
        End Sub

        ''' <summary>
        ''' Because this method is Overridable, a subclass override replaces these two
        ''' constructions. The relations in the public constructor still look up "REFCNTXLFLD" and
        ''' "REFIDLFLD" by name, so an override must still create tables under those names. The
        ''' locals are not kept.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            Dim childTable1 As New REFCNTXLFLDTable(Me)

            Dim childTable2 As New REFIDLFLDTable(Me)


        End Sub

        ''' <summary>
        ''' Picks the HISTCNTXST02View constructor by the parent's runtime type. Nothing gives an
        ''' unfiltered view over this table. A HISTCNTX or HISTCNTXST02 parent, as a row view or a
        ''' raw row, gives a view filtered through parentRelation. Any other type goes to the base
        ''' class. The tests run in order, so the first matching TypeOf wins.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView

            If parentRow Is Nothing Then
                Return New HISTCNTXST02View(Me)
            ElseIf TypeOf parentRow Is HISTCNTXView.HISTCNTXRowView Then
                Return New HISTCNTXST02View(DirectCast(parentRow, HISTCNTXView.HISTCNTXRowView), parentRelation)
            ElseIf TypeOf parentRow Is HISTCNTXView.HISTCNTXTable.HISTCNTXRow Then
                Return New HISTCNTXST02View(DirectCast(parentRow, HISTCNTXView.HISTCNTXTable.HISTCNTXRow), parentRelation)
            ElseIf TypeOf parentRow Is HISTCNTXST02RowView Then
                Return New HISTCNTXST02View(DirectCast(parentRow, HISTCNTXST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is HISTCNTXST02Table.HISTCNTXST02Row Then
                Return New HISTCNTXST02View(DirectCast(parentRow, HISTCNTXST02Table.HISTCNTXST02Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Seeds the primary key with the row's RowIdentifier, so a new row has a key before
        ''' anything else sets one. Child rows created by the shortcut properties get their key
        ''' overwritten with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow

            result(Me.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Every new row passes through InitRow, so PKEY is already set when the row is returned.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase

            Return Me.InitRow(New HISTCNTXST02Row(Me))
        End Function

        ''' <summary>
        ''' Must stay in step with the row class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type

            Get
                Return GetType(HISTCNTXST02Row)
            End Get
        End Property

        ''' <summary>
        ''' Returns enumTable for this table; both child tables return enumTabStruct.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind

            Get
                Return enumTableKind.enumTable
            End Get
        End Property
        ''' <summary>
        ''' Typed row over HISTCNTXST02. On each access, the plain properties cast _container to
        ''' HISTCNTXST02Table and read or write through that table's column objects. The shortcut
        ''' properties further down reach into the two child tables.
        ''' </summary>
        Public Class HISTCNTXST02Row
            Inherits Data.ModelRow
            Public Sub New(table As HISTCNTXST02Table)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' Child rows point to this value through their REFPKEY. If PKEY changes on an existing
            ''' row, REFCNTXLFLD_Row and REFIDLFLD_Row no longer find the old children and will
            ''' create new ones on their next read.
            ''' </summary>
            Public Property PKEY As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, HISTCNTXST02Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, HISTCNTXST02Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, HISTCNTXST02Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, HISTCNTXST02Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, HISTCNTXST02Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored as Int32 with a default of 0; the view does not map this column.
            ''' </summary>
            Public Property IDX As Int32

                Get
                    Return Me.Get(Of Int32)(CType(Me._container, HISTCNTXST02Table).IDXColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(CType(Me._container, HISTCNTXST02Table).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The view exposes this column as HISTCNTXST02_REFCNTXLFLDPARAM.
            ''' </summary>
            Public Property REFCNTXLFLDPARAM As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02Table).REFCNTXLFLDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, HISTCNTXST02Table).REFCNTXLFLDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The view exposes this column as HISTCNTXST02_REFIDLFLDPARAM.
            ''' </summary>
            Public Property REFIDLFLDPARAM As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02Table).REFIDLFLDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, HISTCNTXST02Table).REFIDLFLDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored as a Short here; HISTCNTXST02RowView exposes the same column as a Boolean.
            ''' </summary>
            Public Property STRICT As Short

                Get
                    Return Me.Get(Of Short)(CType(Me._container, HISTCNTXST02Table).STRICTColumn)
                End Get
                Set(value As Short)
                    Me.Set(Of Short)(CType(Me._container, HISTCNTXST02Table).STRICTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the REFCNTXLFLD child of this row, creating one if none exists. The lookup
            ''' uses an index on the child's REFPKEY, keyed by this row's PKEY. When several
            ''' children match, the first row of the index result is returned. Reading this property
            ''' can therefore add a row, and so can reading REFCNTXLFLD or REFCNTXLFLD_DESC.
            ''' </summary>
            Public ReadOnly Property REFCNTXLFLD_Row As REFCNTXLFLDTable.REFCNTXLFLDRow

                Get
                    Dim t1 As REFCNTXLFLDTable = CType(MyBase.GetSafeChildTableProperties("REFCNTXLFLD"), REFCNTXLFLDTable)
                    Dim rows = CType(t1, Data.ModelRowContainer).IndexContainer.GetIndex(New Data.ModelColumn() {t1.REFPKEYColumn}).Rows(Me.PKEY)

                    If rows.Count <> 0 Then
                        Return CType(rows(0), REFCNTXLFLDTable.REFCNTXLFLDRow)
                    Else
                        ' In VB, assigning to the property name inside its own getter sets the
                        ' getter's return value, so this new row is what the getter returns.
                        ' Example: a row with PKEY "P1" and no child gets a new child whose
                        ' REFPKEY is "P1".
                        REFCNTXLFLD_Row = CType(t1.NewRow(), REFCNTXLFLDTable.REFCNTXLFLDRow)
                        ' Replaces the RowIdentifier key that InitRow set. Format "N" writes the
                        ' GUID as 32 hex digits with no hyphens.
                        REFCNTXLFLD_Row.PKEY = System.Guid.NewGuid.ToString("N")
                        REFCNTXLFLD_Row.REFPKEY = Me.PKEY
                        ' The row is added to the child table before the getter returns it, so the
                        ' caller always gets a row that is already in the table.
                        CType(t1, Data.ModelTable).AddRow(REFCNTXLFLD_Row)

                    End If
                End Get
            End Property
            ''' <summary>
            ''' Exposes the child's VALUEDB. Reading goes through REFCNTXLFLD_Row, so it may create
            ''' the child row first.
            ''' </summary>
            Public Property REFCNTXLFLD As String
                Get
                    Return Me.REFCNTXLFLD_Row.VALUEDB
                End Get
                Set(value As String)
                    ' With evaluates REFCNTXLFLD_Row once, so all three writes land on the same
                    ' child row.
                    With Me.REFCNTXLFLD_Row
                        ' Writes only when CommonFunctions.Compare.String reports the stored value
                        ' and the new value as different, so assigning an equal value leaves VALUE
                        ' and VALUE1 untouched. Example: with VALUEDB "A", VALUE "Alpha" and
                        ' VALUE1 "x", setting "B" leaves VALUEDB "B", VALUE "B" and VALUE1
                        ' Nothing. Setting "B" again changes nothing.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value

                            ' VALUE is reset to the raw value and VALUE1 is cleared, so neither
                            ' one keeps what belonged to the previous VALUEDB.
                            .VALUE = value
                            .VALUE1 = Nothing

                        End If

                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns the child's VALUE, which the REFCNTXLFLD setter overwrites with the stored
            ''' value. Like the other shortcuts, reading it can create the child row.
            ''' </summary>
            Public ReadOnly Property REFCNTXLFLD_DESC As String
                Get
                    Return Me.REFCNTXLFLD_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create logic as REFCNTXLFLD_Row, run against the REFIDLFLD child table.
            ''' A new row likewise gets a GUID key and this row's PKEY as REFPKEY, is added to the
            ''' table, and is returned through the property-name assignment.
            ''' </summary>
            Public ReadOnly Property REFIDLFLD_Row As REFIDLFLDTable.REFIDLFLDRow

                Get
                    Dim t1 As REFIDLFLDTable = CType(MyBase.GetSafeChildTableProperties("REFIDLFLD"), REFIDLFLDTable)
                    Dim rows = CType(t1, Data.ModelRowContainer).IndexContainer.GetIndex(New Data.ModelColumn() {t1.REFPKEYColumn}).Rows(Me.PKEY)

                    If rows.Count <> 0 Then
                        Return CType(rows(0), REFIDLFLDTable.REFIDLFLDRow)
                    Else

                        REFIDLFLD_Row = CType(t1.NewRow(), REFIDLFLDTable.REFIDLFLDRow)
                        REFIDLFLD_Row.PKEY = System.Guid.NewGuid.ToString("N")
                        REFIDLFLD_Row.REFPKEY = Me.PKEY
                        CType(t1, Data.ModelTable).AddRow(REFIDLFLD_Row)

                    End If

                End Get
            End Property
            ''' <summary>
            ''' Mirror of REFCNTXLFLD for the REFIDLFLD child. Reading returns VALUEDB. Setting a
            ''' different value writes VALUEDB and VALUE and clears VALUE1.
            ''' </summary>
            Public Property REFIDLFLD As String
                Get
                    Return Me.REFIDLFLD_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.REFIDLFLD_Row
                        ' Uses the same comparison rule as the REFCNTXLFLD setter: an equal value
                        ' writes nothing.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value

                            .VALUE = value
                            .VALUE1 = Nothing

                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns the REFIDLFLD child's VALUE, creating the child row first if none exists.
            ''' </summary>
            Public ReadOnly Property REFIDLFLD_DESC As String
                Get
                    Return Me.REFIDLFLD_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Child table of HISTCNTXST02, whose rows point back to the parent through REFPKEY.
    ''' HISTCNTXST02Row uses only the first row that matches a parent's PKEY.
    ''' </summary>
    Public Class REFCNTXLFLDTable
        Inherits Data.Specialized.ModelTable

        ''' <summary>
        ''' Called by Clone. The public constructor differs only in passing the parent table.
        ''' </summary>
        Protected Sub New()

            MyBase.New("REFCNTXLFLD")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Same column layout as REFIDLFLDTable. The view maps the six VALUE columns and leaves out
        ''' PKEY, REFPKEY and IDX.
        ''' </summary>
        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32) = New Data.Generic.ModelColumn(Of Int32)("IDX", 0)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        Public ReadOnly VALUE1Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)


        ''' <summary>
        ''' Called from HISTCNTXST02Table.CreateChildTables with the parent table. This constructor
        ''' creates no relation itself; the parent creates HISTCNTXST02_REFCNTXLFLD after this
        ''' returns.
        ''' </summary>
        Public Sub New(parentTable As HISTCNTXST02Table)

            MyBase.New("REFCNTXLFLD", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As Data.ModelTable

            Return MyBase.InitClone(New REFCNTXLFLDTable())
        End Function

        ''' <summary>
        ''' Registers the columns declared above. Both constructors call it, so a clone gets the
        ''' same columns and the same VALUE1 tag.
        ''' </summary>
        Protected Sub AddColumns()

            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
            MyBase.Columns.Add(VALUE1Column)
            ' Tags VALUE1 with the extended property "ColFunction" = "PARAM" after the column is
            ' added. This is the column the parent's REFCNTXLFLD setter clears.
            VALUE1Column.ExtendedProperties("ColFunction") = "PARAM"
        End Sub

        ''' <summary>
        ''' Same key seeding as the parent table. HISTCNTXST02Row.REFCNTXLFLD_Row then replaces the
        ''' key with a GUID for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow

            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase

            Return Me.InitRow(New REFCNTXLFLDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type

            Get
                Return GetType(REFCNTXLFLDRow)
            End Get
        End Property

        ''' <summary>
        ''' Returns enumTabStruct, unlike the parent's enumTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind

            Get
                Return enumTableKind.enumTabStruct
            End Get
        End Property
        ''' <summary>
        ''' Typed row over REFCNTXLFLD. Each property casts _container to REFCNTXLFLDTable and goes
        ''' through its column objects, with no checks of its own.
        ''' </summary>
        Public Class REFCNTXLFLDRow
            Inherits Data.ModelRow
            Public Sub New(table As REFCNTXLFLDTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFCNTXLFLDTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFCNTXLFLDTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the parent's PKEY. The parent's lookup index is built on this column.
            ''' </summary>
            Public Property REFPKEY As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFCNTXLFLDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFCNTXLFLDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Int32

                Get
                    Return Me.Get(Of Int32)(CType(Me._container, REFCNTXLFLDTable).IDXColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(CType(Me._container, REFCNTXLFLDTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display half of the pair. HISTCNTXST02Row.REFCNTXLFLD_DESC returns this value,
            ''' and the parent's setter overwrites it with the raw value.
            ''' </summary>
            Public Property VALUE As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The stored value that HISTCNTXST02Row.REFCNTXLFLD reads and writes.
            ''' </summary>
            Public Property VALUEDB As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Tagged "ColFunction" = "PARAM" by the table. The parent's REFCNTXLFLD setter clears
            ''' it whenever VALUEDB changes.
            ''' </summary>
            Public Property VALUE1 As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFCNTXLFLDTable).VALUE1Column, value)
                End Set
            End Property


        End Class

    End Class

    ''' <summary>
    ''' Same structure and behaviour as REFCNTXLFLDTable, under the name "REFIDLFLD".
    ''' HISTCNTXST02Table links it through the HISTCNTXST02_REFIDLFLD relation.
    ''' </summary>
    Public Class REFIDLFLDTable
        Inherits Data.Specialized.ModelTable

        Protected Sub New()

            MyBase.New("REFIDLFLD")
            AddColumns()
            InitClass()
        End Sub

        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32) = New Data.Generic.ModelColumn(Of Int32)("IDX", 0)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        Public ReadOnly VALUE1Column As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)


        ''' <summary>
        ''' Called from CreateChildTables; the parent creates the relation afterwards.
        ''' </summary>
        Public Sub New(parentTable As HISTCNTXST02Table)

            MyBase.New("REFIDLFLD", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As Data.ModelTable

            Return MyBase.InitClone(New REFIDLFLDTable())
        End Function

        Protected Sub AddColumns()

            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
            MyBase.Columns.Add(VALUE1Column)
            ' Sets the same "ColFunction" tag on VALUE1 as REFCNTXLFLDTable does;
            ' HISTCNTXST02Row.REFIDLFLD clears this column when the stored value changes.
            VALUE1Column.ExtendedProperties("ColFunction") = "PARAM"
        End Sub

        ''' <summary>
        ''' Seeds PKEY with RowIdentifier. Rows created by HISTCNTXST02Row.REFIDLFLD_Row get a GUID
        ''' instead.
        ''' </summary>
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow

            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As Data.ModelRowBase

            Return Me.InitRow(New REFIDLFLDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type

            Get
                Return GetType(REFIDLFLDRow)
            End Get
        End Property

        ''' <summary>
        ''' Returns enumTabStruct, like REFCNTXLFLDTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind

            Get
                Return enumTableKind.enumTabStruct
            End Get
        End Property
        ''' <summary>
        ''' Typed row over REFIDLFLD, built the same way as REFCNTXLFLDRow.
        ''' </summary>
        Public Class REFIDLFLDRow
            Inherits Data.ModelRow
            Public Sub New(table As REFIDLFLDTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFIDLFLDTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFIDLFLDTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the parent's PKEY; HISTCNTXST02Row.REFIDLFLD_Row searches the index on this
            ''' column.
            ''' </summary>
            Public Property REFPKEY As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFIDLFLDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFIDLFLDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Int32

                Get
                    Return Me.Get(Of Int32)(CType(Me._container, REFIDLFLDTable).IDXColumn)
                End Get
                Set(value As Int32)
                    Me.Set(Of Int32)(CType(Me._container, REFIDLFLDTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' HISTCNTXST02Row.REFIDLFLD_DESC returns this value, and the parent's setter
            ''' overwrites it.
            ''' </summary>
            Public Property VALUE As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFIDLFLDTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFIDLFLDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFIDLFLDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFIDLFLDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFIDLFLDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFIDLFLDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFIDLFLDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFIDLFLDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value that HISTCNTXST02Row.REFIDLFLD reads and writes.
            ''' </summary>
            Public Property VALUEDB As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFIDLFLDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFIDLFLDTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' HISTCNTXST02Row.REFIDLFLD clears this column whenever the stored value changes.
            ''' </summary>
            Public Property VALUE1 As String

                Get
                    Return Me.Get(Of String)(CType(Me._container, REFIDLFLDTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, REFIDLFLDTable).VALUE1Column, value)
                End Set
            End Property


        End Class

    End Class

    Partial Public Class HISTCNTXST02RowView
        Inherits Data.ModelRowView
        ''' <summary>
        ''' Row view properties cast _container to HISTCNTXST02View and read or write through its
        ''' column handles, which in turn reach the source table columns. DisplayName sets the
        ''' caption that component-model binding shows. Several captions differ from the property
        ''' names.
        ''' </summary>
        <DisplayName("REFCNTXLFLDPARAM")> _
        Public Property HISTCNTXST02_REFCNTXLFLDPARAM As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).HISTCNTXST02_REFCNTXLFLDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).HISTCNTXST02_REFCNTXLFLDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("REFIDLFLDPARAM")> _
        Public Property HISTCNTXST02_REFIDLFLDPARAM As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).HISTCNTXST02_REFIDLFLDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).HISTCNTXST02_REFIDLFLDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Boolean here and Short in the table; the conversion happens in the view column built
        ''' with Int16BooleanConverter.
        ''' </summary>
        <DisplayName("STRICT")> _
        Public Property HISTCNTXST02_STRICT As Boolean

            Get
                Return Me.Get(Of Boolean)(CType(Me._container, HISTCNTXST02View).HISTCNTXST02_STRICTColumn)
            End Get
            Set(value As Boolean)
                Me.Set(Of Boolean)(CType(Me._container, HISTCNTXST02View).HISTCNTXST02_STRICTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Captioned "REFCNTXLFLD_DESC" because this is the child's VALUE, the same value that
        ''' HISTCNTXST02Row.REFCNTXLFLD_DESC returns.
        ''' </summary>
        <DisplayName("REFCNTXLFLD_DESC")> _
        Public Property REFCNTXLFLD_VALUE As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("REFCNTXLFLD_VALUEFIC")> _
        Public Property REFCNTXLFLD_VALUEFIC As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("REFCNTXLFLD_VALUEQMODE")> _
        Public Property REFCNTXLFLD_VALUEQMODE As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("REFCNTXLFLD_VALUEINFOCONDPARAM")> _
        Public Property REFCNTXLFLD_VALUEINFOCONDPARAM As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Captioned "REFCNTXLFLD" because this is VALUEDB, the value behind
        ''' HISTCNTXST02Row.REFCNTXLFLD. Setting it here writes VALUEDB alone, without the VALUE and
        ''' VALUE1 updates that the table row's REFCNTXLFLD setter performs.
        ''' </summary>
        <DisplayName("REFCNTXLFLD")> _
        Public Property REFCNTXLFLD_VALUEDB As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE1, the column tagged "PARAM" in the child table. A direct write here is independent
        ''' of VALUEDB.
        ''' </summary>
        <DisplayName("REFCNTXLFLD_VALUE1")> _
        Public Property REFCNTXLFLD_VALUE1 As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFCNTXLFLD_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Captioned "REFIDLFLD_DESC" because this is REFIDLFLD's VALUE.
        ''' </summary>
        <DisplayName("REFIDLFLD_DESC")> _
        Public Property REFIDLFLD_VALUE As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("REFIDLFLD_VALUEFIC")> _
        Public Property REFIDLFLD_VALUEFIC As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("REFIDLFLD_VALUEQMODE")> _
        Public Property REFIDLFLD_VALUEQMODE As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("REFIDLFLD_VALUEINFOCONDPARAM")> _
        Public Property REFIDLFLD_VALUEINFOCONDPARAM As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' REFIDLFLD's VALUEDB, captioned "REFIDLFLD". A write here updates VALUEDB only, unlike
        ''' HISTCNTXST02Row.REFIDLFLD, which also sets VALUE and clears VALUE1.
        ''' </summary>
        <DisplayName("REFIDLFLD")> _
        Public Property REFIDLFLD_VALUEDB As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE1 of REFIDLFLD, the column tagged "PARAM" by its table.
        ''' </summary>
        <DisplayName("REFIDLFLD_VALUE1")> _
        Public Property REFIDLFLD_VALUE1 As String

            Get
                Return Me.Get(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(Me._container, HISTCNTXST02View).REFIDLFLD_VALUE1Column, value)
            End Set
        End Property

    End Class


End Class
End Namespace
