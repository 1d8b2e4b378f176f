' Provides a model view over the BIBLIMPOST06Table rows and brings the string columns of its
' WRAPWOFLIDTable child into the view as columns of their own. The BIBLIMPOST06Table built under a
' BIBLIMPOTable parent adds its columns and creates two child tables, BIBLIMPOST06ST01 and
' WRAPWOFLID. It then links them with relations from its PKEY to each child's REFPKEY. CreateView
' picks a view constructor from the runtime type of the parent row, and CreateColumns binds each
' view column to the matching WRAPWOFLIDTable column. Row properties reach child rows through an
' index on REFPKEY keyed by the row's PKEY, and some of them create the child rows on demand, so
' reading a property can add rows.
Option Compare Binary
Option Explicit On
Option Infer Off
Option Strict On
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PI.BIBLIMP
Partial Public Class BIBLIMPOST06View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"
    ''' <summary>
    ''' Builds a view over the table as a whole. All five constructors pass the same fixed view name
    ''' to the base, so renaming it means changing each one.
    ''' </summary>
    Public Sub New(ByVal mt As BIBLIMPOST06Table)
        MyBase.New("BIBLIMPO_BIBLIMPOST06", CType(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub
    ''' <summary>
    ''' The four parent-row overloads differ only in the static type of the parent row. Each casts
    ''' it to ModelRowBase for the same base constructor, so CreateView can choose an overload from
    ''' the row's runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST06", CType(parentRow, ModelRowBase), relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST06", CType(parentRow, ModelRowBase), relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLIMPOST06RowView, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST06", CType(parentRow, ModelRowBase), relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLIMPOST06Table.BIBLIMPOST06Row, ByVal relation As ModelRelation)
        MyBase.New("BIBLIMPO_BIBLIMPOST06", CType(parentRow, ModelRowBase), relation)
    End Sub
#End Region

#Region "Columns"
    ''' <summary>
    ''' These fields stay Nothing until CreateColumns runs; the matching public properties below
    ''' return them unchanged.
    ''' </summary>
    Protected _WRAPWOFLID_VALUEColumn As ModelColumn(Of String, String)
    Protected _WRAPWOFLID_VALUE1Column As ModelColumn(Of String, String)
    Protected _WRAPWOFLID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _WRAPWOFLID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _WRAPWOFLID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _WRAPWOFLID_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Looks up the child table stored under "WRAPWOFLID" in _tables. If that entry is missing, the
    ''' call on ct fails with a null reference; if it has another type, the CType fails. Each view
    ''' column is named "WRAPWOFLID_" plus the source column name and is bound to that source
    ''' column. The Add order here sets the view's column order, which differs from the order in
    ''' WRAPWOFLIDTable.AddColumns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim ct As WRAPWOFLIDTable
        ct = CType(_tables.Value("WRAPWOFLID"), WRAPWOFLIDTable)
        _WRAPWOFLID_VALUEColumn = New ModelColumn(Of String, String)("WRAPWOFLID_VALUE", ct.VALUEColumn)
        Columns.Add(_WRAPWOFLID_VALUEColumn)
        _WRAPWOFLID_VALUE1Column = New ModelColumn(Of String, String)("WRAPWOFLID_VALUE1", ct.VALUE1Column)
        Columns.Add(_WRAPWOFLID_VALUE1Column)
        _WRAPWOFLID_VALUEDBColumn = New ModelColumn(Of String, String)("WRAPWOFLID_VALUEDB", ct.VALUEDBColumn)
        Columns.Add(_WRAPWOFLID_VALUEDBColumn)
        _WRAPWOFLID_VALUEFICColumn = New ModelColumn(Of String, String)("WRAPWOFLID_VALUEFIC", ct.VALUEFICColumn)
        Columns.Add(_WRAPWOFLID_VALUEFICColumn)
        _WRAPWOFLID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WRAPWOFLID_VALUEINFOCONDPARAM", ct.VALUEINFOCONDPARAMColumn)
        Columns.Add(_WRAPWOFLID_VALUEINFOCONDPARAMColumn)
        _WRAPWOFLID_VALUEQMODEColumn = New ModelColumn(Of String, String)("WRAPWOFLID_VALUEQMODE", ct.VALUEQMODEColumn)
        Columns.Add(_WRAPWOFLID_VALUEQMODEColumn)
    End Sub

    Public ReadOnly Property WRAPWOFLID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _WRAPWOFLID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property WRAPWOFLID_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _WRAPWOFLID_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property WRAPWOFLID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _WRAPWOFLID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property WRAPWOFLID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _WRAPWOFLID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property WRAPWOFLID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _WRAPWOFLID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property WRAPWOFLID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _WRAPWOFLID_VALUEQMODEColumn
        End Get
    End Property
#End Region

#Region "Rows"
    ''' <summary>
    ''' Wraps the base table's row in a typed row view; the DirectCast throws if innerRow is not a
    ''' BIBLIMPOST06Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BIBLIMPOST06RowView(Me, DirectCast(innerRow, BIBLIMPOST06Table.BIBLIMPOST06Row))
    End Function

    ''' <summary>
    ''' Matches NewRow, which always builds a BIBLIMPOST06RowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BIBLIMPOST06RowView)
        End Get
    End Property
    ''' <summary>
    ''' Holds the rows this view shows and owns both child tables, joined to them through PKEY and
    ''' REFPKEY.
    ''' </summary>
    Public Class BIBLIMPOST06Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"
        ''' <summary>
        ''' Used only by Clone: it adds the columns but creates no child tables or relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BIBLIMPOST06")

            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Order matters here. Columns come first because the relations read PKEY from Columns, and
        ''' the child tables are built before the relations because each relation names a child
        ''' table's REFPKEY column. InitClass runs last, after all of that is in place.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
            MyBase.New("BIBLIMPOST06", CType(parentTable, ObroFen.Data.Specialized.ModelTable))

            AddColumns()
            CreateChildTables()

            ' Both relations join this table's PKEY to a child's REFPKEY, which is the same
            ' pairing the row properties use for their index lookups. The trailing True is passed
            ' straight to the base.
            CreateRelation("BIBLIMPOST06_BIBLIMPOST06ST01", Columns.Column("PKEY"), Column("BIBLIMPOST06ST01", "REFPKEY"), True)
            CreateRelation("BIBLIMPOST06_WRAPWOFLID", Columns.Column("PKEY"), Column("WRAPWOFLID", "REFPKEY"), True)

            InitClass()
        End Sub
        ''' <summary>
        ''' Hands a fresh instance from the parameterless constructor to InitClone, which fills in
        ''' the copy.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BIBLIMPOST06Table)
        End Function
#End Region

#Region " Columns "
        ''' <summary>
        ''' IsPKey marks this as the key column; InitRow seeds it from the row's RowIdentifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER")
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN")
        Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
        ''' <summary>
        ''' Registers the columns declared above in this fixed order.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
        End Sub
#End Region

#Region "Child Tables"
        ''' <summary>
        ''' Both child tables are built with Me as their parent, and neither local is used
        ''' afterwards. An override must still create tables named BIBLIMPOST06ST01 and WRAPWOFLID,
        ''' because the constructor's relations and the row properties look them up by those names.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim ct As BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table
            ct = New BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table(Me)
            Dim ctWRAPWOFLID As WRAPWOFLIDTable
            ctWRAPWOFLID = New WRAPWOFLIDTable(Me)
        End Sub
#End Region

#Region "Table Rows"
        ''' <summary>
        ''' With no parent row, it returns a view over the whole table and ignores parentRelation.
        ''' Otherwise the runtime type of the row picks the constructor overload, and any other row
        ''' type falls back to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New BIBLIMPOST06View(Me)
            ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then
                Return New BIBLIMPOST06View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
                Return New BIBLIMPOST06View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST06RowView Then
                Return New BIBLIMPOST06View(DirectCast(parentRow, BIBLIMPOST06RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST06Table.BIBLIMPOST06Row Then
                Return New BIBLIMPOST06View(DirectCast(parentRow, BIBLIMPOST06Table.BIBLIMPOST06Row), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        ''' <summary>
        ''' Gives every new row a primary key before any caller sets it. The child-creating row
        ''' properties then overwrite PKEY with a fresh GUID in "N" form, which is 32 hex digits
        ''' with no hyphens.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Only creates and seeds the row; it is not in the table until AddRow is called, as the
        ''' row properties do.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BIBLIMPOST06Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BIBLIMPOST06Table.BIBLIMPOST06Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports this as a standard table, while WRAPWOFLIDTable reports wrapper.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.standard
            End Get
        End Property
        ''' <summary>
        ''' Every accessor casts _container to BIBLIMPOST06Table, so a row of this class must belong
        ''' to that table.
        ''' </summary>
        Public Class BIBLIMPOST06Row
            Inherits ObroFen.Data.ModelRow

            Sub New(ByVal table As BIBLIMPOST06Table)
                MyBase.New(CType(table, ObroFen.Data.ModelTable))
            End Sub

            ''' <summary>
            ''' The child lookups below are keyed by this value, so changing PKEY on an existing row
            ''' detaches it from the children whose REFPKEY still holds the old value.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BIBLIMPOST06Table).PKEYColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, BIBLIMPOST06Table).PKEYColumn, Value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BIBLIMPOST06Table).USERDATZUIDBERColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, BIBLIMPOST06Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BIBLIMPOST06Table).USERDATAENIDBERColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, BIBLIMPOST06Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BIBLIMPOST06Table).REFPKEYColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, BIBLIMPOST06Table).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, BIBLIMPOST06Table).REFPKEYMAINColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, BIBLIMPOST06Table).REFPKEYMAINColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' An integer column. When child rows are added through the indexed property, their IDX
            ''' is set to their zero-based position among the siblings.
            ''' </summary>
            Public Property IDX As Int32
                Get
                    Return MyBase.Get(Of Int32)(CType(_container, BIBLIMPOST06Table).IDXColumn)
                End Get
                Set
                    MyBase.Set(Of Int32)(CType(_container, BIBLIMPOST06Table).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Reads the children whose REFPKEY equals this row's PKEY. With two children, rowIndex
            ''' 1 returns the second one. If rowIndex is 4 and ensureRow is True, the loop adds rows
            ''' with IDX 2, 3 and 4 and returns the last of them. Without ensureRow, an index past
            ''' the end returns Nothing.
            ''' </summary>
            Default Public ReadOnly Property BIBLIMPOST06ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row
                Get
                    Dim ctBIBLIMPOST06ST01Row As BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row
                    Dim ctBIBLIMPOST06ST01Table As BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table
                    ctBIBLIMPOST06ST01Table = CType(GetSafeChildTableProperties("BIBLIMPOST06ST01"), BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table)
                    With ctBIBLIMPOST06ST01Table.IndexContainer.GetIndex({ctBIBLIMPOST06ST01Table.REFPKEYColumn}).Rows(Me.PKEY)
                        If .Count > rowIndex Then
                            Return DirectCast(.Item(rowIndex), BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row)
                        ElseIf ensureRow Then
                            ' The loop test reads .Count again after each AddRow, so the row set
                            ' fetched for the With block has to reflect the rows added inside it.
                            Do
                                ctBIBLIMPOST06ST01Row = CType(ctBIBLIMPOST06ST01Table.NewRow, BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row)
                                ctBIBLIMPOST06ST01Row.PKEY = Guid.NewGuid().ToString("N")
                                ctBIBLIMPOST06ST01Row.REFPKEY = Me.PKEY
                                ctBIBLIMPOST06ST01Row.IDX = .Count
                                ctBIBLIMPOST06ST01Table.AddRow(ctBIBLIMPOST06ST01Row)
                            Loop While .Count <= rowIndex
                            Return ctBIBLIMPOST06ST01Row
                        End If
                    End With
                    Return Nothing
                End Get
            End Property

            ''' <summary>
            ''' Uses the same REFPKEY lookup as the indexed property but never creates rows; with no
            ''' children the sequence is empty.
            ''' </summary>
            Public ReadOnly Property BIBLIMPOST06ST01_Rows As IEnumerable(Of BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row)
                Get
                    Dim ctBIBLIMPOST06ST01Table As BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table
                    ctBIBLIMPOST06ST01Table = CType(GetSafeChildTableProperties("BIBLIMPOST06ST01"), BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table)
                    Return ctBIBLIMPOST06ST01Table.IndexContainer.GetIndex({ctBIBLIMPOST06ST01Table.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row)
                End Get
            End Property


            ''' <summary>
            ''' Returns the first child row for this PKEY and ignores any others. When there is
            ''' none, it adds a new row with a GUID key, this PKEY as REFPKEY and IDX left unset.
            ''' Even a plain read can therefore add a row to the child table.
            ''' </summary>
            Public ReadOnly Property WRAPWOFLID_Row() As WRAPWOFLIDTable.WRAPWOFLIDRow
                Get
                    Dim ctWRAPWOFLIDRow As WRAPWOFLIDTable.WRAPWOFLIDRow
                    Dim ctWRAPWOFLIDTable As WRAPWOFLIDTable
                    ctWRAPWOFLIDTable = CType(GetSafeChildTableProperties("WRAPWOFLID"), WRAPWOFLIDTable)
                    With ctWRAPWOFLIDTable.IndexContainer.GetIndex({ctWRAPWOFLIDTable.REFPKEYColumn}).Rows(Me.PKEY)
                        If .Count <> 0 Then
                            Return CType(.Item(0), WRAPWOFLIDTable.WRAPWOFLIDRow)
                        Else
                            ctWRAPWOFLIDRow = CType(ctWRAPWOFLIDTable.NewRow, WRAPWOFLIDTable.WRAPWOFLIDRow)
                            ctWRAPWOFLIDRow.PKEY = Guid.NewGuid().ToString("N")
                            ctWRAPWOFLIDRow.REFPKEY = Me.PKEY
                            ctWRAPWOFLIDTable.AddRow(ctWRAPWOFLIDRow)
                            Return ctWRAPWOFLIDRow
                        End If
                    End With
                End Get
            End Property


            ''' <summary>
            ''' The getter returns VALUEDB from the child row and may create that row. The setter
            ''' writes only when Compare.String reports the value differs. It then puts the same
            ''' value into both VALUEDB and VALUE and clears VALUE1, so the description and VALUE1
            ''' are reset whenever the stored value changes.
            ''' </summary>
            Public Property WRAPWOFLID As String
                Get
                    WRAPWOFLID = WRAPWOFLID_Row.VALUEDB
                End Get
                Set
                    Dim ctWRAPWOFLIDRow As WRAPWOFLIDTable.WRAPWOFLIDRow
                    ctWRAPWOFLIDRow = WRAPWOFLID_Row
                    If Not Compare.String.Invoke(ctWRAPWOFLIDRow.VALUEDB, Value) Then
                        ctWRAPWOFLIDRow.VALUEDB = Value
                        ctWRAPWOFLIDRow.VALUE = Value
                        ctWRAPWOFLIDRow.VALUE1 = Nothing
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE from the same child row. After a change through WRAPWOFLID it equals
            ''' that new value until something else writes VALUE.
            ''' </summary>
            Public ReadOnly Property WRAPWOFLID_DESC As String
                Get
                    WRAPWOFLID_DESC = WRAPWOFLID_Row.VALUE
                End Get
            End Property

        End Class
#End Region

    End Class

    ''' <summary>
    ''' A child table with no child tables or relations of its own. Its rows are tied to a
    ''' BIBLIMPOST06Row only through REFPKEY.
    ''' </summary>
    Public Class WRAPWOFLIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"
        Protected Sub New()
            MyBase.New("WRAPWOFLID")

            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Unlike BIBLIMPOST06Table's parent constructor, this one creates no children and no
        ''' relations.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOST06Table)
            MyBase.New("WRAPWOFLID", CType(parentTable, ObroFen.Data.Specialized.ModelTable))

            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Builds the copy from the parameterless constructor, which has the same columns as this
        ''' one.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New WRAPWOFLIDTable)
        End Function
#End Region

#Region " Columns "
        ''' <summary>
        ''' Declares the columns that the view's CreateColumns binds to and that the row properties
        ''' of BIBLIMPOST06Row read and write.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
        Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")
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
        End Sub
#End Region

#Region "Table Rows"
        ''' <summary>
        ''' Seeds the key from RowIdentifier the same way BIBLIMPOST06Table.InitRow does;
        ''' WRAPWOFLID_Row then replaces it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New WRAPWOFLIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(WRAPWOFLIDTable.WRAPWOFLIDRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table's kind as wrapper.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.wrapper
            End Get
        End Property
        ''' <summary>
        ''' Every accessor casts _container to WRAPWOFLIDTable, so a row of this class must belong
        ''' to that table.
        ''' </summary>
        Public Class WRAPWOFLIDRow
            Inherits ObroFen.Data.ModelRow

            Sub New(ByVal table As WRAPWOFLIDTable)
                MyBase.New(CType(table, ObroFen.Data.ModelTable))
            End Sub

            Public Property PKEY As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, WRAPWOFLIDTable).PKEYColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, WRAPWOFLIDTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, WRAPWOFLIDTable).REFPKEYColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, WRAPWOFLIDTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX As Int32
                Get
                    Return MyBase.Get(Of Int32)(CType(_container, WRAPWOFLIDTable).IDXColumn)
                End Get
                Set
                    MyBase.Set(Of Int32)(CType(_container, WRAPWOFLIDTable).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' WRAPWOFLID_DESC on the parent row reads this value, and the WRAPWOFLID setter copies
            ''' the new VALUEDB into it.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, WRAPWOFLIDTable).VALUEColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, WRAPWOFLIDTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, WRAPWOFLIDTable).VALUEFICColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, WRAPWOFLIDTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, WRAPWOFLIDTable).VALUEQMODEColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, WRAPWOFLIDTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, WRAPWOFLIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, WRAPWOFLIDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The value that BIBLIMPOST06Row.WRAPWOFLID reads and writes; setting it through that
            ''' property also overwrites VALUE and clears VALUE1.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, WRAPWOFLIDTable).VALUEDBColumn)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, WRAPWOFLIDTable).VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Cleared to Nothing whenever BIBLIMPOST06Row.WRAPWOFLID changes VALUEDB.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, WRAPWOFLIDTable).VALUE1Column)
                End Get
                Set
                    MyBase.Set(Of String)(CType(_container, WRAPWOFLIDTable).VALUE1Column, Value)
                End Set
            End Property

        End Class
#End Region

    End Class

    Partial Public Class BIBLIMPOST06RowView
        Inherits ModelRowView

        ''' <summary>
        ''' The display name differs from the property name: VALUE is shown as "WRAPWOFLID_DESC",
        ''' matching the row property that reads VALUE. Each property here casts _container to
        ''' BIBLIMPOST06View and goes through the view column created in CreateColumns.
        ''' </summary>
        <System.ComponentModel.DisplayName("WRAPWOFLID_DESC")>
        Public Property WRAPWOFLID_VALUE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUEColumn)
            End Get
            Set
                MyBase.Set(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WRAPWOFLID_VALUE1")>
        Public Property WRAPWOFLID_VALUE1 As String
            Get
                Return MyBase.Get(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUE1Column)
            End Get
            Set
                MyBase.Set(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUE1Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is shown as "WRAPWOFLID", matching the BIBLIMPOST06Row property that reads and
        ''' writes VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("WRAPWOFLID")>
        Public Property WRAPWOFLID_VALUEDB As String
            Get
                Return MyBase.Get(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUEDBColumn)
            End Get
            Set
                MyBase.Set(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUEDBColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WRAPWOFLID_VALUEFIC")>
        Public Property WRAPWOFLID_VALUEFIC As String
            Get
                Return MyBase.Get(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUEFICColumn)
            End Get
            Set
                MyBase.Set(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUEFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("WRAPWOFLID_VALUEINFOCONDPARAM")>
        Public Property WRAPWOFLID_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                MyBase.Set(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Bound to the view column that CreateColumns builds on WRAPWOFLIDTable.VALUEQMODEColumn.
        ''' </summary>
        <System.ComponentModel.DisplayName("WRAPWOFLID_VALUEQMODE")>
        Public Property WRAPWOFLID_VALUEQMODE As String
            Get
                Return MyBase.Get(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUEQMODEColumn)
            End Get
            Set
                MyBase.Set(Of String)(CType(_container, BIBLIMPOST06View).WRAPWOFLID_VALUEQMODEColumn, Value)
            End Set
        End Property

    End Class
#End Region

End Class

End Namespace
