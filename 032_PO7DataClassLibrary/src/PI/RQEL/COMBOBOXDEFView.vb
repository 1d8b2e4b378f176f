' Specializes the COMBOBOXDEF view, table, row and row-view types so that objects made through the
' model come out as the derived types of this namespace. The table builds views through
' CreateView, rows through NewRow and copies through Clone, while the view wraps each inner table
' row in a COMBOBOXDEFRowView through its own NewRow. A view is rooted either on the whole table
' or on a parent row (an RQELST01 row or a COMBOBOXDEF row) together with the relation that links
' them. The table also builds three child value tables, each bound to it as parent.
Imports PO7DataClassLibrary.BaseTypes.PI.RQEL
Imports ObroFen.Data
Imports ObroFen.Data.Specialized


Namespace PI.RQEL

    Public Class COMBOBOXDEFView
        Inherits BaseTypes.PI.RQEL.COMBOBOXDEFView


#Region "Constructors"

        ''' <summary>
        ''' Unfiltered view over all rows of the given table; CreateView uses it when no parent row
        ''' is supplied.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEFTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in the static type of parentRow, so
        ''' CreateView can hand each cast row, with its relation, straight to the matching base
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As RQELST01View.RQELST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As RQELST01View.RQELST01Table.RQELST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region


#Region "Methods"

        ''' <summary>
        ''' Returns True for every instance; nothing in this class changes it.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException when the inner row is not a COMBOBOXDEFRow, so
        ''' the table feeding this view must produce rows of that type, as COMBOBOXDEFTable.NewRow
        ''' does.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEFRowView(Me, DirectCast(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow returns, so that callers reading RowType see the
        ''' wrapper type and not the inner row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEFRowView)
            End Get
        End Property

#End Region


#Region "Classes"

        Public Class COMBOBOXDEFTable
            Inherits BaseTypes.PI.RQEL.COMBOBOXDEFView.COMBOBOXDEFTable


#Region "Constructors"

            ''' <summary>
            ''' The protected parameterless form serves Clone, which needs an empty instance of this
            ''' derived class to pass to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As RQELST01View.RQELST01Table)
                MyBase.New(parentTable)
            End Sub

#End Region


#Region "Methods"

            ''' <summary>
            ''' Passing a new COMBOBOXDEFTable to InitClone makes the copy keep this derived type
            ''' and not fall back to the base table type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New COMBOBOXDEFTable)
            End Function

            ''' <summary>
            ''' Each child value table receives this table through its parent-table constructor;
            ''' they are built in the order T00, T01, T02.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim valuesT00Table As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                Dim valuesT01Table As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                Dim valuesT02Table As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow; for example, a
            ''' COMBOBOXDEFRowView lands in the fourth branch and yields a view of this table under
            ''' that row with parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' A null parent row gives a top-level view over the whole table, and
                ' parentRelation is then not used.
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is RQELST01View.RQELST01RowView Then
                    Return New COMBOBOXDEFView(DirectCast(parentRow, RQELST01View.RQELST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is RQELST01View.RQELST01Table.RQELST01Row Then
                    Return New COMBOBOXDEFView(DirectCast(parentRow, RQELST01View.RQELST01Table.RQELST01Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                Else
                    ' Any parent row type not matched above is left to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' InitRow receives the derived row, so rows created by the table match the RowType
            ''' reported below.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEFRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOBOXDEFRow)
                End Get
            End Property

#End Region


#Region "Classes"


            ''' <summary>
            ''' Adds no members; it gives the table's NewRow and the view's cast a concrete row type
            ''' in this namespace.
            ''' </summary>
            Public Class COMBOBOXDEFRow
                Inherits BaseTypes.PI.RQEL.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

#Region "Constructors"

                Public Sub New(ByVal table As COMBOBOXDEFTable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class


        ''' <summary>
        ''' Wraps one COMBOBOXDEFRow inside a COMBOBOXDEFView; the view's NewRow creates the
        ''' instances.
        ''' </summary>
        Public Class COMBOBOXDEFRowView
            Inherits BaseTypes.PI.RQEL.COMBOBOXDEFView.COMBOBOXDEFRowView

#Region "Constructors"

            Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFTable.COMBOBOXDEFRow)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class


#End Region

    End Class

End Namespace
