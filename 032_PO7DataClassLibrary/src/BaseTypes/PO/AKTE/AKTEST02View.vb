' Builds a model view that joins each AKTEST02 record with one STATEID child record and exposes
' their columns side by side under prefixed names. AKTEST02Table holds the main columns; its
' public constructor adds them, creates the STATEID child table and links its PKEY to the child's
' REFPKEY. CreateColumns maps each view column onto a column of one of these two tables, and
' AKTEST02RowView reads and writes through those view columns. On a plain AKTEST02Row, STATEID_Row
' finds the matching child row by REFPKEY or creates it on first access, and the STATEID setter
' resets the child's extra values when the code changes. CreateView picks the view constructor
' that matches the runtime type of the parent row.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.PO.AKTE
Partial Public Class AKTEST02View : Inherits ObroFen.Data.Specialized.ModelView

#Region "View constructors"

    ''' <summary>
    ''' Builds the view over the whole table with no parent row; every constructor passes the same
    ''' view name "AKTE_AKTEST02" to the base class.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST02Table)
        MyBase.New("AKTE_AKTEST02", mt)

    End Sub

    ''' <summary>
    ''' Builds the view under a parent row and relation; the four parent overloads differ only in
    ''' the parent's static type and match, one for one, the branches of AKTEST02Table.CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST02RowView, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST02Table.AKTEST02Row, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST02", parentRow, relation)
    End Sub

#End Region

    ''' <summary>
    ''' Looks up both source tables by name in _tables, so entries "AKTEST02" and "STATEID" must
    ''' exist before this runs; a missing entry gives Nothing and the first column access then
    ''' throws NullReferenceException, and an entry of another type makes DirectCast throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim t As AKTEST02Table = DirectCast(_tables("AKTEST02"), AKTEST02Table)
        Dim t2 As STATEIDTable = DirectCast(_tables("STATEID"), STATEIDTable)


        ' Each backing field is assigned before Columns.Add, so the public property later returns
        ' the very object registered in Columns; view column names are the source column name
        ' prefixed with its table name.
        _AKTEST02_STATEDATEColumn = New ModelColumn(Of Date, Date)("AKTEST02_STATEDATE", t.STATEDATEColumn, Nothing, Nothing)
        Columns.Add(_AKTEST02_STATEDATEColumn)
        _AKTEST02_INFOTEXTColumn = New ModelColumn(Of String, String)("AKTEST02_INFOTEXT", t.INFOTEXTColumn, Nothing, Nothing)
        Columns.Add(_AKTEST02_INFOTEXTColumn)


        ' Only the VALUE columns of the child table are mapped; its PKEY, REFPKEY and IDX columns
        ' don't appear in this view.
        _STATEID_VALUEColumn = New ModelColumn(Of String, String)("STATEID_VALUE", t2.VALUEColumn, Nothing, Nothing)
        Columns.Add(_STATEID_VALUEColumn)
        _STATEID_VALUEFICColumn = New ModelColumn(Of String, String)("STATEID_VALUEFIC", t2.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_STATEID_VALUEFICColumn)
        _STATEID_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATEID_VALUEQMODE", t2.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_STATEID_VALUEQMODEColumn)
        _STATEID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATEID_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_STATEID_VALUEINFOCONDPARAMColumn)
        _STATEID_VALUEDBColumn = New ModelColumn(Of String, String)("STATEID_VALUEDB", t2.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_STATEID_VALUEDBColumn)
        _STATEID_VALUE1Column = New ModelColumn(Of String, String)("STATEID_VALUE1", t2.VALUE1Column, Nothing, Nothing)
        Columns.Add(_STATEID_VALUE1Column)
        _STATEID_VALUE2Column = New ModelColumn(Of String, String)("STATEID_VALUE2", t2.VALUE2Column, Nothing, Nothing)
        Columns.Add(_STATEID_VALUE2Column)

    End Sub

    ''' <summary>
    ''' The column properties return the fields filled in CreateColumns and stay Nothing until that
    ''' method has run.
    ''' </summary>
    Public ReadOnly Property AKTEST02_STATEDATEColumn() As ModelColumn(Of Date, Date)
        Get
            Return _AKTEST02_STATEDATEColumn
        End Get
    End Property
    Protected _AKTEST02_STATEDATEColumn As ModelColumn(Of Date, Date)

    Public ReadOnly Property AKTEST02_INFOTEXTColumn() As ModelColumn(Of String, String)
        Get
            Return _AKTEST02_INFOTEXTColumn
        End Get
    End Property
    Protected _AKTEST02_INFOTEXTColumn As ModelColumn(Of String, String)

    Public ReadOnly Property STATEID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _STATEID_VALUEColumn
        End Get
    End Property
    Protected _STATEID_VALUEColumn As ModelColumn(Of String, String)

    Public ReadOnly Property STATEID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _STATEID_VALUEFICColumn
        End Get
    End Property
    Protected _STATEID_VALUEFICColumn As ModelColumn(Of String, String)

    Public ReadOnly Property STATEID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _STATEID_VALUEQMODEColumn
        End Get
    End Property
    Protected _STATEID_VALUEQMODEColumn As ModelColumn(Of String, String)

    Public ReadOnly Property STATEID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _STATEID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Protected _STATEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

    Public ReadOnly Property STATEID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _STATEID_VALUEDBColumn
        End Get
    End Property
    Protected _STATEID_VALUEDBColumn As ModelColumn(Of String, String)

    Public ReadOnly Property STATEID_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _STATEID_VALUE1Column
        End Get
    End Property
    Protected _STATEID_VALUE1Column As ModelColumn(Of String, String)

    Public ReadOnly Property STATEID_VALUE2Column() As ModelColumn(Of String, String)
        Get
            Return _STATEID_VALUE2Column
        End Get
    End Property
    Protected _STATEID_VALUE2Column As ModelColumn(Of String, String)


    ''' <summary>
    ''' Wraps a base row in this view's row type; the inner row must be an AKTEST02Row, or
    ''' DirectCast throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST02RowView(Me, DirectCast(innerRow, AKTEST02Table.AKTEST02Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(AKTEST02RowView)
        End Get
    End Property

    ''' <summary>
    ''' Table of the main records; its rows carry a primary key, reference keys, an index, a date
    ''' and a text, and own one STATEID child table.
    ''' </summary>
    Public Class AKTEST02Table : Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column flagged IsPKey; the second constructor argument is the default,
        ''' so IDX starts at 0, STATEDATE at Date.MinValue and every String column at Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly STATEDATEColumn As New ModelColumn(Of Date)("STATEDATE", Date.MinValue)
        Public ReadOnly INFOTEXTColumn As New ModelColumn(Of String)("INFOTEXT", Nothing)

#Region "Table constructors"

        ''' <summary>
        ''' Used by Clone: it adds the columns but creates no child table and no relation, so a
        ''' clone alone has no STATEID table attached.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST02")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' The order matters: AddColumns must run before the relation is built, because it looks up
        ''' Columns("PKEY"), and CreateChildTables must run before it too, because Me("STATEID",
        ''' "REFPKEY") looks up a column of the child table.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New("AKTEST02", parentTable)

            AddColumns()
            CreateChildTables()
            ' Links this table's PKEY to the child's REFPKEY under the name AKTEST02_STATEID;
            ' AKTEST02Row.STATEID_Row relies on the same key pairing when it searches the child
            ' table.
            CreateRelation("AKTEST02_STATEID", Columns("PKEY"), Me("STATEID", "REFPKEY"), True)

            InitClass()
        End Sub

#End Region

        ''' <summary>
        ''' Starts from the protected constructor, then lets InitClone copy the rest into the new
        ''' instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTEST02Table())
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(STATEDATEColumn)
            Columns.Add(INFOTEXTColumn)
        End Sub

        ''' <summary>
        ''' Creates the STATEID table with this table as its parent; the local variable isn't used
        ''' afterwards, and the constructor that follows finds the table by its name STATEID.
        ''' Overridable, so a subclass can supply other child tables.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim c As New AKTEST02View.STATEIDTable(Me)

        End Sub

        ''' <summary>
        ''' Dispatches on the runtime type of parentRow, testing the branches in order, so the first
        ''' matching type wins; Nothing yields a view over the whole table, and any unlisted row
        ''' type is left to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST02View(Me)

            ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New AKTEST02View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)

            ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST02View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST02RowView Then
                Return New AKTEST02View(DirectCast(parentRow, AKTEST02RowView), parentRelation)

            ElseIf TypeOf parentRow Is AKTEST02Table.AKTEST02Row Then
                Return New AKTEST02View(DirectCast(parentRow, AKTEST02Table.AKTEST02Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Sets the primary key to the row's RowIdentifier, so every row made by NewRow has a PKEY
        ''' before the caller sets any other value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New AKTEST02Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEST02Row)
            End Get
        End Property

        ''' <summary>
        ''' Marks this as the main table kind (MT); STATEIDTable reports ST.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.MT
            End Get
        End Property

        ''' <summary>
        ''' Typed row of AKTEST02Table; each property casts _container to AKTEST02Table to reach its
        ''' column, so the row must belong to that table type or the cast throws.
        ''' </summary>
        Public Class AKTEST02Row : Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AKTEST02Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, AKTEST02Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, AKTEST02Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return [Get](DirectCast(_container, AKTEST02Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, AKTEST02Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return [Get](DirectCast(_container, AKTEST02Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, AKTEST02Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, AKTEST02Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, AKTEST02Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](DirectCast(_container, AKTEST02Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, AKTEST02Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, AKTEST02Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, AKTEST02Table).IDXColumn, value)
                End Set
            End Property

            Public Property STATEDATE() As Date
                Get
                    Return [Get](DirectCast(_container, AKTEST02Table).STATEDATEColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, AKTEST02Table).STATEDATEColumn, value)
                End Set
            End Property

            Public Property INFOTEXT() As String
                Get
                    Return [Get](DirectCast(_container, AKTEST02Table).INFOTEXTColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, AKTEST02Table).INFOTEXTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the child row whose REFPKEY equals this row's PKEY, creating and adding one
            ''' when none exists, so a plain read can add a row to the child table. If several child
            ''' rows share the key, only the first returned by the index is used.
            ''' </summary>
            Public ReadOnly Property STATEID_Row() As AKTEST02View.STATEIDTable.STATEIDRow
                Get
                    Dim row As AKTEST02View.STATEIDTable.STATEIDRow
                    Dim childTable As AKTEST02View.STATEIDTable = DirectCast(GetSafeChildTableProperties("STATEID"), AKTEST02View.STATEIDTable)
                    ' Looks up the index built on the single REFPKEY column, keyed by this row's
                    ' PKEY; the result holds every child row with that key.
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), AKTEST02View.STATEIDTable.STATEIDRow)
                    Else
                        ' NewRow has already set PKEY to the RowIdentifier through InitRow; the
                        ' next line replaces it with a new GUID in "N" format, 32 hex digits
                        ' without hyphens.
                        row = DirectCast(childTable.NewRow(), AKTEST02View.STATEIDTable.STATEIDRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        ' Once added, later reads find this row through the index instead of
                        ' creating another.
                        childTable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' The state code is kept in the child's VALUEDB; reading or writing it goes through
            ''' STATEID_Row, so either can create the child row.
            ''' </summary>
            Public Property STATEID() As String
                Get
                    Return STATEID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With STATEID_Row
                        ' Writes only when the comparison reports a difference; for example, with
                        ' VALUEDB "A", setting "A" changes nothing, while setting "B" sets VALUEDB
                        ' and VALUE to "B" and clears VALUE1 and VALUE2.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE receives the raw code too, so STATEID_DESC returns the code
                            ' itself until something else overwrites VALUE.
                            .VALUE = value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE column; like STATEID, it creates the child row if none
            ''' exists yet.
            ''' </summary>
            Public ReadOnly Property STATEID_DESC() As String
                Get
                    Return STATEID_Row.VALUE
                End Get
            End Property

        End Class

    End Class

#Region "Internal child table definitions"



    ''' <summary>
    ''' Child table holding the state values for AKTEST02 rows; each row points back to its parent
    ''' through REFPKEY.
    ''' </summary>
    Public Class STATEIDTable : Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
        Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

#Region "Table constructors"

        ''' <summary>
        ''' Used by Clone; unlike the main table, neither constructor creates child tables or
        ''' relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("STATEID")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Registers this table under the given AKTEST02Table; AKTEST02Table.CreateChildTables
        ''' calls it with itself as the parent.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST02View.AKTEST02Table)
            MyBase.New("STATEID", parentTable)

            AddColumns()

            InitClass()
        End Sub

#End Region

        ''' <summary>
        ''' Same pattern as AKTEST02Table.Clone: the protected constructor, then InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New STATEIDTable())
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
            Columns.Add(VALUE1Column)
            ' VALUE1 and VALUE2 each get a ColFunction entry in ExtendedProperties, set right
            ' after the column is added; nothing in this class reads these entries.
            VALUE1Column.ExtendedProperties("ColFunction") = "WITHDATE"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "WITHTEXT"
        End Sub

        ''' <summary>
        ''' Like the main table, every new child row first gets its RowIdentifier as PKEY;
        ''' STATEID_Row then overwrites it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New STATEIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(STATEIDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ST
            End Get
        End Property


        ''' <summary>
        ''' Typed row of STATEIDTable; each property casts _container to STATEIDTable, so the row
        ''' must belong to that table type.
        ''' </summary>
        Public Class STATEIDRow : Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As STATEIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, STATEIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STATEIDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, STATEIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STATEIDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, STATEIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, STATEIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, STATEIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STATEIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, STATEIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STATEIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, STATEIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STATEIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, STATEIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STATEIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB holds the state code written by AKTEST02Row.STATEID; VALUE holds the text
            ''' STATEID_DESC returns.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, STATEIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STATEIDTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 and VALUE2 are the two values cleared to Nothing when AKTEST02Row.STATEID
            ''' changes.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return [Get](DirectCast(_container, STATEIDTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STATEIDTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2() As String
                Get
                    Return [Get](DirectCast(_container, STATEIDTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STATEIDTable).VALUE2Column, value)
                End Set
            End Property

        End Class

    End Class

#End Region

    Partial Public Class AKTEST02RowView : Inherits ObroFen.Data.ModelRowView

#Region "column properties"

        ''' <summary>
        ''' AKTEST02RowView reads and writes through the view columns made in CreateColumns; each
        ''' DisplayName gives the name shown for the property, which may differ from the property
        ''' name.
        ''' </summary>
        <DisplayName("STATEDATE")>
        Public Property AKTEST02_STATEDATE() As Date
            Get
                Return [Get](DirectCast(_container, AKTEST02View).AKTEST02_STATEDATEColumn)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, AKTEST02View).AKTEST02_STATEDATEColumn, value)
            End Set
        End Property

        <DisplayName("INFOTEXT")>
        Public Property AKTEST02_INFOTEXT() As String
            Get
                Return [Get](DirectCast(_container, AKTEST02View).AKTEST02_INFOTEXTColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, AKTEST02View).AKTEST02_INFOTEXTColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' Shown as STATEID_DESC because the underlying VALUE column is what
        ''' AKTEST02Row.STATEID_DESC returns.
        ''' </summary>
        <DisplayName("STATEID_DESC")>
        Public Property STATEID_VALUE() As String
            Get
                Return [Get](DirectCast(_container, AKTEST02View).STATEID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, AKTEST02View).STATEID_VALUEColumn, value)
            End Set
        End Property


        <DisplayName("STATEID_VALUEFIC")>
        Public Property STATEID_VALUEFIC() As String
            Get
                Return [Get](DirectCast(_container, AKTEST02View).STATEID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, AKTEST02View).STATEID_VALUEFICColumn, value)
            End Set
        End Property


        <DisplayName("STATEID_VALUEQMODE")>
        Public Property STATEID_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(_container, AKTEST02View).STATEID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, AKTEST02View).STATEID_VALUEQMODEColumn, value)
            End Set
        End Property


        <DisplayName("STATEID_VALUEINFOCONDPARAM")>
        Public Property STATEID_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(_container, AKTEST02View).STATEID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, AKTEST02View).STATEID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' Shown as STATEID because VALUEDB holds the code that AKTEST02Row.STATEID reads. This
        ''' setter writes through the view column, not through AKTEST02Row.STATEID, so its code
        ''' doesn't clear VALUE1 and VALUE2.
        ''' </summary>
        <DisplayName("STATEID")>
        Public Property STATEID_VALUEDB() As String
            Get
                Return [Get](DirectCast(_container, AKTEST02View).STATEID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, AKTEST02View).STATEID_VALUEDBColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' VALUE1 and VALUE2 map to the child columns tagged with ColFunction entries in
        ''' STATEIDTable.AddColumns.
        ''' </summary>
        <DisplayName("STATEID_VALUE1")>
        Public Property STATEID_VALUE1() As String
            Get
                Return [Get](DirectCast(_container, AKTEST02View).STATEID_VALUE1Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, AKTEST02View).STATEID_VALUE1Column, value)
            End Set
        End Property


        <DisplayName("STATEID_VALUE2")>
        Public Property STATEID_VALUE2() As String
            Get
                Return [Get](DirectCast(_container, AKTEST02View).STATEID_VALUE2Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, AKTEST02View).STATEID_VALUE2Column, value)
            End Set
        End Property


#End Region


    End Class

End Class


End Namespace
