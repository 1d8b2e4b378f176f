' Describes the record set named "VZDF_VZDFST02". VZDFST02Table holds the header rows under a VZDF
' parent, and FEGRUIDTable is a child table joined to them through REFPKEY = PKEY. VZDFST02View is
' built over that table or under a parent row. It exposes five FEGRUID columns flattened into each
' view row, which VZDFST02RowView reads and writes. Each header row reaches its FEGRUID child
' through FEGRUID_Row. That property finds the child through an index on REFPKEY, or creates and
' adds one on first access. So even reading FEGRUID or FEGRUID_DESC can add a child row.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.SystemHelper
Imports PatConstants
Imports ObroFen
Imports ObroFen.Common
Imports System.Drawing


Namespace BaseTypes.PO.VZDF

Partial Public Class VZDFST02View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

    ''' <summary>
    ''' View-level columns, one per FEGRUID value column. They stay Nothing until CreateColumns
    ''' runs, and the accessor properties below just return them.
    ''' </summary>
    Protected _FEGRUID_VALUEColumn As ModelColumn(Of String, String)
    Protected _FEGRUID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FEGRUID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FEGRUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FEGRUID_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

    ''' <summary>
    ''' Builds a view over every row of the given table, with no parent row to narrow it.
    ''' </summary>
    Public Sub New(mt As VZDFST02Table)
        MyBase.New("VZDF_VZDFST02", mt)
    End Sub

    ''' <summary>
    ''' These four overloads build a view scoped to a parent row through the given relation. They
    ''' differ only in the static type of the parent, which lets CreateView pick one without a cast
    ''' to a common base.
    ''' </summary>
    Public Sub New(parentRow As VZDFView.VZDFRowView, relation As ModelRelation)
        MyBase.New("VZDF_VZDFST02", parentRow, relation)
    End Sub

    Public Sub New(parentRow As VZDFView.VZDFTable.VZDFRow, relation As ModelRelation)
        MyBase.New("VZDF_VZDFST02", parentRow, relation)
    End Sub

    Public Sub New(parentRow As VZDFST02RowView, relation As ModelRelation)
        MyBase.New("VZDF_VZDFST02", parentRow, relation)
    End Sub

    Public Sub New(parentRow As VZDFST02Table.VZDFST02Row, relation As ModelRelation)
        MyBase.New("VZDF_VZDFST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Flattens the child table's value columns into this view. Each view column wraps the matching
    ''' FEGRUIDTable column, so the view can show the child's data as if it sat in the header row.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The DirectCast throws InvalidCastException if the entry stored under "FEGRUID" is not a
        ' FEGRUIDTable.
        Dim ft_FEGRUID = DirectCast(_tables.Value("FEGRUID"), FEGRUIDTable)

#Region "FEGRUIDTable columns"

        ' Each view column name is the child table name plus "_" plus the child column name. For
        ' example, VALUEFIC becomes "FEGRUID_VALUEFIC". VZDFST02RowView reaches these columns
        ' through the matching accessor properties.
        _FEGRUID_VALUEColumn = New ModelColumn(Of String, String)("FEGRUID_VALUE", ft_FEGRUID.VALUEColumn)
        Columns.Add(_FEGRUID_VALUEColumn)

        _FEGRUID_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEFIC", ft_FEGRUID.VALUEFICColumn)
        Columns.Add(_FEGRUID_VALUEFICColumn)

        _FEGRUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEQMODE", ft_FEGRUID.VALUEQMODEColumn)
        Columns.Add(_FEGRUID_VALUEQMODEColumn)

        _FEGRUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEINFOCONDPARAM", ft_FEGRUID.VALUEINFOCONDPARAMColumn)
        Columns.Add(_FEGRUID_VALUEINFOCONDPARAMColumn)

        _FEGRUID_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEDB", ft_FEGRUID.VALUEDBColumn)
        Columns.Add(_FEGRUID_VALUEDBColumn)

#End Region

    End Sub

#Region "Column Property Accessors"

    Public ReadOnly Property FEGRUID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FEGRUID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FEGRUID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FEGRUID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FEGRUID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FEGRUID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property FEGRUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FEGRUID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FEGRUID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FEGRUID_VALUEDBColumn
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps a table row in a VZDFST02RowView bound to this view. The inner row must be a
    ''' VZDFST02Row, or the DirectCast throws.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New VZDFST02RowView(Me, DirectCast(innerRow, VZDFST02Table.VZDFST02Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(VZDFST02RowView)
        End Get
    End Property


#Region "ModelTable VZDFST02"

    ''' <summary>
    ''' Header-level table named "VZDFST02" with six columns, PKEY being the primary key. When built
    ''' under a VZDF parent, it owns the FEGRUID child table and the relation to it.
    ''' </summary>
    Public Class VZDFST02Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)

#End Region

        ''' <summary>
        ''' Bare constructor used only by Clone. It adds the columns but creates no child table and
        ''' no relation, so a clone has no FEGRUID table of its own from this code.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VZDFST02")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Normal constructor under a VZDF parent table. The order of steps is columns, then child
        ''' tables, then relations, then InitClass.
        ''' </summary>
        Public Sub New(parentTable As VZDFView.VZDFTable)
            MyBase.New("VZDFST02", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")

            AddColumns()

            ' The child table must exist before CreateRelation runs, because the relation looks up
            ' the "FEGRUID" table's REFPKEY column by name.
            CreateChildTables()

#Region "Create Relations"

            ' Joins this table's PKEY to FEGRUID.REFPKEY. FEGRUID_Row fills REFPKEY with the
            ' parent's PKEY, so the link holds for rows it creates.
            CreateRelation("VZDFST02_FEGRUID", Columns.Column("PKEY"), Column("FEGRUID", "REFPKEY"), True)

#End Region

            InitClass()
        End Sub

        ''' <summary>
        ''' Clones into a table made with the bare constructor, so child tables and relations are
        ''' not rebuilt here.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New VZDFST02Table())
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
        End Sub

        Protected Overridable Sub CreateChildTables()

#Region "Create Child Tables"

            Dim ft_FEGRUID = New FEGRUIDTable(Me)

#End Region

        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. A missing parent gives a
        ''' view over the whole table. Each of the four known row types gives a view scoped through
        ''' parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New VZDFST02View(Me)
            If TypeOf parentRow Is VZDFView.VZDFRowView Then Return New VZDFST02View(DirectCast(parentRow, VZDFView.VZDFRowView), parentRelation)
            If TypeOf parentRow Is VZDFView.VZDFTable.VZDFRow Then Return New VZDFST02View(DirectCast(parentRow, VZDFView.VZDFTable.VZDFRow), parentRelation)
            If TypeOf parentRow Is VZDFST02RowView Then Return New VZDFST02View(DirectCast(parentRow, VZDFST02RowView), parentRelation)
            If TypeOf parentRow Is VZDFST02Table.VZDFST02Row Then Return New VZDFST02View(DirectCast(parentRow, VZDFST02Table.VZDFST02Row), parentRelation)

            ' Any other parent row type falls through to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Sets the new row's primary key to its RowIdentifier, so a row from NewRow has a key
        ''' before it is added anywhere.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New VZDFST02Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VZDFST02Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Header
            End Get
        End Property

        ''' <summary>
        ''' Typed row. Every accessor casts _container to VZDFST02Table, so the row must belong to
        ''' that table.
        ''' </summary>
        Public Class VZDFST02Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As VZDFST02Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, VZDFST02Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VZDFST02Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](DirectCast(_container, VZDFST02Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VZDFST02Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](DirectCast(_container, VZDFST02Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VZDFST02Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, VZDFST02Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VZDFST02Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](DirectCast(_container, VZDFST02Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, VZDFST02Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, VZDFST02Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, VZDFST02Table).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Get-or-create accessor for the single FEGRUID child of this row. It looks for child
            ''' rows whose REFPKEY equals this row's PKEY and returns the first one found. If none
            ''' exists, it builds a new child, links it, and adds it to the child table. For
            ''' example, for PKEY "K1" with no child, the first read adds a row with REFPKEY "K1",
            ''' and later reads find that row through the index.
            ''' </summary>
            Public ReadOnly Property FEGRUID_Row() As FEGRUIDTable.FEGRUIDRow
                Get
                    Dim ft_FEGRUID = DirectCast(GetSafeChildTableProperties("FEGRUID"), FEGRUIDTable)

                    ' Index lookup on REFPKEY with this row's PKEY as the key. If several children
                    ' share the key, only the first is used.
                    Dim resultBase = ft_FEGRUID.IndexContainer.GetIndex(New ModelColumn() {ft_FEGRUID.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
                    Dim result As FEGRUIDTable.FEGRUIDRow

                    If resultBase.Count <> 0 Then
                        result = DirectCast(resultBase(0), FEGRUIDTable.FEGRUIDRow)
                    Else
                        result = DirectCast(ft_FEGRUID.NewRow(), FEGRUIDTable.FEGRUIDRow)
                        ' Overwrites the RowIdentifier key that InitRow gave the new row with a
                        ' fresh GUID in "N" format: 32 hex digits with no hyphens.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY

                        ' Adding the row makes the REFPKEY index return it on the next read, so no
                        ' second child is created for the same PKEY.
                        ft_FEGRUID.AddRow(result)
                    End If

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' The stored value is kept in the child's VALUEDB column. The getter goes through
            ''' FEGRUID_Row, so reading it can create the child row.
            ''' </summary>
            Public Property FEGRUID As String
                Get
                    Return FEGRUID_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row = FEGRUID_Row
                    ' Writes only when the new value differs by Compare.String. It then sets both
                    ' VALUEDB and VALUE, so FEGRUID_DESC matches the stored value after a real
                    ' change. Setting an equal value leaves VALUE untouched, even if VALUE was
                    ' changed separately.
                    If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Reads the child's VALUE column. Like FEGRUID, it creates the child row if none
            ''' exists yet.
            ''' </summary>
            Public ReadOnly Property FEGRUID_DESC As String
                Get
                    Return FEGRUID_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Child table "FEGRUID", marked as TableData, with a primary key, the REFPKEY link to the
    ''' header row, an IDX, and five string value columns. It builds no child tables or relations of
    ''' its own.
    ''' </summary>
    Public Class FEGRUIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

        ''' <summary>
        ''' Bare constructor used by Clone. It differs from the parent constructor only in not
        ''' passing a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FEGRUID")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()

            InitClass()
        End Sub

        Public Sub New(parentTable As VZDFST02Table)
            MyBase.New("FEGRUID", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FEGRUIDTable())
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
        End Sub

        ''' <summary>
        ''' Same rule as the header table: a new child row gets its RowIdentifier as its key.
        ''' FEGRUID_Row then replaces that key with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FEGRUIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(FEGRUIDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.TableData
            End Get
        End Property

        Public Class FEGRUIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As FEGRUIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, FEGRUIDTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, FEGRUIDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, FEGRUIDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, FEGRUIDTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, FEGRUIDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, FEGRUIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, FEGRUIDTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, FEGRUIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, FEGRUIDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, FEGRUIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, FEGRUIDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, FEGRUIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, FEGRUIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, FEGRUIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, FEGRUIDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, FEGRUIDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

    Partial Public Class VZDFST02RowView
        Inherits ModelRowView

        ''' <summary>
        ''' The display names mirror the table row's properties. FEGRUID_VALUE (VALUE) is shown as
        ''' "FEGRUID_DESC", and FEGRUID_VALUEDB below is shown as "FEGRUID", the same as
        ''' FEGRUID_DESC and FEGRUID on VZDFST02Row.
        ''' </summary>
        <System.ComponentModel.DisplayName("FEGRUID_DESC")>
        Public Property FEGRUID_VALUE As String
            Get
                Return [Get](Of String)(DirectCast(_container, VZDFST02View).FEGRUID_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, VZDFST02View).FEGRUID_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FEGRUID_VALUEFIC")>
        Public Property FEGRUID_VALUEFIC As String
            Get
                Return [Get](Of String)(DirectCast(_container, VZDFST02View).FEGRUID_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, VZDFST02View).FEGRUID_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FEGRUID_VALUEQMODE")>
        Public Property FEGRUID_VALUEQMODE As String
            Get
                Return [Get](Of String)(DirectCast(_container, VZDFST02View).FEGRUID_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, VZDFST02View).FEGRUID_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FEGRUID_VALUEINFOCONDPARAM")>
        Public Property FEGRUID_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(_container, VZDFST02View).FEGRUID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, VZDFST02View).FEGRUID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Writing here goes straight to the VALUEDB view column. Unlike the FEGRUID row property,
        ''' it does not also copy the value into VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("FEGRUID")>
        Public Property FEGRUID_VALUEDB As String
            Get
                Return [Get](Of String)(DirectCast(_container, VZDFST02View).FEGRUID_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, VZDFST02View).FEGRUID_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class

End Namespace
