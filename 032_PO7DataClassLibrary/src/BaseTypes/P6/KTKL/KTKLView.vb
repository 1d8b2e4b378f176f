' Maps a table named KTKL onto typed row classes and onto a view. The table has ten columns, with
' PKEY as its string primary key. KTKLTable owns the underlying columns. When it is built for a
' document, it also creates the USERDATZUIDBER and USERDATAENIDBER child tables and relates each
' child's REFPKEY to its own PKEY. KTKLView wraps each table column in a view column with a KTKL_
' prefix inside CreateColumns, and turns each inner row into a KTKLRowView whose properties read
' and write through those wrappers. KTKLRow exposes Author and LastModifiedBy through a
' get-or-create lookup that adds a child row the first time a parent key is used.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Collections.Generic
Imports PatConstants
Imports System.ComponentModel

Namespace BaseTypes.P6.KTKL
''' <summary>
''' View over a KTKLTable. The name "KTKL" passed to every base constructor is also the key
''' CreateColumns uses to find the table in _tables, so the two strings must stay equal.
''' </summary>
Public Class KTKLView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-side column fields, one per table column. They stay Nothing until CreateColumns assigns
    ''' them, and the public ...Column properties below return them as they are.
    ''' </summary>
    Protected _KTKL_ABSCHLColumn As ModelColumn(Of String, String)
    Protected _KTKL_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _KTKL_KTOART1Column As ModelColumn(Of String, String)
    Protected _KTKL_KTOART2Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' The Int32 wrappers here and below sit over table columns created with 0 as default, while
    ''' the String ones sit over columns whose default is Nothing.
    ''' </summary>
    Protected _KTKL_MWSTColumn As ModelColumn(Of Int32, Int32)
    ''' <summary>
    ''' Wraps the table's primary key column; the IsPKey flag is set on the table column in
    ''' KTKLTable, not on this wrapper.
    ''' </summary>
    Protected _KTKL_PKEYColumn As ModelColumn(Of String, String)
    Protected _KTKL_SALDOÜBERColumn As ModelColumn(Of Int32, Int32)
    Protected _KTKL_USTVORANMColumn As ModelColumn(Of Int32, Int32)
    Protected _KTKL_VSBColumn As ModelColumn(Of Int32, Int32)
    Protected _KTKL_VSTColumn As ModelColumn(Of Int32, Int32)

    ''' <summary>
    ''' Builds a fresh KTKLTable for the document and then chains to the table overload, so each
    ''' view made this way gets its own table, complete with child tables and both relations.
    ''' </summary>
    Public Sub New(ByVal document As KTKLDocument)
        Me.New(New KTKLTable(document))
    End Sub

    ''' <summary>
    ''' Views an existing table. The same "KTKL" name is later used by CreateColumns to pull this
    ''' table back out of _tables.
    ''' </summary>
    Public Sub New(ByVal mt As KTKLTable)
        MyBase.New("KTKL", mt)
    End Sub

    ''' <summary>
    ''' Hands the parent row view and the relation to the base under the same "KTKL" name; this
    ''' constructor does nothing else, so which rows appear is decided there.
    ''' </summary>
    Public Sub New(ByVal parentRow As KTKLRowView, ByVal relation As ModelRelation)
        MyBase.New("KTKL", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but takes a plain KTKLRow as parent instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As KTKLTable.KTKLRow, ByVal relation As ModelRelation)
        MyBase.New("KTKL", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Override, so the base decides when it runs. It fetches the table stored under "KTKL" and
    ''' wraps each of its ten columns in a view column named with the KTKL_ prefix. Columns are
    ''' added in alphabetical order of name, not in the table's order, so PKEY is sixth in the view
    ''' but first in the table.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' CType throws an InvalidCastException if the table stored under "KTKL" is not a
        ' KTKLTable.
        Dim mt As KTKLTable = CType(_tables("KTKL"), KTKLTable)

        ' Each wrapper takes the prefixed view name and the table column it reads through. The
        ' type arguments must match the table column's type: String here, and Int32 for MWST,
        ' SALDOÜBER, USTVORANM, VSB and VST.
        _KTKL_ABSCHLColumn = New ModelColumn(Of String, String)("KTKL_ABSCHL", mt.ABSCHLColumn)
        ' Adding to MyBase.Columns is what puts the column into the view's column list; assigning
        ' the field alone would make it reachable through the property but not through the view's
        ' columns.
        MyBase.Columns.Add(_KTKL_ABSCHLColumn)

        _KTKL_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("KTKL_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
        MyBase.Columns.Add(_KTKL_BEZEICHNUNGColumn)

        _KTKL_KTOART1Column = New ModelColumn(Of String, String)("KTKL_KTOART1", mt.KTOART1Column)
        MyBase.Columns.Add(_KTKL_KTOART1Column)

        _KTKL_KTOART2Column = New ModelColumn(Of String, String)("KTKL_KTOART2", mt.KTOART2Column)
        MyBase.Columns.Add(_KTKL_KTOART2Column)

        ' First Int32 column in view order; it wraps MWSTColumn, whose table default is 0.
        _KTKL_MWSTColumn = New ModelColumn(Of Int32, Int32)("KTKL_MWST", mt.MWSTColumn)
        MyBase.Columns.Add(_KTKL_MWSTColumn)

        ' The primary key is wrapped and added like any other column; nothing in the view treats
        ' it differently.
        _KTKL_PKEYColumn = New ModelColumn(Of String, String)("KTKL_PKEY", mt.PKEYColumn)
        MyBase.Columns.Add(_KTKL_PKEYColumn)

        ' The name contains the character Ü, so any code that builds or looks up this column name
        ' as a string must use exactly the same spelling.
        _KTKL_SALDOÜBERColumn = New ModelColumn(Of Int32, Int32)("KTKL_SALDOÜBER", mt.SALDOÜBERColumn)
        MyBase.Columns.Add(_KTKL_SALDOÜBERColumn)

        _KTKL_USTVORANMColumn = New ModelColumn(Of Int32, Int32)("KTKL_USTVORANM", mt.USTVORANMColumn)
        MyBase.Columns.Add(_KTKL_USTVORANMColumn)

        _KTKL_VSBColumn = New ModelColumn(Of Int32, Int32)("KTKL_VSB", mt.VSBColumn)
        MyBase.Columns.Add(_KTKL_VSBColumn)

        _KTKL_VSTColumn = New ModelColumn(Of Int32, Int32)("KTKL_VST", mt.VSTColumn)
        MyBase.Columns.Add(_KTKL_VSTColumn)
    End Sub
    ''' <summary>
    '''  Holds the IModelColumn information for KTKL_ABSCHL
    ''' </summary>
    ''' <value>The IModelColumn for KTKL_ABSCHL</value>
    Public ReadOnly Property KTKL_ABSCHLColumn() As ModelColumn(Of String, String)
        Get
            ' Returns Nothing if read before CreateColumns has run, since the field is only
            ' assigned there; the same holds for every ...Column property below.
            Return _KTKL_ABSCHLColumn
        End Get
    End Property
    ''' <summary>
    '''  Holds the IModelColumn information for KTKL_BEZEICHNUNG
    ''' </summary>
    ''' <value>The IModelColumn for KTKL_BEZEICHNUNG</value>
    Public ReadOnly Property KTKL_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
        Get
            Return _KTKL_BEZEICHNUNGColumn
        End Get
    End Property
    ''' <summary>
    '''  Holds the IModelColumn information for KTKL_KTOART1
    ''' </summary>
    ''' <value>The IModelColumn for KTKL_KTOART1</value>
    Public ReadOnly Property KTKL_KTOART1Column() As ModelColumn(Of String, String)
        Get
            Return _KTKL_KTOART1Column
        End Get
    End Property
    ''' <summary>
    '''  Holds the IModelColumn information for KTKL_KTOART2
    ''' </summary>
    ''' <value>The IModelColumn for KTKL_KTOART2</value>
    Public ReadOnly Property KTKL_KTOART2Column() As ModelColumn(Of String, String)
        Get
            Return _KTKL_KTOART2Column
        End Get
    End Property
    ''' <summary>
    '''  Holds the IModelColumn information for KTKL_MWST
    ''' </summary>
    ''' <value>The IModelColumn for KTKL_MWST</value>
    Public ReadOnly Property KTKL_MWSTColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _KTKL_MWSTColumn
        End Get
    End Property
    ''' <summary>
    '''  Holds the IModelColumn information for KTKL_PKEY
    ''' </summary>
    ''' <value>The IModelColumn for KTKL_PKEY</value>
    Public ReadOnly Property KTKL_PKEYColumn() As ModelColumn(Of String, String)
        Get
            ' KTKLRowView.KTKL_PKEY reads and writes through this same wrapper object.
            Return _KTKL_PKEYColumn
        End Get
    End Property
    ''' <summary>
    '''  Holds the IModelColumn information for KTKL_SALDOÜBER
    ''' </summary>
    ''' <value>The IModelColumn for KTKL_SALDOÜBER</value>
    Public ReadOnly Property KTKL_SALDOÜBERColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _KTKL_SALDOÜBERColumn
        End Get
    End Property
    ''' <summary>
    '''  Holds the IModelColumn information for KTKL_USTVORANM
    ''' </summary>
    ''' <value>The IModelColumn for KTKL_USTVORANM</value>
    Public ReadOnly Property KTKL_USTVORANMColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _KTKL_USTVORANMColumn
        End Get
    End Property
    ''' <summary>
    '''  Holds the IModelColumn information for KTKL_VSB
    ''' </summary>
    ''' <value>The IModelColumn for KTKL_VSB</value>
    Public ReadOnly Property KTKL_VSBColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _KTKL_VSBColumn
        End Get
    End Property
    ''' <summary>
    '''  Holds the IModelColumn information for KTKL_VST
    ''' </summary>
    ''' <value>The IModelColumn for KTKL_VST</value>
    Public ReadOnly Property KTKL_VSTColumn() As ModelColumn(Of Int32, Int32)
        Get
            Return _KTKL_VSTColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a KTKLRowView bound to this view. KTKLRowView's properties cast
    ''' _container to KTKLView, so the view passed here must be one. DirectCast throws
    ''' InvalidCastException if the inner row is not a KTKLRow, so only rows from a KTKLTable can
    ''' pass through.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New KTKLRowView(Me, DirectCast(innerRow, KTKLTable.KTKLRow))
    End Function
    ''' <summary>
    ''' Matches the type that NewRow(innerRow) creates, so the reported type and the actual rows
    ''' agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return (GetType(KTKLRowView))
        End Get
    End Property

#Region "MyTable"
    ''' <summary>
    ''' Table named "KTKL" holding ten columns, with PKEY as primary key, reported as master data by
    ''' TableKind. Its two constructors differ: only the document constructor builds child tables
    ''' and relations.
    ''' </summary>
    Public Class KTKLTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' ReadOnly fields may only be assigned in a constructor, so each constructor sets all ten
        ''' itself. A new column must be created in both constructors and also added in AddColumns.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly KTOART1Column As ModelColumn(Of String)
        Public ReadOnly KTOART2Column As ModelColumn(Of String)
        Public ReadOnly ABSCHLColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Int32 columns default to 0; the String columns above default to Nothing.
        ''' </summary>
        Public ReadOnly VSBColumn As ModelColumn(Of Int32)
        Public ReadOnly MWSTColumn As ModelColumn(Of Int32)
        Public ReadOnly VSTColumn As ModelColumn(Of Int32)
        Public ReadOnly SALDOÜBERColumn As ModelColumn(Of Int32)
        Public ReadOnly USTVORANMColumn As ModelColumn(Of Int32)

        ''' <summary>
        ''' Used by Clone. It builds the same ten columns and calls InitClass, but passes no
        ''' document to the base and creates no child tables or relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("KTKL")

            ' The DirectCast gives the Nothing default a String type; the default value itself is
            ' still Nothing. IsPKey marks this column as the table's primary key.
            PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String)) With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", DirectCast(Nothing, String))
            KTOART1Column = New ModelColumn(Of String)("KTOART1", DirectCast(Nothing, String))
            KTOART2Column = New ModelColumn(Of String)("KTOART2", DirectCast(Nothing, String))
            ABSCHLColumn = New ModelColumn(Of String)("ABSCHL", DirectCast(Nothing, String))
            VSBColumn = New ModelColumn(Of Int32)("VSB", 0)
            MWSTColumn = New ModelColumn(Of Int32)("MWST", 0)
            VSTColumn = New ModelColumn(Of Int32)("VST", 0)
            SALDOÜBERColumn = New ModelColumn(Of Int32)("SALDOÜBER", 0)
            USTVORANMColumn = New ModelColumn(Of Int32)("USTVORANM", 0)

            ' Runs only after every column field is assigned, because AddColumns reads those
            ' fields; calling it earlier would pass Nothing to Columns.Add.
            AddColumns()

            ' InitClass comes last in both constructors, after the columns (and here, nothing
            ' else) are in place.
            InitClass()

        End Sub

        ''' <summary>
        ''' Main constructor. It registers with the document under "KTKL", builds the columns, then
        ''' the child tables, then the relations. The order matters: each relation looks up a child
        ''' table's REFPKEY column by table name, and that column only exists after
        ''' CreateChildTables.
        ''' </summary>
        Public Sub New(ByVal document As KTKLDocument)
            MyBase.New("KTKL", document)
            ' Same ten columns and defaults as the protected constructor; the two lists must be
            ' kept identical.
            PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String)) With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", DirectCast(Nothing, String))
            KTOART1Column = New ModelColumn(Of String)("KTOART1", DirectCast(Nothing, String))
            KTOART2Column = New ModelColumn(Of String)("KTOART2", DirectCast(Nothing, String))
            ABSCHLColumn = New ModelColumn(Of String)("ABSCHL", DirectCast(Nothing, String))
            VSBColumn = New ModelColumn(Of Int32)("VSB", 0)
            MWSTColumn = New ModelColumn(Of Int32)("MWST", 0)
            VSTColumn = New ModelColumn(Of Int32)("VST", 0)
            SALDOÜBERColumn = New ModelColumn(Of Int32)("SALDOÜBER", 0)
            USTVORANMColumn = New ModelColumn(Of Int32)("USTVORANM", 0)

            ' Columns must be added before CreateRelation, which looks up PKEY through
            ' Columns.Column by name.
            AddColumns()

            CreateChildTables()

            ' Relates this table's PKEY to USERDATZUIDBER.REFPKEY. The relation name is the parent
            ' and child table names joined by an underscore. KTKLRow.USERDATZUIDBER_Row copies the
            ' parent's PKEY into REFPKEY, so the rows it creates fit this relation.
            CreateRelation("KTKL_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)

            ' Same link for USERDATAENIDBER. Both relations start from the same PKEY column, so
            ' one KTKL row can have rows in both child tables at once.
            CreateRelation("KTKL_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)

            ' InitClass runs only after both relations exist.
            InitClass()

        End Sub

        ''' <summary>
        ''' Builds the copy through the protected constructor, so the new table starts without child
        ''' tables or relations before InitClone is applied to it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New KTKLTable)
        End Function

        ''' <summary>
        ''' Sets the table's column order: PKEY first, then the four strings, then the five Int32
        ''' columns. Each constructor calls it exactly once, after all fields are assigned.
        ''' </summary>
        Protected Sub AddColumns()

            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(BEZEICHNUNGColumn)
            MyBase.Columns.Add(KTOART1Column)
            MyBase.Columns.Add(KTOART2Column)
            MyBase.Columns.Add(ABSCHLColumn)
            MyBase.Columns.Add(VSBColumn)
            MyBase.Columns.Add(MWSTColumn)
            MyBase.Columns.Add(VSTColumn)
            MyBase.Columns.Add(SALDOÜBERColumn)
            MyBase.Columns.Add(USTVORANMColumn)

        End Sub

        ''' <summary>
        ''' Overridable, so a subclass may change what is built here. The constructor's
        ''' CreateRelation calls, however, still look up USERDATZUIDBER and USERDATAENIDBER by name
        ''' right afterwards. Each child table is constructed with this table as its parent; the
        ''' relation lookups then find the tables by name through this table, not through these
        ''' locals.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            ' Create USERDATZUIDBER child table
            Dim USERDATZUIDBERDummy As New KTKLView.USERDATZUIDBERTable(Me)

            ' Create USERDATAENIDBER child table
            Dim USERDATAENIDBERDummy As New KTKLView.USERDATAENIDBERTable(Me)

        End Sub

        ''' <summary>
        ''' Always returns a new view over this whole table. parentRelation and parentRow are not
        ''' used, so the view is not restricted to the rows of a parent.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New KTKLView(Me)
        End Function

        ''' <summary>
        ''' Sets the new row's primary key to initialPrimaryKeyValue from the base class. The child
        ''' tables instead use each row's RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Every row made here passes through InitRow before the caller sees it. The row is not
        ''' added to the table here; USERDATZUIDBER_Row shows the AddRow call that has to follow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New KTKLRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(KTKLRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks KTKL as master data, while both child tables report TableKind_ChildTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.TableKind_MasterData
            End Get
        End Property


#Region "My Row Type"
        ''' <summary>
        ''' Typed row for KTKLTable. Each property casts _container to KTKLTable to find its column,
        ''' so a KTKLRow used with any other container throws InvalidCastException on the first
        ''' property access.
        ''' </summary>
        Public Class KTKLRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As KTKLTable)
                MyBase.New(table)
            End Sub


            ''' <summary>
            ''' PKEY is the value the two child-row properties below search for in REFPKEY and copy
            ''' into newly created child rows.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return (Me.Get(CType(_container, KTKLTable).PKEYColumn))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, KTKLTable).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG() As String
                Get
                    Return (Me.Get(CType(_container, KTKLTable).BEZEICHNUNGColumn))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, KTKLTable).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property KTOART1() As String
                Get
                    Return (Me.Get(CType(_container, KTKLTable).KTOART1Column))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, KTKLTable).KTOART1Column, value)
                End Set
            End Property

            Public Property KTOART2() As String
                Get
                    Return (Me.Get(CType(_container, KTKLTable).KTOART2Column))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, KTKLTable).KTOART2Column, value)
                End Set
            End Property

            Public Property ABSCHL() As String
                Get
                    Return (Me.Get(CType(_container, KTKLTable).ABSCHLColumn))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, KTKLTable).ABSCHLColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Int32 columns behind this and the next four properties were created with 0 as
            ''' their default.
            ''' </summary>
            Public Property VSB() As Int32
                Get
                    Return (Me.Get(CType(_container, KTKLTable).VSBColumn))
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(_container, KTKLTable).VSBColumn, value)
                End Set
            End Property

            Public Property MWST() As Int32
                Get
                    Return (Me.Get(CType(_container, KTKLTable).MWSTColumn))
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(_container, KTKLTable).MWSTColumn, value)
                End Set
            End Property

            Public Property VST() As Int32
                Get
                    Return (Me.Get(CType(_container, KTKLTable).VSTColumn))
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(_container, KTKLTable).VSTColumn, value)
                End Set
            End Property

            Public Property SALDOÜBER() As Int32
                Get
                    Return (Me.Get(CType(_container, KTKLTable).SALDOÜBERColumn))
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(_container, KTKLTable).SALDOÜBERColumn, value)
                End Set
            End Property

            Public Property USTVORANM() As Int32
                Get
                    Return (Me.Get(CType(_container, KTKLTable).USTVORANMColumn))
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(_container, KTKLTable).USTVORANMColumn, value)
                End Set
            End Property

            ' /// <summary>
            ' /// Gets the record of child table USERDATZUIDBER 
            ' /// </summary>
            ' /// <value>The row of the child table USERDATZUIDBER</value>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    ' Get-or-create: returns the USERDATZUIDBER row whose REFPKEY equals this
                    ' row's PKEY, and adds one if none exists. A plain read can therefore change
                    ' the child table, so even the Author getter may add a row.
                    Dim _row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    ' Fetches the child table by its name; CType throws if the table registered
                    ' under that name is not a USERDATZUIDBERTable.
                    Dim tbl As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    ' Attempt to retrieve existing record
                    Dim _children As ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    ' Uses the REFPKEY index instead of scanning rows. When several child rows
                    ' share this PKEY, only the first one in the returned collection is used and
                    ' the others are never read here.
                    If _children.Count <> 0 Then
                        _row = CType(_children(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        ' tbl.NewRow runs the child table's InitRow, which sets PKEY to the row's
                        ' RowIdentifier; the next line replaces that value.
                        _row = CType(tbl.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                        ' The "N" format gives 32 hexadecimal digits with no hyphens or braces, so
                        ' each created child row gets a fresh key.
                        _row.PKEY = Guid.NewGuid.ToString("N")
                        ' Links the new row to this parent. This is the value the index lookup
                        ' above searches, so the added row can be matched on later calls instead
                        ' of another one being created.
                        _row.REFPKEY = PKEY
                        ' The row is added only after both PKEY and REFPKEY are set, so it enters
                        ' the table already carrying both keys.
                        tbl.AddRow(_row)
                    End If


                    Return _row
                End Get
            End Property

            ' AUTHOR
            Public Property Author() As String
                Get
                    ' Reads VALUEDB, not VALUE, which is what Author_DESC returns. Because it goes
                    ' through USERDATZUIDBER_Row, this read can add an empty child row.
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' USERDATZUIDBER_Row is evaluated once for the whole With block, so both
                    ' writes land on the same child row.
                    With USERDATZUIDBER_Row
                        ' Writes only when Compare.String reports a difference from VALUEDB, so
                        ' assigning the current value leaves the row untouched. Only VALUEDB is
                        ' compared; VALUE is overwritten with the same value whenever a write
                        ' happens.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ' AUTHOR
            Public ReadOnly Property Author_DESC() As String
                Get
                    ' Returns VALUE, which the Author setter keeps equal to VALUEDB; the two
                    ' differ only if VALUE is written on the child row directly.
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property
            ' /// <summary>
            ' /// Gets the record of child table USERDATAENIDBER 
            ' /// </summary>
            ' /// <value>The row of the child table USERDATAENIDBER</value>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    ' Same get-or-create steps as USERDATZUIDBER_Row, run against the
                    ' USERDATAENIDBER child table. It returns the first row whose REFPKEY equals
                    ' PKEY, or a new row with a fresh GUID key added to that table.
                    Dim _row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Dim tbl As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    ' Attempt to retrieve existing record
                    Dim _children As ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                    ' Only the first match is used when several rows share this parent key.
                    If _children.Count <> 0 Then
                        _row = CType(_children(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        _row = CType(tbl.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                        ' A fresh 32-digit GUID string replaces the RowIdentifier value that
                        ' InitRow set.
                        _row.PKEY = Guid.NewGuid.ToString("N")
                        _row.REFPKEY = PKEY
                        ' Added only after both keys are set, as in USERDATZUIDBER_Row.
                        tbl.AddRow(_row)
                    End If


                    Return _row
                End Get
            End Property

            ' LASTMODIFIEDBY
            Public Property LastModifiedBy() As String
                Get
                    ' Mirrors Author but stores in USERDATAENIDBER; reading it can add a child row
                    ' to that table.
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USERDATAENIDBER_Row
                        ' Same rule as Author: write only when VALUEDB differs, and then set VALUE
                        ' to the same value.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ' LASTMODIFIEDBY
            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    ' Returns VALUE, kept equal to VALUEDB by the LastModifiedBy setter.
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property
        End Class
#End Region

    End Class

#Region "My Child Table Type"
    ''' <summary>
    ''' Child table of KTKL, keyed by PKEY and linked by REFPKEY to the parent's PKEY. Of its
    ''' thirteen columns only IDX is Int32; the rest are strings defaulting to Nothing. KTKLRow uses
    ''' only PKEY, REFPKEY, VALUE and VALUEDB.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' ReadOnly like the parent's fields, so both constructors below must assign all thirteen.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Int32)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Used by Clone; no parent table is passed to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String)) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
            IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", DirectCast(Nothing, String))
            IDFICColumn = New ModelColumn(Of String)("IDFIC", DirectCast(Nothing, String))
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", DirectCast(Nothing, String))
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", DirectCast(Nothing, String))
            IDDBColumn = New ModelColumn(Of String)("IDDB", DirectCast(Nothing, String))
            VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))

            AddColumns()

            InitClass()

        End Sub

        ''' <summary>
        ''' Passes the parent to the base under the name "USERDATZUIDBER". This is the name
        ''' KTKLTable uses to find this table's REFPKEY column, and the name KTKLRow uses to fetch
        ''' the table.
        ''' </summary>
        Public Sub New(ByVal parentTable As KTKLTable)
            MyBase.New("USERDATZUIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String)) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
            IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", DirectCast(Nothing, String))
            IDFICColumn = New ModelColumn(Of String)("IDFIC", DirectCast(Nothing, String))
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", DirectCast(Nothing, String))
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", DirectCast(Nothing, String))
            IDDBColumn = New ModelColumn(Of String)("IDDB", DirectCast(Nothing, String))
            VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))

            ' Adds the columns only after every field above is assigned.
            AddColumns()

            InitClass()

        End Sub

        ''' <summary>
        ''' The copy goes through the parameterless constructor, so it starts with no parent table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable)
        End Function

        ''' <summary>
        ''' Column order: the two keys, IDX, the five ID columns, then the five VALUE columns.
        ''' </summary>
        Protected Sub AddColumns()

            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(IDColumn)
            MyBase.Columns.Add(IDFICColumn)
            MyBase.Columns.Add(IDQMODEColumn)
            MyBase.Columns.Add(IDINFOCONDPARAMColumn)
            MyBase.Columns.Add(IDDBColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Sets PKEY from the row's RowIdentifier. KTKLRow's get-or-create code overwrites it with
        ''' a GUID string right after, so rows made there do not keep this value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' The new row is returned unadded; the caller must call AddRow, as KTKLRow does.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as a child table, in contrast to KTKLTable's master-data kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.TableKind_ChildTable
            End Get
        End Property


#Region "My Row Type"
        ''' <summary>
        ''' Typed row whose properties cast _container to USERDATZUIDBERTable; used with another
        ''' container, they throw InvalidCastException.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the parent KTKL row's PKEY; KTKLRow finds these rows through an index on this
            ''' column.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what KTKLRow.Author reads and compares; VALUE is written alongside it.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
    ''' <summary>
    ''' Built column for column like USERDATZUIDBERTable, but registered under the name
    ''' "USERDATAENIDBER"; KTKLRow uses it for LastModifiedBy. The two classes share no base beyond
    ''' ModelTable, so any column change must be made in both.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Int32)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Used by Clone; builds the columns without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String)) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
            IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", DirectCast(Nothing, String))
            IDFICColumn = New ModelColumn(Of String)("IDFIC", DirectCast(Nothing, String))
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", DirectCast(Nothing, String))
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", DirectCast(Nothing, String))
            IDDBColumn = New ModelColumn(Of String)("IDDB", DirectCast(Nothing, String))
            VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))

            AddColumns()

            InitClass()

        End Sub

        ''' <summary>
        ''' The name "USERDATAENIDBER" given here is the one KTKLTable and KTKLRow use to find this
        ''' table.
        ''' </summary>
        Public Sub New(ByVal parentTable As KTKLTable)
            MyBase.New("USERDATAENIDBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", DirectCast(Nothing, String)) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
            IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", DirectCast(Nothing, String))
            IDFICColumn = New ModelColumn(Of String)("IDFIC", DirectCast(Nothing, String))
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", DirectCast(Nothing, String))
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", DirectCast(Nothing, String))
            IDDBColumn = New ModelColumn(Of String)("IDDB", DirectCast(Nothing, String))
            VALUEColumn = New ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))

            AddColumns()

            InitClass()

        End Sub

        ''' <summary>
        ''' Copies start from the parameterless constructor, without a parent.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable)
        End Function

        ''' <summary>
        ''' Same column order as USERDATZUIDBERTable.
        ''' </summary>
        Protected Sub AddColumns()

            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(IDColumn)
            MyBase.Columns.Add(IDFICColumn)
            MyBase.Columns.Add(IDQMODEColumn)
            MyBase.Columns.Add(IDINFOCONDPARAMColumn)
            MyBase.Columns.Add(IDDBColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' PKEY starts as the RowIdentifier, and KTKLRow then replaces it with a GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.TableKind_ChildTable
            End Get
        End Property


#Region "My Row Type"
        ''' <summary>
        ''' Typed row for USERDATAENIDBERTable; its properties cast _container to that table type.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the parent KTKL row's PKEY, as searched by KTKLRow.USERDATAENIDBER_Row.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Int32)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read and compared by KTKLRow.LastModifiedBy, which also writes VALUE alongside it.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
#End Region
#End Region
#Region "MyRowView"
    ''' <summary>
    '''  Part of the view and provides direct access to columns of the current row
    ''' </summary>
    Partial Public Class KTKLRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName exposes the column name without the KTKL_ prefix to anything that reads
        ''' System.ComponentModel attributes. Each property casts _container to KTKLView, takes the
        ''' view column, and casts it to ModelColumn(Of T) for MyBase.Get and MyBase.Set. The row
        ''' view must therefore belong to a KTKLView whose CreateColumns has run.
        ''' </summary>
        <DisplayName("ABSCHL")>
        Public Property KTKL_ABSCHL() As String
            Get
                ' The inner CType throws InvalidCastException if this row view's container is not
                ' a KTKLView; if CreateColumns has not run yet, the column handed to Get is
                ' Nothing.
                Return MyBase.Get(CType(CType(_container, KTKLView).KTKL_ABSCHLColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(CType(_container, KTKLView).KTKL_ABSCHLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BEZEICHNUNG")>
        Public Property KTKL_BEZEICHNUNG() As String
            Get
                Return MyBase.Get(CType(CType(_container, KTKLView).KTKL_BEZEICHNUNGColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(CType(_container, KTKLView).KTKL_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KTOART1")>
        Public Property KTKL_KTOART1() As String
            Get
                Return MyBase.Get(CType(CType(_container, KTKLView).KTKL_KTOART1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(CType(_container, KTKLView).KTKL_KTOART1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KTOART2")>
        Public Property KTKL_KTOART2() As String
            Get
                Return MyBase.Get(CType(CType(_container, KTKLView).KTKL_KTOART2Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(CType(_container, KTKLView).KTKL_KTOART2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Int32 columns are cast to ModelColumn(Of Int32); the cast type must match the type
        ''' arguments the view column was created with.
        ''' </summary>
        <DisplayName("MWST")>
        Public Property KTKL_MWST() As Int32
            Get
                Return MyBase.Get(CType(CType(_container, KTKLView).KTKL_MWSTColumn, ModelColumn(Of Int32)))
            End Get
            Set(ByVal value As Int32)
                MyBase.Set(CType(CType(_container, KTKLView).KTKL_MWSTColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes through the view wrapper around the table's PKEY column, the key that
        ''' KTKLRow's child-row lookups search for.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property KTKL_PKEY() As String
            Get
                Return MyBase.Get(CType(CType(_container, KTKLView).KTKL_PKEYColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(CType(CType(_container, KTKLView).KTKL_PKEYColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The display name keeps the Ü, matching the column names in KTKLView and KTKLTable.
        ''' </summary>
        <DisplayName("SALDOÜBER")>
        Public Property KTKL_SALDOÜBER() As Int32
            Get
                Return MyBase.Get(CType(CType(_container, KTKLView).KTKL_SALDOÜBERColumn, ModelColumn(Of Int32)))
            End Get
            Set(ByVal value As Int32)
                MyBase.Set(CType(CType(_container, KTKLView).KTKL_SALDOÜBERColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("USTVORANM")>
        Public Property KTKL_USTVORANM() As Int32
            Get
                Return MyBase.Get(CType(CType(_container, KTKLView).KTKL_USTVORANMColumn, ModelColumn(Of Int32)))
            End Get
            Set(ByVal value As Int32)
                MyBase.Set(CType(CType(_container, KTKLView).KTKL_USTVORANMColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("VSB")>
        Public Property KTKL_VSB() As Int32
            Get
                Return MyBase.Get(CType(CType(_container, KTKLView).KTKL_VSBColumn, ModelColumn(Of Int32)))
            End Get
            Set(ByVal value As Int32)
                MyBase.Set(CType(CType(_container, KTKLView).KTKL_VSBColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("VST")>
        Public Property KTKL_VST() As Int32
            Get
                Return MyBase.Get(CType(CType(_container, KTKLView).KTKL_VSTColumn, ModelColumn(Of Int32)))
            End Get
            Set(ByVal value As Int32)
                ' Same pattern as the other properties: cast the container, cast the column, and
                ' let MyBase.Set write the value.
                MyBase.Set(CType(CType(_container, KTKLView).KTKL_VSTColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

    End Class
#End Region

End Class

End Namespace
