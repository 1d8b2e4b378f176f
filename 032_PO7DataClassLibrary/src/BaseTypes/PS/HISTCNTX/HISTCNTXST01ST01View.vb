' Models HISTCNTXST01ST01 records, each linked to an AUTOCOMMENTLFLD parameter row, and gives a
' flat view that shows columns from both tables together. Built under a HISTCNTXST01Table parent,
' HISTCNTXST01ST01Table creates its AUTOCOMMENTLFLD child table and a relation from its PKEY to
' the child's REFPKEY. CreateView picks a HISTCNTXST01ST01View constructor by the runtime type of
' the parent row. The view's CreateColumns finds both tables by name and wraps one parent column
' and six child columns, which HISTCNTXST01ST01RowView reads and writes as properties. On a table
' row, AUTOCOMMENTLFLD_Row finds the linked child through an index on REFPKEY and creates and adds
' one when none exists, so reading AUTOCOMMENTLFLD or AUTOCOMMENTLFLD_DESC can add data, while
' writing AUTOCOMMENTLFLD keeps VALUEDB and VALUE in step and clears VALUE1.
#Region " Imports "

Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic


#End Region


Namespace BaseTypes.PS.HISTCNTX
Partial Public Class HISTCNTXST01ST01View

    Inherits ObroFen.Data.Specialized.ModelView

#Region " Fields "

    ''' <summary>
    ''' Each field holds a view column built in CreateColumns and stays Nothing until that override
    ''' has run. A field's name joins the source table's name and the source column's name, the same
    ''' string given to the view column as its name.
    ''' </summary>
    Protected _HISTCNTXST01ST01_AUTOCOMMENTLFLDPARAMColumn As ModelColumn(Of String, String)
    Protected _AUTOCOMMENTLFLD_VALUEColumn As ModelColumn(Of String, String)
    Protected _AUTOCOMMENTLFLD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _AUTOCOMMENTLFLD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _AUTOCOMMENTLFLD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _AUTOCOMMENTLFLD_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _AUTOCOMMENTLFLD_VALUE1Column As ModelColumn(Of String, String)

#End Region ' Fields

    ''' <summary>
    ''' Builds a view over a table with no parent row, which is the case CreateView picks when
    ''' parentRow is Nothing. Every constructor passes the same view name to the base class, so the
    ''' name does not show which constructor was used.
    ''' </summary>
    Public Sub New(ByVal mt As HISTCNTXST01ST01View.HISTCNTXST01ST01Table)
        MyBase.New("HISTCNTXST01_HISTCNTXST01ST01", mt)
    End Sub

    ''' <summary>
    ''' Builds a view of the rows under a parent row through relation. The four parent-row overloads
    ''' differ only in the parent's static type, which lets CreateView call the matching one after
    ''' its TypeOf checks. All of them forward the same arguments to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As HISTCNTXST01View.HISTCNTXST01RowView, ByVal relation As ModelRelation)
        MyBase.New("HISTCNTXST01_HISTCNTXST01ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row, ByVal relation As ModelRelation)
        MyBase.New("HISTCNTXST01_HISTCNTXST01ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a row of this same view's row-view type as parent, so a view can be opened under
    ''' another HISTCNTXST01ST01 row as well as under a HISTCNTXST01 row.
    ''' </summary>
    Public Sub New(ByVal parentRow As HISTCNTXST01ST01View.HISTCNTXST01ST01RowView, ByVal relation As ModelRelation)
        MyBase.New("HISTCNTXST01_HISTCNTXST01ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As HISTCNTXST01ST01View.HISTCNTXST01ST01Table.HISTCNTXST01ST01Row, ByVal relation As ModelRelation)
        MyBase.New("HISTCNTXST01_HISTCNTXST01ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The base view calls this to fill Columns. Both tables are fetched from _tables by the names
    ''' their constructors give, HISTCNTXST01ST01 and AUTOCOMMENTLFLD, so renaming either table
    ''' breaks these lookups. The CType casts throw InvalidCastException if an entry holds another
    ''' table type.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim Table_HISTCNTXST01ST01 As HISTCNTXST01ST01View.HISTCNTXST01ST01Table = CType(Me._tables("HISTCNTXST01ST01"), HISTCNTXST01ST01View.HISTCNTXST01ST01Table)
        Dim Table_AUTOCOMMENTLFLD As HISTCNTXST01ST01View.AUTOCOMMENTLFLDTable = CType(Me._tables("AUTOCOMMENTLFLD"), HISTCNTXST01ST01View.AUTOCOMMENTLFLDTable)
        ' Only AUTOCOMMENTLFLDPARAM comes from the parent table; the other six come from the
        ' child. PKEY, REFPKEY, REFPKEYMAIN, IDX and the user columns of either table are not
        ' exposed in the view.
        Me._HISTCNTXST01ST01_AUTOCOMMENTLFLDPARAMColumn = New ModelColumn(Of String, String)("HISTCNTXST01ST01_AUTOCOMMENTLFLDPARAM", Table_HISTCNTXST01ST01.AUTOCOMMENTLFLDPARAMColumn)
        Me.Columns.Add(Me._HISTCNTXST01ST01_AUTOCOMMENTLFLDPARAMColumn)
        Me._AUTOCOMMENTLFLD_VALUEColumn = New ModelColumn(Of String, String)("AUTOCOMMENTLFLD_VALUE", Table_AUTOCOMMENTLFLD.VALUEColumn)
        Me.Columns.Add(Me._AUTOCOMMENTLFLD_VALUEColumn)
        Me._AUTOCOMMENTLFLD_VALUEFICColumn = New ModelColumn(Of String, String)("AUTOCOMMENTLFLD_VALUEFIC", Table_AUTOCOMMENTLFLD.VALUEFICColumn)
        Me.Columns.Add(Me._AUTOCOMMENTLFLD_VALUEFICColumn)
        Me._AUTOCOMMENTLFLD_VALUEQMODEColumn = New ModelColumn(Of String, String)("AUTOCOMMENTLFLD_VALUEQMODE", Table_AUTOCOMMENTLFLD.VALUEQMODEColumn)
        Me.Columns.Add(Me._AUTOCOMMENTLFLD_VALUEQMODEColumn)
        Me._AUTOCOMMENTLFLD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AUTOCOMMENTLFLD_VALUEINFOCONDPARAM", Table_AUTOCOMMENTLFLD.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._AUTOCOMMENTLFLD_VALUEINFOCONDPARAMColumn)
        Me._AUTOCOMMENTLFLD_VALUEDBColumn = New ModelColumn(Of String, String)("AUTOCOMMENTLFLD_VALUEDB", Table_AUTOCOMMENTLFLD.VALUEDBColumn)
        Me.Columns.Add(Me._AUTOCOMMENTLFLD_VALUEDBColumn)
        Me._AUTOCOMMENTLFLD_VALUE1Column = New ModelColumn(Of String, String)("AUTOCOMMENTLFLD_VALUE1", Table_AUTOCOMMENTLFLD.VALUE1Column)
        Me.Columns.Add(Me._AUTOCOMMENTLFLD_VALUE1Column)
    End Sub

#Region " Public Columns "

    ''' <summary>
    ''' The RowView below reaches the view columns only through these properties. Each returns
    ''' Nothing if it is read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property HISTCNTXST01ST01_AUTOCOMMENTLFLDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return Me._HISTCNTXST01ST01_AUTOCOMMENTLFLDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AUTOCOMMENTLFLD_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return Me._AUTOCOMMENTLFLD_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property AUTOCOMMENTLFLD_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return Me._AUTOCOMMENTLFLD_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property AUTOCOMMENTLFLD_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return Me._AUTOCOMMENTLFLD_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property AUTOCOMMENTLFLD_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return Me._AUTOCOMMENTLFLD_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property AUTOCOMMENTLFLD_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return Me._AUTOCOMMENTLFLD_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property AUTOCOMMENTLFLD_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return Me._AUTOCOMMENTLFLD_VALUE1Column
        End Get
    End Property

#End Region ' Public Columns

    ''' <summary>
    ''' Wraps a table row in a HISTCNTXST01ST01RowView bound to this view. The cast throws
    ''' InvalidCastException unless innerRow is a HISTCNTXST01ST01Row, so the view must be fed rows
    ''' from that table only.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New HISTCNTXST01ST01View.HISTCNTXST01ST01RowView(Me, CType(innerRow, HISTCNTXST01ST01View.HISTCNTXST01ST01Table.HISTCNTXST01ST01Row))
    End Function

#Region " RowType "

    ''' <summary>
    ''' Must agree with the type NewRow builds, HISTCNTXST01ST01RowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(HISTCNTXST01ST01View.HISTCNTXST01ST01RowView)
        End Get
    End Property

#End Region ' RowType

#Region " HISTCNTXST01ST01Table "

    ''' <summary>
    ''' Table of HISTCNTXST01ST01 records keyed by PKEY. When built with a parent table it owns the
    ''' AUTOCOMMENTLFLD child table and the relation to it.
    ''' </summary>
    Public Class HISTCNTXST01ST01Table

        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

        ''' <summary>
        ''' The column objects are created in the constructors and cannot be replaced afterwards
        ''' because the fields are ReadOnly. Row properties reach them by casting the row's
        ''' container to this table.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly AUTOCOMMENTLFLDPARAMColumn As ModelColumn(Of String)

#End Region ' Columns

        ''' <summary>
        ''' Parameterless form used by Clone. It adds the columns, but it creates no child table and
        ''' no relation itself.
        ''' </summary>
        Protected Sub New()
            MyBase.New("HISTCNTXST01ST01")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
            Me.AUTOCOMMENTLFLDPARAMColumn = New ModelColumn(Of String)("AUTOCOMMENTLFLDPARAM")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Constructor used under a HISTCNTXST01Table parent, and the order of steps matters. The
        ''' columns must be in Columns before Me.Columns("PKEY") is read, and the child table must
        ''' exist before Me("AUTOCOMMENTLFLD", "REFPKEY") can find its REFPKEY column. So
        ''' AddColumns, then CreateChildTables, then CreateRelation; InitClass comes last, as in the
        ''' other constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As HISTCNTXST01View.HISTCNTXST01Table)
            MyBase.New("HISTCNTXST01ST01", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
            Me.AUTOCOMMENTLFLDPARAMColumn = New ModelColumn(Of String)("AUTOCOMMENTLFLDPARAM")
            Me.AddColumns()
            Me.CreateChildTables()
            ' Links each row's PKEY to the REFPKEY of its AUTOCOMMENTLFLD rows.
            ' AUTOCOMMENTLFLD_Row copies PKEY into REFPKEY when it creates a child, so that child
            ' matches this relation.
            Me.CreateRelation("HISTCNTXST01ST01_AUTOCOMMENTLFLD", Me.Columns("PKEY"), DirectCast(Me("AUTOCOMMENTLFLD", "REFPKEY"), ModelColumn), True)
            Me.InitClass()
        End Sub

#Region " Clone "

        ''' <summary>
        ''' Makes an empty table with the protected parameterless constructor and lets InitClone
        ''' fill it. No parent table is passed, so CreateChildTables and CreateRelation do not run
        ''' for the new instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New HISTCNTXST01ST01Table())
        End Function

#End Region ' Clone

        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.USERDATZUIDBERColumn)
            Me.Columns.Add(Me.USERDATAENIDBERColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.REFPKEYMAINColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.AUTOCOMMENTLFLDPARAMColumn)
        End Sub

        ''' <summary>
        ''' Overridable, so a subclass can add or replace child tables. The new AUTOCOMMENTLFLDTable
        ''' is kept only in a local variable. The later lookups by the name AUTOCOMMENTLFLD depend
        ''' on the base constructor having linked it to Me, which is passed as its parent.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim AUTOCOMMENTLFLD As New HISTCNTXST01ST01View.AUTOCOMMENTLFLDTable(Me)
        End Sub

        ''' <summary>
        ''' Picks the view constructor from the runtime type of parentRow. Nothing gives a view over
        ''' this whole table, each of the four known row and row-view types goes to its matching
        ''' overload, and any other type falls back to the base implementation. The checks run in
        ''' order, so the first TypeOf that matches wins.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If (parentRow Is Nothing) Then
                Return New HISTCNTXST01ST01View(Me)
            ElseIf (TypeOf parentRow Is HISTCNTXST01View.HISTCNTXST01RowView) Then
                Return New HISTCNTXST01ST01View(CType(parentRow, HISTCNTXST01View.HISTCNTXST01RowView), parentRelation)
            ElseIf (TypeOf parentRow Is HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row) Then
                Return New HISTCNTXST01ST01View(CType(parentRow, HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row), parentRelation)
            ElseIf (TypeOf parentRow Is HISTCNTXST01ST01View.HISTCNTXST01ST01RowView) Then
                Return New HISTCNTXST01ST01View(CType(parentRow, HISTCNTXST01ST01View.HISTCNTXST01ST01RowView), parentRelation)
            ElseIf (TypeOf parentRow Is HISTCNTXST01ST01View.HISTCNTXST01ST01Table.HISTCNTXST01ST01Row) Then
                Return New HISTCNTXST01ST01View(CType(parentRow, HISTCNTXST01ST01View.HISTCNTXST01ST01Table.HISTCNTXST01ST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

#Region " InitRow "

        ''' <summary>
        ''' Sets each new row's primary key to its RowIdentifier, so the row has a key as soon as
        ''' NewRow returns and before it is added to the table.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

#End Region ' InitRow

        ''' <summary>
        ''' Creates the row and passes it through InitRow, but does not add it to the table. Callers
        ''' add it themselves, as AUTOCOMMENTLFLD_Row does with AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New HISTCNTXST01ST01Row(Me))
        End Function

#Region " RowType "

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(HISTCNTXST01ST01Row)
            End Get
        End Property

#End Region ' RowType

#Region " TableKind "

        ''' <summary>
        ''' Reports this table as Saetze, while AUTOCOMMENTLFLDTable reports Parameter.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Saetze
            End Get
        End Property

#End Region ' TableKind

#Region " HISTCNTXST01ST01Row "

        ''' <summary>
        ''' Typed row of HISTCNTXST01ST01Table. Each column property casts _container to
        ''' HISTCNTXST01ST01Table to find its column, so the row must belong to that table or the
        ''' cast throws.
        ''' </summary>
        Public Class HISTCNTXST01ST01Row

            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As HISTCNTXST01ST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01Table).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01Table).PKEYColumn, Value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01Table).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01Table).REFPKEYMAINColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is stored as Integer, while the other columns of this row are strings.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(Me._container, HISTCNTXST01ST01Table).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.[Set](Of Integer)(CType(Me._container, HISTCNTXST01ST01Table).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The only column of this table that the view exposes, under the name
            ''' HISTCNTXST01ST01_AUTOCOMMENTLFLDPARAM.
            ''' </summary>
            Public Property AUTOCOMMENTLFLDPARAM() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01Table).AUTOCOMMENTLFLDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01Table).AUTOCOMMENTLFLDPARAMColumn, Value)
                End Set
            End Property

#Region " ChildTable "

#Region " AUTOCOMMENTLFLD "

            ''' <summary>
            ''' Returns the AUTOCOMMENTLFLD row linked to this row and creates it on first access.
            ''' The child table is found by name, and its index on REFPKEY gives the rows whose
            ''' REFPKEY equals this row's PKEY. If several match, the first one in the collection is
            ''' used and the others are ignored. Reading this property can therefore change the data
            ''' by adding a row.
            ''' </summary>
            Public ReadOnly Property AUTOCOMMENTLFLD_Row() As HISTCNTXST01ST01View.AUTOCOMMENTLFLDTable.AUTOCOMMENTLFLDRow
                Get
                    Dim _result As HISTCNTXST01ST01View.AUTOCOMMENTLFLDTable.AUTOCOMMENTLFLDRow
                    Dim _table As HISTCNTXST01ST01View.AUTOCOMMENTLFLDTable = CType(GetSafeChildTableProperties("AUTOCOMMENTLFLD"), HISTCNTXST01ST01View.AUTOCOMMENTLFLDTable)
                    ' The lookup key is this row's current PKEY. If PKEY changes, the index is
                    ' queried with the new value, and a child stored under the old value is not
                    ' found, so a fresh child is created.
                    Dim _rows As ModelRowCollection = _table.IndexContainer.GetIndex(_table.REFPKEYColumn).Rows(Me.PKEY)
                    If (_rows.Count <> 0) Then
                        _result = CType(_rows.Item(0), HISTCNTXST01ST01View.AUTOCOMMENTLFLDTable.AUTOCOMMENTLFLDRow)
                    Else
                        ' NewRow has already set the child's PKEY to its RowIdentifier through
                        ' InitRow. The next line overwrites it with a new GUID in N format, which
                        ' is 32 hex digits without hyphens.
                        _result = CType(_table.NewRow(), HISTCNTXST01ST01View.AUTOCOMMENTLFLDTable.AUTOCOMMENTLFLDRow)
                        _result.PKEY = System.Guid.NewGuid.ToString("N")
                        ' REFPKEY is set to this row's PKEY before AddRow, so later reads can find
                        ' the new row through the REFPKEY index instead of creating another.
                        _result.REFPKEY = Me.PKEY
                        _table.AddRow(DirectCast(_result, ModelRowBase))
                    End If
                    Return _result
                End Get
            End Property

            ''' <summary>
            ''' Main value of the linked field, read from the child's VALUEDB; reading it may create
            ''' the child row.
            ''' </summary>
            Public Property AUTOCOMMENTLFLD() As String
                Get
                    Return Me.AUTOCOMMENTLFLD_Row.VALUEDB
                End Get
                Set(ByVal Value As String)
                    ' The With block evaluates AUTOCOMMENTLFLD_Row once, so all three writes go to
                    ' the same child row, which is created first if it is missing.
                    With Me.AUTOCOMMENTLFLD_Row
                        ' Writes only when CommonFunctions.Compare.String says the new value
                        ' differs from VALUEDB. In that case VALUE gets the same text and VALUE1
                        ' is cleared. For example, with VALUEDB "A" and VALUE1 set, assigning "B"
                        ' leaves VALUEDB "B", VALUE "B" and VALUE1 Nothing. Assigning "A" again
                        ' changes nothing and keeps VALUE1.
                        If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                            .VALUE1 = Nothing
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Description of the field, taken from VALUE. After a write through AUTOCOMMENTLFLD it
            ''' equals VALUEDB until VALUE is set some other way. Like the getter above, reading it
            ''' can add a child row.
            ''' </summary>
            Public ReadOnly Property AUTOCOMMENTLFLD_DESC() As String
                Get
                    Return Me.AUTOCOMMENTLFLD_Row.VALUE
                End Get
            End Property

#End Region ' AUTOCOMMENTLFLD

#End Region ' ChildTable

        End Class

#End Region ' HISTCNTXST01ST01Row

    End Class

#End Region ' HISTCNTXST01ST01Table

#Region " AUTOCOMMENTLFLDTable "

    ''' <summary>
    ''' Child table holding the AUTOCOMMENTLFLD values of HISTCNTXST01ST01 rows. They are linked to
    ''' the parent's PKEY through the relation the parent table creates, and this table defines no
    ''' relation itself.
    ''' </summary>
    Public Class AUTOCOMMENTLFLDTable

        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)

#End Region ' Columns

        ''' <summary>
        ''' Parameterless form used by Clone. It matches the constructor below except that no parent
        ''' table is passed to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AUTOCOMMENTLFLD")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Called from HISTCNTXST01ST01Table.CreateChildTables with the owning table as parent. It
        ''' creates no child tables or relations of its own.
        ''' </summary>
        Public Sub New(ByVal parentTable As HISTCNTXST01ST01View.HISTCNTXST01ST01Table)
            MyBase.New("AUTOCOMMENTLFLD", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")
            Me.AddColumns()
            Me.InitClass()
        End Sub

#Region " Clone "

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New AUTOCOMMENTLFLDTable())
        End Function

#End Region ' Clone

        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
            Me.Columns.Add(Me.VALUE1Column)
            ' VALUE1Column is tagged with ColFunction PARAM after it is added. It is the only
            ' column here with that extended property, and it is the column the parent row's
            ' AUTOCOMMENTLFLD setter clears.
            Me.VALUE1Column.ExtendedProperties("ColFunction") = "PARAM"
        End Sub

#Region " InitRow "

        ''' <summary>
        ''' Same rule as the parent table: the primary key starts out as the RowIdentifier.
        ''' AUTOCOMMENTLFLD_Row replaces it with a GUID for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

#End Region ' InitRow

        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New AUTOCOMMENTLFLDRow(Me))
        End Function

#Region " RowType "

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(AUTOCOMMENTLFLDRow)
            End Get
        End Property

#End Region ' RowType

#Region " TableKind "

        ''' <summary>
        ''' Marks this table as Parameter, unlike the parent's Saetze.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Parameter
            End Get
        End Property

#End Region ' TableKind

#Region " AUTOCOMMENTLFLDRow "

        ''' <summary>
        ''' Typed row of AUTOCOMMENTLFLDTable. Each property casts _container to that table to find
        ''' its column object.
        ''' </summary>
        Public Class AUTOCOMMENTLFLDRow

            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AUTOCOMMENTLFLDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(Me._container, AUTOCOMMENTLFLDTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.[Set](Of Integer)(CType(Me._container, AUTOCOMMENTLFLDTable).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is the text that the parent row returns as AUTOCOMMENTLFLD_DESC. The parent's
            ''' AUTOCOMMENTLFLD setter writes VALUE and VALUEDB together, but this setter writes
            ''' VALUE alone.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what the parent row's AUTOCOMMENTLFLD property returns and compares
            ''' against before writing. Setting it directly here leaves VALUE and VALUE1 unchanged.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUEDBColumn, Value)
                End Set
            End Property

            Public Property VALUE1() As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(CType(Me._container, AUTOCOMMENTLFLDTable).VALUE1Column, Value)
                End Set
            End Property

        End Class

#End Region ' AUTOCOMMENTLFLDRow

    End Class

#End Region ' AUTOCOMMENTLFLDTable

#Region " HISTCNTXST01ST01RowView "

    Partial Public Class HISTCNTXST01ST01RowView

        Inherits ModelRowView

#Region " Local Columns "

        ''' <summary>
        ''' Each property here goes through the view's column objects, so the row view works only
        ''' while its container is a HISTCNTXST01ST01View whose CreateColumns has run. The
        ''' DisplayName drops the table prefix from the property name.
        ''' </summary>
        <DisplayName("AUTOCOMMENTLFLDPARAM")> _
        Public Property HISTCNTXST01ST01_AUTOCOMMENTLFLDPARAM() As String
            Get
                Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01View).HISTCNTXST01ST01_AUTOCOMMENTLFLDPARAMColumn)
            End Get
            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01View).HISTCNTXST01ST01_AUTOCOMMENTLFLDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as AUTOCOMMENTLFLD_DESC because VALUE is what the table row exposes under that
        ''' name. This setter writes the view column directly and does not go through the table
        ''' row's AUTOCOMMENTLFLD setter, which also writes VALUEDB and clears VALUE1.
        ''' </summary>
        <DisplayName("AUTOCOMMENTLFLD_DESC")> _
        Public Property AUTOCOMMENTLFLD_VALUE() As String
            Get
                Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUEColumn)
            End Get
            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUEColumn, Value)
            End Set
        End Property

        <DisplayName("AUTOCOMMENTLFLD_VALUEFIC")> _
        Public Property AUTOCOMMENTLFLD_VALUEFIC() As String
            Get
                Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUEFICColumn)
            End Get
            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUEFICColumn, Value)
            End Set
        End Property

        <DisplayName("AUTOCOMMENTLFLD_VALUEQMODE")> _
        Public Property AUTOCOMMENTLFLD_VALUEQMODE() As String
            Get
                Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUEQMODEColumn)
            End Get
            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUEQMODEColumn, Value)
            End Set
        End Property

        <DisplayName("AUTOCOMMENTLFLD_VALUEINFOCONDPARAM")> _
        Public Property AUTOCOMMENTLFLD_VALUEINFOCONDPARAM() As String
            Get
                Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as AUTOCOMMENTLFLD because VALUEDB holds the value that property reads.
        ''' Assigning here calls Set on the view column directly, not the table row's
        ''' AUTOCOMMENTLFLD setter, so this code does not update VALUE or VALUE1.
        ''' </summary>
        <DisplayName("AUTOCOMMENTLFLD")> _
        Public Property AUTOCOMMENTLFLD_VALUEDB() As String
            Get
                Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUEDBColumn)
            End Get
            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUEDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE1 is the column tagged ColFunction PARAM in AUTOCOMMENTLFLDTable, and the table
        ''' row's AUTOCOMMENTLFLD setter clears it whenever VALUEDB changes.
        ''' </summary>
        <DisplayName("AUTOCOMMENTLFLD_VALUE1")> _
        Public Property AUTOCOMMENTLFLD_VALUE1() As String
            Get
                Return Me.[Get](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUE1Column)
            End Get
            Set(ByVal Value As String)
                Me.[Set](Of String)(CType(Me._container, HISTCNTXST01ST01View).AUTOCOMMENTLFLD_VALUE1Column, Value)
            End Set
        End Property

#End Region ' Local Columns

    End Class

#End Region ' HISTCNTXST01ST01RowView

End Class
End Namespace
