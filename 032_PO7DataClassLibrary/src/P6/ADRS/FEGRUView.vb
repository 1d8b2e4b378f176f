' Declares the concrete FEGRU view, table, row and row-view classes as subclasses of their
' BaseTypes versions. The table's CreateView builds a view based on the runtime type of the parent
' row, the view's NewRow wraps FEGRURow objects in FEGRURowView, and the table's NewRow creates
' FEGRURow objects bound to the table.
Namespace P6.ADRS

Public Class FEGRUView
    Inherits BaseTypes.P6.ADRS.FEGRUView

#Region "Constructors"
    Public Sub New(ByVal mt As FEGRUTable)
        ' This is the parentless view used when CreateView gets Nothing as parent row.
        MyBase.New(CType(mt, BaseTypes.P6.ADRS.FEGRUView.FEGRUTable))
    End Sub

    '********Construction by ADRSView.ADRSRowView
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' The cast selects the base constructor overload for an ADRS row-view parent.
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.ADRSView.ADRSRowView), relation)
    End Sub

    '********Construction by ADRSView.ADRSTable.ADRSRow
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.ADRSView.ADRSTable.ADRSRow), relation)
    End Sub

    '********Construction by FEGRUView.FEGRURowView
    Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.FEGRUView.FEGRURowView), relation)
    End Sub

    '********Construction by FEGRUView.FEGRUTable.FEGRURow
    Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, ByVal relation As ObroFen.Data.ModelRelation)
        ' A FEGRURow can be the parent, so FEGRU views can nest under FEGRU rows.
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.FEGRUView.FEGRUTable.FEGRURow), relation)
    End Sub
#End Region


#Region "Data Properties"
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Returns True whatever the view's contents.
            Return True
        End Get
    End Property


#End Region

#Region "NewRow"

    '''<summary>
    ''' Factory method for creating FEGRURowView matching to innerRow. 
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Only a FEGRURow passes this cast; other row classes throw InvalidCastException.
        Return New FEGRURowView(Me, CType(innerRow, FEGRUView.FEGRUTable.FEGRURow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(FEGRURowView)
        End Get
    End Property


#End Region

#Region "Table definition"

    ''' <summary>
    ''' This table is constructed beneath an ADRS table and creates FEGRU rows and views.
    ''' </summary>
    Public Class FEGRUTable
        Inherits BaseTypes.P6.ADRS.FEGRUView.FEGRUTable

#Region "Constructors"
        ''' <summary>
        ''' Protected and without parameters so that Clone can create an empty table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New(CType(parentTable, BaseTypes.P6.ADRS.ADRSView.ADRSTable))
        End Sub
#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone is given an instance of this derived class.
            Return MyBase.InitClone(New FEGRUTable)
        End Function


        '''<summary>
        ''' Factory method for creating FEGRUView matching to parentRow. 
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Nothing gives a whole-table view. Otherwise the first passing type test below picks
            ' the constructor, and an unmatched type reaches the base implementation.
            If parentRow Is Nothing Then Return New FEGRUView(Me)
            '********Construction by ADRSView.ADRSRowView
            If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New FEGRUView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
            '********Construction by ADRSView.ADRSTable.ADRSRow
            If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New FEGRUView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            '********Construction by FEGRUView.FEGRURowView
            If TypeOf parentRow Is FEGRUView.FEGRURowView Then Return New FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)
            '********Construction by FEGRUView.FEGRUTable.FEGRURow
            If TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow Then Return New FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' The row is bound to this table before InitRow, and the result is the type that the
            ' view's NewRow casts to.
            Return MyBase.InitRow(New FEGRURow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FEGRURow)
            End Get
        End Property


#Region "Rowtype specific field accessors"
        ''' <summary>
        ''' Adds no members. Its type is what the view's cast and RowType depend on.
        ''' </summary>
        Public Class FEGRURow
            Inherits BaseTypes.P6.ADRS.FEGRUView.FEGRUTable.FEGRURow

            Public Sub New(ByVal table As FEGRUTable)
                MyBase.New(table)
            End Sub
        End Class
#End Region
    End Class


#End Region

#Region "RowView definition"
    Public Class FEGRURowView
        Inherits BaseTypes.P6.ADRS.FEGRUView.FEGRURowView

        Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUView.FEGRUTable.FEGRURow)
            ' This forwards the container view and the inner row unchanged.
            MyBase.New(container, innerRow)
        End Sub


#Region "Rowtype specific field accessors"


#End Region

    End Class
#End Region


End Class
#Region "Targets"
End Namespace 'PO7DataClassLibrary.P6.ADRS
#End Region
