' Defines a typed in-memory model for "RECOST01ST01" records: a sub-table whose rows carry keys,
' an index and a comment, plus a child value table "CLASS_BER" whose rows point back to a parent
' row through REFPKEY. The parent table's constructor adds its columns, builds the child table,
' then relates parent PKEY to child REFPKEY, so each parent row can reach its child value row.
' RECOST01ST01View flattens the parent's CLASSCOMMENT and the child's value columns into one row
' shape named "CLASSELEMENTS". Row and row-view properties all read and write through column
' objects held by their container, so a row only works inside the table or view type it casts its
' container to.
Option Strict Off

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Enumerations
Imports ObroFen.Common
Imports ObroFen.Logging


Namespace BaseTypes.PI.RECO

Partial Public Class RECOST01ST01View
    Inherits ObroFen.Data.Specialized.ModelView


    ''' <summary>
    ''' Sub-table of RECOST01View.RECOST01Table. Each column is a public read-only field, so typed
    ''' rows reach the same column instances through their container.
    ''' </summary>
    Public Class RECOST01ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Flagged as key; InitRow fills it for every new row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")

        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")

        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        ''' <summary>
        ''' The only integer column in this table; the other columns hold strings.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

        Public ReadOnly CLASSCOMMENTColumn As New ModelColumn(Of String)("CLASSCOMMENT")


        ''' <summary>
        ''' Copies the row's RowIdentifier into the base class's PrimaryKeyColumn, so a row from
        ''' NewRow has a key before any caller sets one.
        ''' </summary>
        Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds the typed row so its properties can cast _container back to RECOST01ST01Table,
        ''' then keys it through InitRow.
        ''' </summary>
        Public Overloads Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RECOST01ST01Row(Me))
        End Function

        ''' <summary>
        ''' Only Clone uses this constructor. It adds columns but creates no child table and no
        ''' relation, so the parentless instance has no "CLASS_BER" child.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RECOST01ST01")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The order matters. Columns must exist before the relation looks up "PKEY", and the child
        ''' table must exist before MyBase.Column("CLASS_BER", "REFPKEY") can find it.
        ''' </summary>
        Public Sub New(parentTable As RECOST01View.RECOST01Table)
            MyBase.New("RECOST01ST01", parentTable)

            AddColumns()
            CreateChildTables()
            ' The relation name concatenates to "RECOST01ST01_CLASS_BER". It pairs this table's
            ' PKEY with the child's REFPKEY, the same pair CLASS_BER_Row uses for its index
            ' lookup.
            CreateRelation("RECOST01ST01" & "_" & "CLASS_BER", Columns.Column("PKEY"), MyBase.Column("CLASS_BER", "REFPKEY"), True)

            InitClass()
        End Sub

        ''' <summary>
        ''' The new instance comes from the protected constructor, so only the columns are set up
        ''' here. Whatever else is copied is left to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RECOST01ST01Table)
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)

            Columns.Add(CLASSCOMMENTColumn)
        End Sub

        ''' <summary>
        ''' The new table is not stored. Later code reaches it only by the name "CLASS_BER", through
        ''' GetSafeChildTableProperties and the view's _tables.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim d As New CLASS_BERTable(Me)
        End Sub

        ''' <summary>
        ''' Picks the view constructor by the parent's runtime type. Nothing gives an unparented
        ''' view over this table; the four known parent kinds each get a matching constructor; any
        ''' other type falls back to the base. For example, a RECOST01ST01Row parent reaches the
        ''' constructor that takes a RECOST01ST01Table.RECOST01ST01Row.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

            If IsNothing(parentRow) Then
                Return New RECOST01ST01View(Me)
            ElseIf TypeOf (parentRow) Is RECOST01View.RECOST01RowView Then
                Return New RECOST01ST01View(CType(parentRow, RECOST01View.RECOST01RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is RECOST01View.RECOST01Table.RECOST01Row Then
                Return New RECOST01ST01View(CType(parentRow, RECOST01View.RECOST01Table.RECOST01Row), parentRelation)
            ElseIf TypeOf (parentRow) Is RECOST01ST01RowView Then
                Return New RECOST01ST01View(CType(parentRow, RECOST01ST01RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is RECOST01ST01Row Then
                Return New RECOST01ST01View(CType(parentRow, RECOST01ST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If

        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RECOST01ST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports SubTable, while the child CLASS_BERTable reports ValueTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property

        ''' <summary>
        ''' A typed row. Every property casts _container to RECOST01ST01Table, so using a row
        ''' outside such a table fails with an InvalidCastException.
        ''' </summary>
        Public Class RECOST01ST01Row
            Inherits ObroFen.Data.ModelRow


            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, RECOST01ST01Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, RECOST01ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](CType(_container, RECOST01ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, RECOST01ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](CType(_container, RECOST01ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, RECOST01ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, RECOST01ST01Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, RECOST01ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](CType(_container, RECOST01ST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, RECOST01ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, RECOST01ST01Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, RECOST01ST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property [CLASSCOMMENT] As String
                Get
                    Return [Get](CType(_container, RECOST01ST01Table).CLASSCOMMENTColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, RECOST01ST01Table).CLASSCOMMENTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Returns the child value row for this row, creating it when none exists. Reading this
            ''' property can therefore add a row to the CLASS_BER table, and so can reading
            ''' CLASS_BER or CLASS_BER_DESC, since both go through here.
            ''' </summary>
            Public ReadOnly Property [CLASS_BER_Row] As CLASS_BERTable.CLASS_BERRow
                Get
                    ' With Option Strict Off, the result is narrowed to CLASS_BERTable at run
                    ' time; a table of another type throws here.
                    Dim d As CLASS_BERTable = GetSafeChildTableProperties("CLASS_BER")
                    ' Looks up child rows by this row's PKEY in the index on REFPKEY. If several
                    ' children share the key, only the first one is used.
                    Dim d1 = d.IndexContainer.GetIndex(d.REFPKEYColumn).Rows(PKEY)
                    Dim result As CLASS_BERTable.CLASS_BERRow

                    If (d1.Count <> 0) Then
                        result = d1(0)
                    Else
                        ' NewRow already keys the row with its RowIdentifier through InitRow. The
                        ' next line replaces that key.
                        result = d.NewRow()

                        ' The "N" format gives 32 hex digits with no hyphens. REFPKEY is set
                        ' before AddRow so the new row is linked to this parent, and the index
                        ' lookup above will find it on the next read.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        d.AddRow(result)
                    End If

                    Return CType(result, CLASS_BERTable.CLASS_BERRow)
                End Get
            End Property


            ''' <summary>
            ''' The getter returns VALUEDB of the child row. The setter only writes when
            ''' CommonFunctions.Compare.String reports a difference. For example, setting "B" over
            ''' "A" writes "B" to both VALUEDB and VALUE and clears VALUE1 and VALUE2; setting "A"
            ''' over "A" changes nothing.
            ''' </summary>
            Public Property [CLASS_BER] As String
                Get
                    Dim rChild = CLASS_BER_Row
                    Return rChild.VALUEDB
                End Get
                Set(value As String)
                    Dim rChild = CLASS_BER_Row
                    If CommonFunctions.Compare.String(rChild.VALUEDB, value) = False Then
                        rChild.VALUEDB = value

                        rChild.VALUE = value

                        rChild.VALUE1 = Nothing
                        rChild.VALUE2 = Nothing
                    End If
                End Set
            End Property


            ''' <summary>
            ''' Returns VALUE. After a set through CLASS_BER, VALUE equals VALUEDB unless something
            ''' else writes VALUE afterwards.
            ''' </summary>
            Public ReadOnly Property [CLASS_BER_DESC] As String
                Get
                    Dim rChild = CLASS_BER_Row
                    Return rChild.VALUE
                End Get
            End Property


            Public Sub New(table As RECOST01ST01Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class


    ''' <summary>
    ''' Child value table. The constructor that takes a parent declares no relation itself; the link
    ''' to the parent is created by RECOST01ST01Table.
    ''' </summary>
    Public Class CLASS_BERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")

        Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")


        ''' <summary>
        ''' Same keying rule as the parent table: each new row starts with its RowIdentifier as key.
        ''' </summary>
        Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overloads Overrides Function NewRow() As ModelRowBase
            Return InitRow(New CLASS_BERRow(Me))
        End Function

        ''' <summary>
        ''' Used only by Clone. It gives a table with columns but no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CLASS_BER")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Unlike the parent table, this constructor builds no child tables, so CLASS_BER is a
        ''' leaf.
        ''' </summary>
        Public Sub New(parentTable As RECOST01ST01Table)
            MyBase.New("CLASS_BER", parentTable)


            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New CLASS_BERTable)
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
            ' Each "ColFunction" tag is set right after its column is added. Nothing in this class
            ' reads these tags.
            VALUE1Column.ExtendedProperties("ColFunction") = "ID"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "NODESDESC"

        End Sub


        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CLASS_BERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ValueTable
            End Get
        End Property

        ''' <summary>
        ''' A typed row for CLASS_BERTable. Like the parent row, it must live in a CLASS_BERTable or
        ''' its property casts fail.
        ''' </summary>
        Public Class CLASS_BERRow
            Inherits ObroFen.Data.ModelRow

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, CLASS_BERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CLASS_BERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property [REFPKEY] As String
                Get
                    Return [Get](CType(_container, CLASS_BERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CLASS_BERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property [IDX] As Integer
                Get
                    Return [Get](CType(_container, CLASS_BERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, CLASS_BERTable).IDXColumn, value)
                End Set
            End Property


            Public Property [VALUE] As String
                Get
                    Return [Get](CType(_container, CLASS_BERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CLASS_BERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property [VALUEFIC] As String
                Get
                    Return [Get](CType(_container, CLASS_BERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CLASS_BERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property [VALUEQMODE] As String
                Get
                    Return [Get](CType(_container, CLASS_BERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CLASS_BERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property [VALUEINFOCONDPARAM] As String
                Get
                    Return [Get](CType(_container, CLASS_BERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CLASS_BERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property [VALUEDB] As String
                Get
                    Return [Get](CType(_container, CLASS_BERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CLASS_BERTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property [VALUE1] As String
                Get
                    Return [Get](CType(_container, CLASS_BERTable).VALUE1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, CLASS_BERTable).VALUE1Column, value)
                End Set
            End Property

            Public Property [VALUE2] As String
                Get
                    Return [Get](CType(_container, CLASS_BERTable).VALUE2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, CLASS_BERTable).VALUE2Column, value)
                End Set
            End Property


            Public Sub New(table As CLASS_BERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Wrapper columns for the view. They stay Nothing until CreateColumns runs, so the read-only
    ''' properties below return Nothing before that.
    ''' </summary>
    Protected _CLASSCOMMENTColumn As ModelColumn(Of String, String)

    Protected _CLASS_BER_VALUEColumn As ModelColumn(Of String, String)

    Protected _CLASS_BER_VALUE1Column As ModelColumn(Of String, String)

    Protected _CLASS_BER_VALUE2Column As ModelColumn(Of String, String)

    Protected _CLASS_BER_VALUEDBColumn As ModelColumn(Of String, String)

    Protected _CLASS_BER_VALUEFICColumn As ModelColumn(Of String, String)

    Protected _CLASS_BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

    Protected _CLASS_BER_VALUEQMODEColumn As ModelColumn(Of String, String)


    Public ReadOnly Property [CLASSCOMMENTColumn] As ModelColumn(Of String, String)
        Get
            Return _CLASSCOMMENTColumn
        End Get
    End Property

    Public ReadOnly Property [CLASS_BER_VALUEColumn] As ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property [CLASS_BER_VALUE1Column] As ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property [CLASS_BER_VALUE2Column] As ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property [CLASS_BER_VALUEDBColumn] As ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property [CLASS_BER_VALUEFICColumn] As ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property [CLASS_BER_VALUEINFOCONDPARAMColumn] As ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property [CLASS_BER_VALUEQMODEColumn] As ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUEQMODEColumn
        End Get
    End Property


    ''' <summary>
    ''' Every constructor names the view "CLASSELEMENTS". They differ only in which parent row, if
    ''' any, and which relation are passed to the base.
    ''' </summary>
    Public Sub New(mt As RECOST01ST01Table)
        MyBase.New("CLASSELEMENTS", mt)

    End Sub

    Public Sub New(parentRow As RECOST01View.RECOST01RowView, relation As ModelRelation)
        MyBase.New("CLASSELEMENTS", parentRow, relation)
    End Sub

    Public Sub New(parentRow As RECOST01View.RECOST01Table.RECOST01Row, relation As ModelRelation)
        MyBase.New("CLASSELEMENTS", parentRow, relation)
    End Sub

    Public Sub New(parentRow As RECOST01ST01RowView, relation As ModelRelation)
        MyBase.New("CLASSELEMENTS", parentRow, relation)
    End Sub

    Public Sub New(parentRow As RECOST01ST01Table.RECOST01ST01Row, relation As ModelRelation)
        MyBase.New("CLASSELEMENTS", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Fetches both tables by name and casts them. If a name is missing or holds another type, this
    ''' fails before any column is built. Each view column wraps one source column under a new name.
    ''' Child columns get the "CLASS_BER_" prefix, and key and IDX columns are not exposed.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        Dim mt = CType(_tables.Value("RECOST01ST01"), RECOST01ST01Table)
        Dim mtKG = CType(_tables.Value("CLASS_BER"), CLASS_BERTable)

        _CLASSCOMMENTColumn = New ModelColumn(Of String, String)("CLASSCOMMENT", mt.CLASSCOMMENTColumn)
        Columns.Add(_CLASSCOMMENTColumn)


        ' The view column is named CLASS_BER_VALUE. The row view shows it under the display name
        ' "CLASS_BER_DESC", matching the table-row property that also reads VALUE.
        _CLASS_BER_VALUEColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUE", mtKG.VALUEColumn)
        Columns.Add(_CLASS_BER_VALUEColumn)

        _CLASS_BER_VALUE1Column = New ModelColumn(Of String, String)("CLASS_BER_VALUE1", mtKG.VALUE1Column)
        Columns.Add(_CLASS_BER_VALUE1Column)

        _CLASS_BER_VALUE2Column = New ModelColumn(Of String, String)("CLASS_BER_VALUE2", mtKG.VALUE2Column)
        Columns.Add(_CLASS_BER_VALUE2Column)

        ' The view column is named CLASS_BER_VALUEDB. The row view shows it under the display name
        ' "CLASS_BER", matching the table-row property that reads VALUEDB.
        _CLASS_BER_VALUEDBColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEDB", mtKG.VALUEDBColumn)
        Columns.Add(_CLASS_BER_VALUEDBColumn)

        _CLASS_BER_VALUEFICColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEFIC", mtKG.VALUEFICColumn)
        Columns.Add(_CLASS_BER_VALUEFICColumn)

        _CLASS_BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEINFOCONDPARAM", mtKG.VALUEINFOCONDPARAMColumn)
        Columns.Add(_CLASS_BER_VALUEINFOCONDPARAMColumn)

        _CLASS_BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CLASS_BER_VALUEQMODE", mtKG.VALUEQMODEColumn)
        Columns.Add(_CLASS_BER_VALUEQMODEColumn)

    End Sub


    ''' <summary>
    ''' Wraps an inner table row in a typed row view. The cast requires the inner row to be a
    ''' RECOST01ST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New RECOST01ST01RowView(Me, CType(innerRow, RECOST01ST01Table.RECOST01ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(RECOST01ST01RowView)
        End Get
    End Property


    Partial Public Class RECOST01ST01RowView
        Inherits ModelRowView

        <System.ComponentModel.DisplayName("CLASSCOMMENT")>
        Public Property [CLASSCOMMENT] As String
            Get
                Return [Get](CType(_container, RECOST01ST01View).CLASSCOMMENTColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, RECOST01ST01View).CLASSCOMMENTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name differs from the property name. It shows VALUE under the same name as
        ''' the table row's CLASS_BER_DESC property.
        ''' </summary>
        <System.ComponentModel.DisplayName("CLASS_BER_DESC")>
        Public Property [CLASS_BER_VALUE] As String
            Get
                Return [Get](CType(_container, RECOST01ST01View).CLASS_BER_VALUEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, RECOST01ST01View).CLASS_BER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CLASS_BER_VALUE1")>
        Public Property [CLASS_BER_VALUE1] As String
            Get
                Return [Get](CType(_container, RECOST01ST01View).CLASS_BER_VALUE1Column)
            End Get
            Set(value As String)
                [Set](CType(_container, RECOST01ST01View).CLASS_BER_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CLASS_BER_VALUE2")>
        Public Property [CLASS_BER_VALUE2] As String
            Get
                Return [Get](CType(_container, RECOST01ST01View).CLASS_BER_VALUE2Column)
            End Get
            Set(value As String)
                [Set](CType(_container, RECOST01ST01View).CLASS_BER_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name "CLASS_BER" labels the VALUEDB column, mirroring the table row's
        ''' CLASS_BER property.
        ''' </summary>
        <System.ComponentModel.DisplayName("CLASS_BER")>
        Public Property [CLASS_BER_VALUEDB] As String
            Get
                Return [Get](CType(_container, RECOST01ST01View).CLASS_BER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, RECOST01ST01View).CLASS_BER_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("CLASS_BER_VALUEFIC")>
        Public Property [CLASS_BER_VALUEFIC] As String
            Get
                Return [Get](CType(_container, RECOST01ST01View).CLASS_BER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, RECOST01ST01View).CLASS_BER_VALUEFICColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' Like the other wrapper properties, this one works only once CreateColumns has assigned
        ''' the column; before that the getter passes Nothing to [Get].
        ''' </summary>
        <System.ComponentModel.DisplayName("CLASS_BER_VALUEINFOCONDPARAM")>
        Public Property [CLASS_BER_VALUEINFOCONDPARAM] As String
            Get
                Return [Get](CType(_container, RECOST01ST01View).CLASS_BER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, RECOST01ST01View).CLASS_BER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The last wrapped child column. The view has no wrapper for the child's PKEY, REFPKEY or
        ''' IDX.
        ''' </summary>
        <System.ComponentModel.DisplayName("CLASS_BER_VALUEQMODE")>
        Public Property [CLASS_BER_VALUEQMODE] As String
            Get
                Return [Get](CType(_container, RECOST01ST01View).CLASS_BER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, RECOST01ST01View).CLASS_BER_VALUEQMODEColumn, value)
            End Set
        End Property

    End Class

End Class

End Namespace
