' The typed DataSet TablePreDef that TableFactory.CreatePredefinedTable fills from the TablePreDef_ resources.
Option Strict Off
Option Explicit On

''' <summary>
''' Predefined lookup tables. TabSimple is one ID and VALUE pair a row (the column names of
''' RuntimeTables.TabValues).
''' </summary>
<Global.System.Serializable(),
 Global.System.ComponentModel.DesignerCategoryAttribute("code")>
Partial Public Class TablePreDef
    Inherits Global.System.Data.DataSet

    Private tableTabSimple As TabSimpleDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "TablePreDef"
        Me.tableTabSimple = New TabSimpleDataTable()
        MyBase.Tables.Add(Me.tableTabSimple)
    End Sub

    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
        Me.tableTabSimple = CType(MyBase.Tables("TabSimple"), TabSimpleDataTable)
    End Sub

    Public ReadOnly Property TabSimple() As TabSimpleDataTable
        Get
            Return Me.tableTabSimple
        End Get
    End Property

    <Global.System.Serializable()>
    Partial Public Class TabSimpleDataTable
        Inherits Global.System.Data.TypedTableBase(Of TabSimpleRow)

        Private columnID As Global.System.Data.DataColumn

        Private columnVALUE As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TabSimple"
            Me.columnID = New Global.System.Data.DataColumn(RuntimeTables.TabValues.csId, GetType(String))
            Me.columnVALUE = New Global.System.Data.DataColumn(RuntimeTables.TabValues.csValue, GetType(String))
            MyBase.Columns.Add(Me.columnID)
            MyBase.Columns.Add(Me.columnVALUE)
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.columnID = MyBase.Columns(RuntimeTables.TabValues.csId)
            Me.columnVALUE = MyBase.Columns(RuntimeTables.TabValues.csValue)
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVALUE
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As TabSimpleRow
            Get
                Return CType(Me.Rows(index), TabSimpleRow)
            End Get
        End Property

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TabSimpleDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TabSimpleRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TabSimpleRow)
        End Function
    End Class

    Partial Public Class TabSimpleRow
        Inherits Global.System.Data.DataRow

        Private tableTabSimple As TabSimpleDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTabSimple = CType(Me.Table, TabSimpleDataTable)
        End Sub

        Public Property ID() As String
            Get
                Return CType(Me(Me.tableTabSimple.IDColumn), String)
            End Get
            Set
                Me(Me.tableTabSimple.IDColumn) = Value
            End Set
        End Property

        Public Property VALUE() As String
            Get
                Return CType(Me(Me.tableTabSimple.VALUEColumn), String)
            End Get
            Set
                Me(Me.tableTabSimple.VALUEColumn) = Value
            End Set
        End Property
    End Class
End Class
