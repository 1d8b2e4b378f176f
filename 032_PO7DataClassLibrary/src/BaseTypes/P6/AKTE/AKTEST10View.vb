' Defines a model view named "AKTE_AKTEST10" that shows the rows of the AKTEST10 table together
' with their child row in an ID table as one flat set of six string view columns. AKTEST10Table
' keeps PKEY, REFPKEY, REFPKEYMAIN, IDX and VALUE per row. When it is built under an AKTE parent
' table, it also creates an IDTable and a relation "AKTEST10_ID" from its PKEY to the ID table's
' REFPKEY. Each AKTEST10Row reaches its single ID child through ID_Row, which creates that child
' with a fresh GUID key when none exists, so merely reading ID or ID_DESC can add a row. The
' view's CreateColumns binds its columns to both tables' columns, NewRow wraps each inner row in
' an AKTEST10RowView whose properties read and write through those view columns, and CreateView
' picks the constructor that matches the runtime type of the parent row.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEST10View
Inherits ObroFen.Data.Specialized.ModelView

#Region " ctors "
    ''' <summary>
    ''' Builds a view over the table with no parent row; each constructor passes the same view name
    ''' "AKTE_AKTEST10" to the base class.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST10Table)
        MyBase.New("AKTE_AKTEST10", mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads take an AKTE row view, an AKTE row, an AKTEST10 row view or an
    ''' AKTEST10 row, matching one by one the branches of AKTEST10Table.CreateView, which chooses
    ''' among them by the parent's runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST10", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST10", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST10RowView, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST10", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST10Table.AKTEST10Row, ByVal relation As ModelRelation)
        MyBase.New("AKTE_AKTEST10", parentRow, relation)
    End Sub
#End Region

#Region " Columns "
#Region " Variables "
''' <summary>
''' These view columns are assigned only in CreateColumns, so the matching read-only properties
''' below return Nothing until that method has run.
''' </summary>
Protected _AKTEST10_VALUEColumn As ModelColumn(Of String, String)
Protected _ID_VALUEColumn As ModelColumn(Of String, String)
Protected _ID_VALUEFICColumn As ModelColumn(Of String, String)
Protected _ID_VALUEQMODEColumn As ModelColumn(Of String, String)
Protected _ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
Protected _ID_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

    ''' <summary>
    ''' Looks up both tables in _tables by the names "AKTEST10" and "ID"; the CType casts throw
    ''' InvalidCastException if an entry found there has another type.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim t As AKTEST10Table = CType(_tables.Value("AKTEST10"), AKTEST10Table)
        Dim tID As IDTable = CType(_tables.Value("ID"), IDTable)
        ' Only the first view column comes from the AKTEST10 table (its VALUE column); the other
        ' five are bound to columns of the ID table, and each is added to Columns right after it
        ' is built, in this order.
        _AKTEST10_VALUEColumn = New ModelColumn(Of String, String)("AKTEST10_VALUE", t.VALUEColumn)
        Columns.Add(_AKTEST10_VALUEColumn)
        _ID_VALUEColumn = New ModelColumn(Of String, String)("ID_VALUE", tID.VALUEColumn)
        Columns.Add(_ID_VALUEColumn)
        _ID_VALUEFICColumn = New ModelColumn(Of String, String)("ID_VALUEFIC", tID.VALUEFICColumn)
        Columns.Add(_ID_VALUEFICColumn)
        _ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ID_VALUEQMODE", tID.VALUEQMODEColumn)
        Columns.Add(_ID_VALUEQMODEColumn)
        _ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ID_VALUEINFOCONDPARAM", tID.VALUEINFOCONDPARAMColumn)
        Columns.Add(_ID_VALUEINFOCONDPARAMColumn)
        _ID_VALUEDBColumn = New ModelColumn(Of String, String)("ID_VALUEDB", tID.VALUEDBColumn)
        Columns.Add(_ID_VALUEDBColumn)
    End Sub

    Public ReadOnly Property AKTEST10_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _AKTEST10_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ID_VALUEDBColumn
        End Get
    End Property

#End Region

#Region " NewRow "
    ''' <summary>
    ''' Each inner row is cast to AKTEST10Row before it is wrapped, so an inner row of any other
    ''' type makes this throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST10RowView(Me, CType(innerRow, AKTEST10Table.AKTEST10Row))
    End Function

    ''' <summary>
    ''' Reports the row view type, while AKTEST10Table.RowType reports the inner row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(AKTEST10RowView)
        End Get
    End Property
#End Region

#Region " Tables "
#Region " AKTEST10Table "
    ''' <summary>
    ''' Holds the AKTEST10 rows; under an AKTE parent it also owns the ID child table and the
    ''' relation to it.
    ''' </summary>
    Public Class AKTEST10Table
    Inherits ObroFen.Data.Specialized.ModelTable

#Region " Row "
        ''' <summary>
        ''' Typed row whose properties cast _container to AKTEST10Table to reach that table's own
        ''' column objects.
        ''' </summary>
        Public Class AKTEST10Row
        Inherits ModelRow

            Public Sub New(ByVal table As AKTEST10Table)
                MyBase.New(table)
            End Sub
#Region " ST10 columns "

            ''' <summary>
            ''' Primary key of the row; InitRow fills it from RowIdentifier when the table creates
            ''' the row, and ID children point back to it through their REFPKEY.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST10Table).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, AKTEST10Table).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST10Table).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, AKTEST10Table).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST10Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, AKTEST10Table).REFPKEYMAINColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The IDX column is declared with 0 as its second constructor argument, where the
            ''' string columns pass Nothing.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, AKTEST10Table).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, AKTEST10Table).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST10Table).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, AKTEST10Table).VALUEColumn, Value)
                End Set
            End Property

#End Region

#Region " Child Rows"
            '            definition child_single VALUE ID/ @REFPKEY = %.i.{PKEY}[1]#
            Public ReadOnly Property ID_Row() As IDTable.IDRow
                Get
                    ' The child table is fetched by its name "ID", the name IDTable passes to its
                    ' base constructor.
                    Dim ChildTable As IDTable = CType(GetSafeChildTableProperties("ID"), IDTable)
                    ' Uses the ID table's index on REFPKEY to collect the child rows whose REFPKEY
                    ' equals this row's PKEY.
                    Dim coll As ModelRowCollection = _
                        ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(Me.PKEY)
                    ' With no child yet, one is created on read: for a row whose PKEY is "A1", a
                    ' new IDRow gets a new key, REFPKEY "A1" and is added to the ID table, so ID
                    ' and ID_DESC always have a row to read.
                    If coll.Count = 0 Then
                        ID_Row = CType(ChildTable.NewRow(), IDTable.IDRow)
                        ' Overwrites the key that IDTable.InitRow set from RowIdentifier with a
                        ' new GUID in "N" format, which is 32 hex digits without hyphens.
                        ID_Row.PKEY = System.Guid.NewGuid.ToString("N")
                        ID_Row.REFPKEY = Me.PKEY
                        ChildTable.AddRow(ID_Row)
                    Else
                        ' If several children share this REFPKEY, only the first one in the
                        ' collection is used.
                        ID_Row = CType(coll(0), IDTable.IDRow)
                    End If
                End Get
            End Property

            ''' <summary>
            ''' The visible ID is stored in the child's VALUEDB; reading it can create the child row
            ''' through ID_Row.
            ''' </summary>
            Public Property ID() As String
                Get
                    Return ID_Row.VALUEDB
                End Get
                Set(ByVal Value As String)
                    ' The With block evaluates ID_Row once, so the lookup, and any creation of the
                    ' child, happens once per assignment.
                    With ID_Row
                        ' Writes only when the comparison reports the old and new strings as not
                        ' equal, so setting the current value again leaves the child unchanged.
                        If Not CommonFunctions.Compare.String.Invoke _
                            (.VALUEDB, Value) Then
                            ' VALUEDB and VALUE get the same string, so ID_DESC reads the newly
                            ' set ID right after the assignment.
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE; like ID, it creates the child row if none exists yet.
            ''' </summary>
            Public ReadOnly Property ID_DESC() As String
                Get
                    Return ID_Row.VALUE
                End Get
            End Property
#End Region

        End Class
#End Region

#Region " Columns "
        ''' <summary>
        ''' The columns are instance fields, so each table instance, clones included, has its own
        ''' column objects; only PKEY is flagged as the primary key.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("PKEY", Nothing) With _
                        {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = _
                        New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUE", Nothing)
#End Region

#Region " ctors "
        ''' <summary>
        ''' Parameterless constructor used by Clone; it adds the columns but creates neither the ID
        ''' child table nor the relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST10")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The steps run in this order because the relation uses this table's PKEY column and the
        ''' ID table's REFPKEY column, so both the columns and the child table must exist before
        ''' CreateRelation.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New("AKTEST10", parentTable)
            AddColumns()
            CreateChildTables()
            CreateRelation("AKTEST10_ID", _
                           Columns.Column("PKEY"), _
                           Column("ID", "REFPKEY"), True)

            InitClass()
        End Sub
#End Region


        ''' <summary>
        ''' Passes a new table built with the parameterless constructor to InitClone and returns
        ''' what InitClone returns.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return InitClone(New AKTEST10Table)
        End Function

#Region " Add/deleet/move Column "
        ''' <summary>
        ''' Adds the five columns in a fixed order; both constructors call it before InitClass.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
        End Sub
#End Region

#Region " Relations "
        ''' <summary>
        ''' Builds an IDTable with this table as its parent; it is Overridable, so a derived table
        ''' can supply other child tables.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim idTable As New IDTable(Me)
        End Sub
#End Region

#Region " View  "
        ''' <summary>
        ''' A Nothing parent gives a view over this table alone; otherwise the first matching type
        ''' test picks the constructor, and unmatched parent types go to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                             ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New AKTEST10View(Me)
            ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New AKTEST10View(CType(parentRow, AKTEView.AKTERowView), _
                                        parentRelation)
            ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST10View(CType(parentRow, AKTEView.AKTETable.AKTERow), _
                                        parentRelation)
            ElseIf TypeOf parentRow Is AKTEST10RowView Then
                Return New AKTEST10View(CType(parentRow, AKTEST10RowView), _
                                        parentRelation)
            ElseIf TypeOf parentRow Is AKTEST10Table.AKTEST10Row Then
                Return New AKTEST10View(CType(parentRow, AKTEST10Table.AKTEST10Row), _
                                        parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
#End Region

#Region " Init Row "
        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary key column, so each row created through
        ''' NewRow starts with a key.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
#End Region

#Region " NewRow "
        ''' <summary>
        ''' Creates a new row with default
        ''' values assigned to each column of this table.
        ''' </summary>
        ''' <returns>A new row with default values assigned to each column</returns>
        Public Overrides Function NewRow() As ModelRowBase
            ' Creates the typed row and passes it through InitRow before returning it, so callers
            ' get a row whose key is already filled.
            Return Me.InitRow(New AKTEST10Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEST10Row)
            End Get
        End Property
#End Region


        ''' <summary>
        ''' Reports this table as SingleValue, while IDTable reports FreeContainer.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.SingleValue
            End Get
        End Property
    End Class

#End Region

#Region " IDTable "
    ''' <summary>
    ''' Child table of AKTEST10Table; its rows are linked to a parent row by REFPKEY = parent PKEY.
    ''' </summary>
    Public Class IDTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region " Row "
        ''' <summary>
        ''' Typed row whose properties cast _container to IDTable to reach that table's own column
        ''' objects.
        ''' </summary>
        Public Class IDRow
        Inherits ModelRow

            Public Sub New(ByVal table As IDTable)
                MyBase.New(table)
            End Sub
#Region " Columns "
            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, IDTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, IDTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, IDTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, IDTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, IDTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, IDTable).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is read as ID_DESC by the parent row and is overwritten together with VALUEDB
            ''' whenever the parent's ID is set.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, IDTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, IDTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, IDTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, IDTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, IDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, IDTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, IDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, IDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB holds what the parent row exposes as ID.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, IDTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, IDTable).VALUEDBColumn, Value)
                End Set
            End Property
#End Region

        End Class

#End Region

#Region " Columns "
        ''' <summary>
        ''' PKEY is the primary key, and REFPKEY holds the PKEY of the owning AKTEST10 row; the
        ''' parent's ID_Row looks rows up by this column.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region " ctors "
        ''' <summary>
        ''' Parameterless constructor used by Clone; it adds the columns but has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ID")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Registers the table under the name "ID" with the AKTEST10 table as its parent;
        ''' AKTEST10Row.ID_Row fetches it by that name.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST10Table)
            MyBase.New("ID", parentTable)
            AddColumns()
            InitClass()
        End Sub
#End Region

#Region " Clone "
        ''' <summary>
        ''' Passes a new parameterless IDTable to InitClone and returns its result.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Return InitClone(New IDTable)
        End Function
#End Region

#Region " Add/deleet/move Column "
        ''' <summary>
        ''' Adds the eight columns in a fixed order; both constructors call it before InitClass.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub
#End Region

#Region " Init Row "
        ''' <summary>
        ''' Fills the primary key from RowIdentifier; AKTEST10Row.ID_Row then replaces that key with
        ''' a GUID for the children it creates.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
#End Region

#Region " NewRow "
        ''' <summary>
        ''' Creates a new row with default
        ''' values assigned to each column of this table.
        ''' </summary>
        ''' <returns>A new row with default values assigned to each column</returns>
        Public Overrides Function NewRow() As ModelRowBase
            ' Creates the typed row and runs InitRow on it before returning it.
            Return Me.InitRow(New IDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(IDRow)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Reports this table as FreeContainer, unlike the SingleValue parent table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.FreeContainer
            End Get
        End Property
    End Class
#End Region

#End Region

#Region "AKTEST10RowView"
    Partial Public Class AKTEST10RowView
        Inherits ModelRowView

        ''' <summary>
        ''' Reads and writes through the view column bound to the AKTEST10 table's VALUE column and
        ''' is shown under the display name "AKTEST10_DESC".
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("AKTEST10_DESC")> _
        Public Property AKTEST10_VALUE() As String
            Get
                Return [Get](Of String)(CType(_container, AKTEST10View).AKTEST10_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, AKTEST10View).AKTEST10_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bound to the ID table's VALUE column, the same value the inner row exposes as ID_DESC,
        ''' and it carries that display name.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("ID_DESC")> _
        Public Property ID_VALUE() As String
            Get
                Return [Get](Of String)(CType(_container, AKTEST10View).ID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, AKTEST10View).ID_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Each of these ID_ properties goes through the view column of the same name set up in
        ''' CreateColumns, which maps to the ID table column without the "ID_" prefix.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("ID_VALUEFIC")> _
        Public Property ID_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(_container, AKTEST10View).ID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, AKTEST10View).ID_VALUEFICColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("ID_VALUEQMODE")> _
        Public Property ID_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(_container, AKTEST10View).ID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, AKTEST10View).ID_VALUEQMODEColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("ID_VALUEINFOCONDPARAM")> _
        Public Property ID_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(_container, AKTEST10View).ID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, AKTEST10View).ID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bound to VALUEDB and shown as "ID", matching the inner row's ID property; a write here
        ''' sets only VALUEDB, while AKTEST10Row.ID also copies the value into VALUE.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("ID")> _
        Public Property ID_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(_container, AKTEST10View).ID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, AKTEST10View).ID_VALUEDBColumn, value)
            End Set
        End Property
    End Class
#End Region
End Class
End Namespace
