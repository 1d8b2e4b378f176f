' Defines a typed table of eight columns and a view over it that exposes five of those columns as
' string properties. VUZZUOBERTable registers its column fields and creates VUZZUOBERRow objects,
' whose properties read and write those columns. It also writes each new row's identifier into the
' primary-key column. CreateView builds a VUZZUOBERView that is rooted either at the table or
' under a parent row of the IDSF or VUZZUOBER types. The view's CreateColumns maps each VUZZUOBER_
' column onto a table column, and rows reaching the view are wrapped as VUZZUOBERRowView. Those
' wrapped rows read and write through the mapped columns, which stay Nothing until CreateColumns
' has run.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports ObroFen.Collections.Generic
Namespace BaseTypes.P6.IDSF
Partial Public Class VUZZUOBERView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' The table is registered under the name "VUZZUOBER", and CreateColumns in the view looks it
    ''' up by this same key, so the two strings must stay equal.
    ''' </summary>
    Public Class VUZZUOBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' PKEY is the only column flagged IsPKey, which makes it the column that InitRow fills
        ''' with the row identifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of [String]) = New ModelColumn(Of [String])("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of [String]) = New ModelColumn(Of [String])("REFPKEY", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' IDX is the only non-string column, so its default is 0 rather than Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As ModelColumn(Of [String]) = New ModelColumn(Of [String])("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As ModelColumn(Of [String]) = New ModelColumn(Of [String])("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of [String]) = New ModelColumn(Of [String])("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of [String]) = New ModelColumn(Of [String])("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As ModelColumn(Of [String]) = New ModelColumn(Of [String])("VALUEDB", Nothing, New ModelColumnFilter() {})

        ''' <summary>
        ''' Clone uses this constructor, so a cloned table is built without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VUZZUOBER")

            ' VB runs the column field initializers after MyBase.New returns, so the base
            ' constructor cannot see these columns. They are only added to Columns here, before
            ' InitClass runs.
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' This constructor attaches the table under an IDSF table, with the same column set as the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(parentTable As IDSFView.IDSFTable)
            MyBase.New("VUZZUOBER", parentTable)

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' The fresh instance comes from the protected parameterless constructor and is passed to
        ''' InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New VUZZUOBERTable())
        End Function

        ''' <summary>
        ''' The order of these Add calls sets the order of the columns in Columns.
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

        ''' <summary>
        ''' The branches test the parent row's runtime type in turn, and each one calls the view
        ''' constructor that takes exactly that type. Any other parent type falls through to the
        ''' base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, the view is rooted directly on this table, with no relation
            ' applied.
            If parentRow Is Nothing Then
                Return New VUZZUOBERView(Me)
            End If
            If TypeOf parentRow Is IDSFView.IDSFRowView Then
                Return New VUZZUOBERView(DirectCast(parentRow, IDSFView.IDSFRowView), parentRelation)
            End If
            If TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
                Return New VUZZUOBERView(DirectCast(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
            End If
            If TypeOf parentRow Is VUZZUOBERRowView Then
                Return New VUZZUOBERView(DirectCast(parentRow, VUZZUOBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is VUZZUOBERTable.VUZZUOBERRow Then
                Return New VUZZUOBERView(DirectCast(parentRow, VUZZUOBERTable.VUZZUOBERRow), parentRelation)
            End If
            ' Parent rows of any type not listed above are left to ModelTable's default view
            ' creation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Protected Overloads Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Each new row gets its own RowIdentifier as its primary key. For example, a row whose
            ' identifier is "R1" starts with PKEY = "R1" until the caller overwrites it.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow passes every new row through InitRow before returning it, so no row leaves
            ' NewRow without a key.
            Return InitRow(New VUZZUOBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VUZZUOBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.DEFAULT
            End Get
        End Property

        ''' <summary>
        ''' The typed properties below each cast _container to VUZZUOBERTable. DirectCast throws
        ''' InvalidCastException if the row's container is of any other type.
        ''' </summary>
        Public Class VUZZUOBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As VUZZUOBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As [String]
                Get
                    Return [Get](DirectCast(_container, VUZZUOBERTable).PKEYColumn)
                End Get
                Set(value As [String])
                    [Set](DirectCast(_container, VUZZUOBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As [String]
                Get
                    Return [Get](DirectCast(_container, VUZZUOBERTable).REFPKEYColumn)
                End Get
                Set(value As [String])
                    [Set](DirectCast(_container, VUZZUOBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    ' IDX goes through the Integer column, so a row that was never set reads as
                    ' that column's default of 0.
                    Return [Get](DirectCast(_container, VUZZUOBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, VUZZUOBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As [String]
                Get
                    Return [Get](DirectCast(_container, VUZZUOBERTable).VALUEColumn)
                End Get
                Set(newValue As [String])
                    [Set](DirectCast(_container, VUZZUOBERTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC As [String]
                Get
                    Return [Get](DirectCast(_container, VUZZUOBERTable).VALUEFICColumn)
                End Get
                Set(value As [String])
                    [Set](DirectCast(_container, VUZZUOBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As [String]
                Get
                    Return [Get](DirectCast(_container, VUZZUOBERTable).VALUEQMODEColumn)
                End Get
                Set(value As [String])
                    [Set](DirectCast(_container, VUZZUOBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As [String]
                Get
                    Return [Get](DirectCast(_container, VUZZUOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As [String])
                    [Set](DirectCast(_container, VUZZUOBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As [String]
                Get
                    Return [Get](DirectCast(_container, VUZZUOBERTable).VALUEDBColumn)
                End Get
                Set(value As [String])
                    [Set](DirectCast(_container, VUZZUOBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class VUZZUOBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' VUZZUOBERRowView covers only VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
        ''' VALUEDB, leaving PKEY, REFPKEY and IDX out. Each property reaches its data through the
        ''' column that the view created in CreateColumns. The DisplayName attribute supplies the
        ''' label that System.ComponentModel property descriptors report, which here differs from
        ''' the property name.
        ''' </summary>
        <System.ComponentModel.DisplayName("VUZZUOBER_DESC")>
        Public Property VUZZUOBER_VALUE As [String]
            Get
                Return [Get](Of [String])(DirectCast(_container, VUZZUOBERView).VUZZUOBER_VALUEColumn)
            End Get
            Set(value As [String])
                [Set](Of [String])(DirectCast(_container, VUZZUOBERView).VUZZUOBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property VUZZUOBER_VALUEFIC As [String]
            Get
                Return [Get](Of [String])(DirectCast(_container, VUZZUOBERView).VUZZUOBER_VALUEFICColumn)
            End Get
            Set(value As [String])
                [Set](Of [String])(DirectCast(_container, VUZZUOBERView).VUZZUOBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property VUZZUOBER_VALUEQMODE As [String]
            Get
                Return [Get](Of [String])(DirectCast(_container, VUZZUOBERView).VUZZUOBER_VALUEQMODEColumn)
            End Get
            Set(value As [String])
                [Set](Of [String])(DirectCast(_container, VUZZUOBERView).VUZZUOBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property VUZZUOBER_VALUEINFOCONDPARAM As [String]
            Get
                Return [Get](Of [String])(DirectCast(_container, VUZZUOBERView).VUZZUOBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As [String])
                [Set](Of [String])(DirectCast(_container, VUZZUOBERView).VUZZUOBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is labelled "VUZZUOBER", while VALUE above is labelled "VUZZUOBER_DESC", so a
        ''' label does not identify its column by itself.
        ''' </summary>
        <System.ComponentModel.DisplayName("VUZZUOBER")>
        Public Property VUZZUOBER_VALUEDB As [String]
            Get
                Return [Get](Of [String])(DirectCast(_container, VUZZUOBERView).VUZZUOBER_VALUEDBColumn)
            End Get
            Set(value As [String])
                [Set](Of [String])(DirectCast(_container, VUZZUOBERView).VUZZUOBER_VALUEDBColumn, value)
            End Set
        End Property
    End Class

        ''' <summary>
        ''' These fields are assigned only in CreateColumns and are exposed read-only through the
        ''' properties below.
        ''' </summary>
        Protected _VUZZUOBER_VALUEColumn As ModelColumn(Of [String], [String])
        Protected _VUZZUOBER_VALUEFICColumn As ModelColumn(Of [String], [String])
        Protected _VUZZUOBER_VALUEQMODEColumn As ModelColumn(Of [String], [String])
        Protected _VUZZUOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of [String], [String])
        Protected _VUZZUOBER_VALUEDBColumn As ModelColumn(Of [String], [String])

        ''' <summary>
        ''' Every constructor passes the view name "IDSF_VUZZUOBER". Each parent-row overload
        ''' matches one branch of VUZZUOBERTable.CreateView.
        ''' </summary>
        Public Sub New(mt As VUZZUOBERTable)
            MyBase.New("IDSF_VUZZUOBER", mt)
        End Sub

        ''' <summary>
        ''' These overloads differ only in the parent type, and each one forwards that parent row
        ''' and the relation to the base view.
        ''' </summary>
        Public Sub New(parentRow As IDSFView.IDSFRowView, relation As ModelRelation)
            MyBase.New("IDSF_VUZZUOBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As IDSFView.IDSFTable.IDSFRow, relation As ModelRelation)
            MyBase.New("IDSF_VUZZUOBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As VUZZUOBERRowView, relation As ModelRelation)
            MyBase.New("IDSF_VUZZUOBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As VUZZUOBERTable.VUZZUOBERRow, relation As ModelRelation)
            MyBase.New("IDSF_VUZZUOBER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' The table is fetched by the key "VUZZUOBER", which matches the name given in
            ' VUZZUOBERTable's constructors. DirectCast throws if the entry under that key is not
            ' a VUZZUOBERTable.
            Dim mt = DirectCast(_tables.Value("VUZZUOBER"), VUZZUOBERTable)
            ' Each view column takes the matching table column as its source, with Nothing for the
            ' two middle arguments and an empty filter array.
            _VUZZUOBER_VALUEColumn = New ModelColumn(Of [String], [String])("VUZZUOBER_VALUE", DirectCast(mt.VALUEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_VUZZUOBER_VALUEColumn)
            _VUZZUOBER_VALUEFICColumn = New ModelColumn(Of [String], [String])("VUZZUOBER_VALUEFIC", DirectCast(mt.VALUEFICColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_VUZZUOBER_VALUEFICColumn)
            _VUZZUOBER_VALUEQMODEColumn = New ModelColumn(Of [String], [String])("VUZZUOBER_VALUEQMODE", DirectCast(mt.VALUEQMODEColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_VUZZUOBER_VALUEQMODEColumn)
            _VUZZUOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String], [String])("VUZZUOBER_VALUEINFOCONDPARAM", DirectCast(mt.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_VUZZUOBER_VALUEINFOCONDPARAMColumn)
            _VUZZUOBER_VALUEDBColumn = New ModelColumn(Of [String], [String])("VUZZUOBER_VALUEDB", DirectCast(mt.VALUEDBColumn, ModelColumn), Nothing, Nothing, New ModelColumnFilter() {})
            Columns.Add(_VUZZUOBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' This property returns Nothing until CreateColumns has assigned the field.
        ''' </summary>
        Public ReadOnly Property VUZZUOBER_VALUEColumn() As ModelColumn(Of [String], [String])
            Get
                Return _VUZZUOBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VUZZUOBER_VALUEFICColumn() As ModelColumn(Of [String], [String])
            Get
                Return _VUZZUOBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VUZZUOBER_VALUEQMODEColumn() As ModelColumn(Of [String], [String])
            Get
                Return _VUZZUOBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property VUZZUOBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of [String], [String])
            Get
                Return _VUZZUOBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VUZZUOBER_VALUEDBColumn() As ModelColumn(Of [String], [String])
            Get
                Return _VUZZUOBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Each inner row is cast to VUZZUOBERRow, so only rows created by VUZZUOBERTable can be
        ''' wrapped into this row view.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New VUZZUOBERRowView(Me, DirectCast(innerRow, VUZZUOBERTable.VUZZUOBERRow))
        End Function

        ''' <summary>
        ''' The reported row type is the view wrapper, whereas VUZZUOBERTable reports VUZZUOBERRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VUZZUOBERRowView)
            End Get
        End Property
End Class
End Namespace
