' Provides a model view over BV_VARFLDIDBERTable rows, along with the two tables behind it:
' BV_VARFLDIDBERTable holds IDX, PKEY and REFPKEY, and its child VARFLDIDBERTable holds the ID and
' VALUE column families. A table row is linked to its child rows by matching the child's REFPKEY
' against the row's own PKEY, through a relation set up when the table is built from a P5AKTETable
' parent. VARFLDIDBER_Row returns the first linked child row, or creates and adds one when none
' exists, and VARFLD and VARFLD_DESC read and write through that row. On the view side,
' CreateColumns builds ten string columns that point at the child table's columns, and
' BV_VARFLDIDBERRowView exposes them as properties. BV_VARFLDIDBERTable.CreateView picks one of
' the view's five constructors from the runtime type of the parent row.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.ModelColumnProperties
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PW.AKTEFHG
Partial Public Class BV_VARFLDIDBERView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' These ten columns stay Nothing until CreateColumns assigns them. The matching public
    ''' properties return the same instances that CreateColumns adds to Columns.
    ''' </summary>
    Protected _VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary> A view component to provide a layer on top of a rigid BV_VARFLDIDBERTable object. </summary>
    ''' <param name="mt"> The underlying BV_VARFLDIDBERTable object to be maintained and monitored by this view. </param>
    ''' <remarks> As a root view, this view is unparented to other view components or bound to a parent row. </remarks>
    Public Sub New(ByVal mt As BV_VARFLDIDBERTable)
        ' All five constructors pass the same view name. The root form hands over the table
        ' itself, with no parent row or relation.
        MyBase.New("P5AKTE_BV_VARFLDIDBER", mt)
    End Sub
    ''' <summary> View which maintains a set of rows relating to a single P5AKTERow. </summary>
    ''' <param name="parentRow"> P5AKTERowView instance to which this view should maintain a reference. </param>
    ''' <param name="relation"> Relation object to use when retrieving related rows. </param>
    ''' <remarks> This view component will return rows related to the provided parent row through the provided relation object. </remarks>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        ' The parent-row constructors differ only in the declared type of parentRow. CreateView in
        ' BV_VARFLDIDBERTable chooses among them by testing the row's runtime type.
        MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)
    End Sub
    ''' <summary> View which maintains a set of rows relating to a single P5AKTERow. </summary>
    ''' <param name="parentRow"> P5AKTERow instance to which this view should maintain a reference. </param>
    ''' <param name="relation"> Relation object to use when retrieving related rows. </param>
    ''' <remarks> This view component will return rows related to the provided parent row through the provided relation object. </remarks>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)
    End Sub
    ''' <summary> View which maintains a set of rows relating to a single BV_VARFLDIDBERRow. </summary>
    ''' <param name="parentRow"> BV_VARFLDIDBERRowView instance to which this view should maintain a reference. </param>
    ''' <param name="relation"> Relation object to use when retrieving related rows. </param>
    ''' <remarks> This view component will return rows related to the provided parent row through the provided relation object. </remarks>
    Public Sub New(ByVal parentRow As BV_VARFLDIDBERView.BV_VARFLDIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)
    End Sub
    ''' <summary> View which maintains a set of rows relating to a single BV_VARFLDIDBERRow. </summary>
    ''' <param name="parentRow"> BV_VARFLDIDBERRow instance to which this view should maintain a reference. </param>
    ''' <param name="relation"> Relation object to use when retrieving related rows. </param>
    ''' <remarks> This view component will return rows related to the provided parent row through the provided relation object. </remarks>
    Public Sub New(ByVal parentRow As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("P5AKTE_BV_VARFLDIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Each view column is named with the "VARFLDIDBER_" prefix and is backed by the child table's
    ''' column of the same suffix. This lets a view row present fields that are stored in the linked
    ''' VARFLDIDBER table rather than in BV_VARFLDIDBER itself. The columns are added in the same
    ''' order as the child table's ID and VALUE columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The child table is looked up by the name "VARFLDIDBER". CType throws
        ' InvalidCastException if that entry is not a VARFLDIDBERTable.
        Dim varTable As VARFLDIDBERTable = CType(_tables.Value("VARFLDIDBER"), VARFLDIDBERTable)
        ' Each field is assigned before it is added, so the property getters and Columns hold the
        ' same column object.
        _VARFLDIDBER_IDColumn = New ModelColumn(Of String, String)("VARFLDIDBER_ID", varTable.IDColumn)
        Columns.Add(_VARFLDIDBER_IDColumn)
        _VARFLDIDBER_IDFICColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDFIC", varTable.IDFICColumn)
        Columns.Add(_VARFLDIDBER_IDFICColumn)
        _VARFLDIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDQMODE", varTable.IDQMODEColumn)
        Columns.Add(_VARFLDIDBER_IDQMODEColumn)
        _VARFLDIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDINFOCONDPARAM", varTable.IDINFOCONDPARAMColumn)
        Columns.Add(_VARFLDIDBER_IDINFOCONDPARAMColumn)
        _VARFLDIDBER_IDDBColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDDB", varTable.IDDBColumn)
        Columns.Add(_VARFLDIDBER_IDDBColumn)
        _VARFLDIDBER_VALUEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUE", varTable.VALUEColumn)
        Columns.Add(_VARFLDIDBER_VALUEColumn)
        _VARFLDIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEFIC", varTable.VALUEFICColumn)
        Columns.Add(_VARFLDIDBER_VALUEFICColumn)
        _VARFLDIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEQMODE", varTable.VALUEQMODEColumn)
        Columns.Add(_VARFLDIDBER_VALUEQMODEColumn)
        _VARFLDIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEINFOCONDPARAM", varTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_VARFLDIDBER_VALUEINFOCONDPARAMColumn)
        _VARFLDIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEDB", varTable.VALUEDBColumn)
        Columns.Add(_VARFLDIDBER_VALUEDBColumn)
    End Sub
    ''' <summary>
    ''' Like the nine getters after it, this returns the field as is, which is Nothing if
    ''' CreateColumns has not run yet.
    ''' </summary>
    Public ReadOnly Property VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDFICColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDQMODEColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDDBColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' Wraps an inner table row in a row view bound to this view. CType throws InvalidCastException
    ''' if innerRow is not a BV_VARFLDIDBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_VARFLDIDBERRowView(Me, CType(innerRow, BV_VARFLDIDBERTable.BV_VARFLDIDBERRow))
    End Function
    ''' <summary>
    ''' Reports the same row view type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BV_VARFLDIDBERRowView)
        End Get
    End Property
End Class
Partial Public Class BV_VARFLDIDBERView
#Region "Owned Tables"
    ''' <summary>
    ''' Owned table with three columns. Its public constructor attaches a VARFLDIDBERTable child and
    ''' relates the two by PKEY and REFPKEY.
    ''' </summary>
    Public Class BV_VARFLDIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        ''' <summary>
        ''' Primary key column with a Nothing default value. InitRow fills it with the row
        ''' identifier when a row is created.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

        ''' <summary>
        ''' Used by Clone. It adds the columns but creates no child table and no relation, so a
        ''' clone has neither.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_VARFLDIDBER")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' The order of these steps matters. AddColumns must come first so that
        ''' Columns.Column("PKEY") can resolve. CreateChildTables must come before CreateRelation,
        ''' because Column("VARFLDIDBER", "REFPKEY") looks up a column of the child table. InitClass
        ''' runs last, after the full structure exists.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New("BV_VARFLDIDBER", parentTable)
            AddColumns()
            CreateChildTables()
            ' Relates this table's PKEY to the child's REFPKEY. VARFLDIDBER_Row relies on this
            ' same pairing when it searches the REFPKEY index.
            CreateRelation("BV_VARFLDIDBER_VARFLDIDBER", Columns.Column("PKEY"), Column("VARFLDIDBER", "REFPKEY"), True)
            InitClass()
        End Sub
        ''' <summary>
        ''' Copies only Expressions and ExtendedProperties into a table built with the protected
        ''' constructor. Rows, the parent table and the child table are not carried over.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim newTable As New BV_VARFLDIDBERTable
            Expressions.CopyTo(newTable.Expressions)
            ExtendedProperties.CopyTo(newTable.ExtendedProperties)
            Return newTable
        End Function
        Protected Sub AddColumns()
            Columns.Add(IDXColumn)
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
        End Sub
        ''' <summary>
        ''' The new child is not stored in a field. Later code reaches it only by the name
        ''' "VARFLDIDBER" (CreateRelation, GetSafeChildTableProperties and the view's _tables
        ''' lookup). An override that skips this call leaves those lookups without a child table.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim childVARFLDIDBER As New VARFLDIDBERTable(Me)
        End Sub
        ''' <summary>
        ''' Chooses the view constructor by the runtime type of parentRow, testing the types in the
        ''' order written. Any other row type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, a root view is returned and parentRelation is ignored.
            If parentRow Is Nothing Then
                Return New BV_VARFLDIDBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                Return New BV_VARFLDIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                Return New BV_VARFLDIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_VARFLDIDBERView.BV_VARFLDIDBERRowView Then
                Return New BV_VARFLDIDBERView(CType(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow Then
                Return New BV_VARFLDIDBERView(CType(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
        ''' <summary>
        ''' Sets the primary key to the row's RowIdentifier, so every row from NewRow starts with a
        ''' key before any caller sets one.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Builds a typed row and passes it through InitRow. The row is only created here; adding
        ''' it to the table is left to the caller.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_VARFLDIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_VARFLDIDBERRow)
            End Get
        End Property
        ''' <summary>
        ''' The owned table reports VTC_CHILD, while VARFLDIDBERTable reports VTC_EMPTY.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.VTC_CHILD
            End Get
        End Property

        ''' <summary>
        ''' Each typed accessor casts _container to BV_VARFLDIDBERTable to reach its column. The
        ''' cast fails if the row's container is any other type.
        ''' </summary>
        Public Class BV_VARFLDIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_VARFLDIDBERTable)
                MyBase.New(table)
            End Sub
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, BV_VARFLDIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, BV_VARFLDIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, BV_VARFLDIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VARFLDIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, BV_VARFLDIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BV_VARFLDIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reading this property can change data. If no child row has REFPKEY equal to this
            ''' row's PKEY, a new child is created, keyed and added before it is returned. When
            ''' several children match, only the first one in the index result is returned.
            ''' </summary>
            Public ReadOnly Property VARFLDIDBER_Row As VARFLDIDBERTable.VARFLDIDBERRow
                Get
                    Dim childTable As VARFLDIDBERTable = GetSafeChildTableProperties("VARFLDIDBER")
                    ' Uses the child table's REFPKEY index to collect every child row whose
                    ' REFPKEY equals this row's PKEY.
                    Dim linkedRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If linkedRows.Count = 0 Then
                        Dim newChild As VARFLDIDBERTable.VARFLDIDBERRow = CType(childTable.NewRow(), VARFLDIDBERTable.VARFLDIDBERRow)
                        ' This replaces the RowIdentifier key that InitRow gave the child with a
                        ' fresh GUID. The "N" format gives 32 hex digits with no hyphens.
                        newChild.PKEY = Guid.NewGuid().ToString("N")
                        ' Setting REFPKEY to the parent PKEY is what makes the next lookup find
                        ' this child rather than create another one.
                        newChild.REFPKEY = PKEY
                        childTable.AddRow(newChild)
                        Return newChild
                    Else
                        Return CType(linkedRows(0), VARFLDIDBERTable.VARFLDIDBERRow)
                    End If
                End Get
            End Property
            ''' <summary>
            ''' The getter returns the child's VALUEDB, creating the child if it is missing. The
            ''' setter writes both VALUEDB and VALUE, but only when Compare.String reports that the
            ''' stored VALUEDB and the new value differ. For example, with VALUEDB "A" and VALUE
            ''' "Alpha", setting "B" makes both "B"; setting "A" instead changes nothing and VALUE
            ''' keeps "Alpha".
            ''' </summary>
            Public Property VARFLD As String
                Get
                    Return VARFLDIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' With evaluates VARFLDIDBER_Row once, so the whole block performs a single
                    ' lookup and at most one child creation.
                    With VARFLDIDBER_Row
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reads the child's VALUE column, which the VARFLD setter keeps equal to the new
            ''' VALUEDB whenever it writes. This getter can also create the child row.
            ''' </summary>
            Public ReadOnly Property VARFLD_DESC As String
                Get
                    Return VARFLDIDBER_Row.VALUE
                End Get
            End Property
        End Class
    End Class
#End Region
#Region "Referred Tables"
    ''' <summary>
    ''' Child table of BV_VARFLDIDBERTable. Its REFPKEY holds the owning row's PKEY, and its ID and
    ''' VALUE columns are the ones the view's columns point at.
    ''' </summary>
    Public Class VARFLDIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Like the owned table's key, this defaults to Nothing and is filled by InitRow.
        ''' VARFLDIDBER_Row then overwrites it with a GUID.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Used by Clone. A table built this way has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VARFLDIDBER")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Attaches this table under the given BV_VARFLDIDBERTable. Unlike the parent's
        ''' constructor, it creates no child tables and no relations.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_VARFLDIDBERTable)
            MyBase.New("VARFLDIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Like the owned table's Clone, this copies only Expressions and ExtendedProperties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim newTable As New VARFLDIDBERTable
            Expressions.CopyTo(newTable.Expressions)
            ExtendedProperties.CopyTo(newTable.ExtendedProperties)
            Return newTable
        End Function
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub
        ''' <summary>
        ''' Keys each new row with its RowIdentifier. Rows created through VARFLDIDBER_Row get a
        ''' GUID key afterwards.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New VARFLDIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VARFLDIDBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.VTC_EMPTY
            End Get
        End Property
        ''' <summary>
        ''' The typed accessors cast _container to VARFLDIDBERTable, so they work only while the row
        ''' belongs to that table type.
        ''' </summary>
        Public Class VARFLDIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As VARFLDIDBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, VARFLDIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, VARFLDIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
#End Region
End Class
#Region "Row Views"
Partial Public Class BV_VARFLDIDBERView
    Partial Public Class BV_VARFLDIDBERRowView
        Inherits ModelRowView
        ''' <summary>
        ''' Each row view property reads or writes through the view column of the same name. That
        ''' column is backed by the linked VARFLDIDBER child column, so these values are stored in
        ''' the child table. Set has no parameter list and uses the implicit value parameter.
        ''' </summary>
        <DisplayName("VARFLDIDBER_ID")>
        Public Property VARFLDIDBER_ID As String
            Get
                ' The container must be a BV_VARFLDIDBERView, and its column must already exist
                ' through CreateColumns.
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDColumn, value)
            End Set
        End Property
        <DisplayName("VARFLDIDBER_IDFIC")>
        Public Property VARFLDIDBER_IDFIC As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDFICColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDFICColumn, value)
            End Set
        End Property
        <DisplayName("VARFLDIDBER_IDQMODE")>
        Public Property VARFLDIDBER_IDQMODE As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn, value)
            End Set
        End Property
        <DisplayName("VARFLDIDBER_IDINFOCONDPARAM")>
        Public Property VARFLDIDBER_IDINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("VARFLDIDBER_IDDB")>
        Public Property VARFLDIDBER_IDDB As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDDBColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The display name differs from the property name. This VALUE column is the one the table
        ''' row exposes as VARFLD_DESC.
        ''' </summary>
        <DisplayName("VARFLDIDBER_DESC")>
        Public Property VARFLDIDBER_VALUE As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("VARFLDIDBER_VALUEFIC")>
        Public Property VARFLDIDBER_VALUEFIC As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("VARFLDIDBER_VALUEQMODE")>
        Public Property VARFLDIDBER_VALUEQMODE As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("VARFLDIDBER_VALUEINFOCONDPARAM")>
        Public Property VARFLDIDBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The display name drops the suffix. VALUEDB is the column behind the table row's VARFLD
        ''' property.
        ''' </summary>
        <DisplayName("VARFLDIDBER")>
        Public Property VARFLDIDBER_VALUEDB As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, value)
            End Set
        End Property
    End Class
End Class
#End Region
End Namespace
