' Specializes the COMBOBOXDEF_VALUEST01 view, table, row and row-view types so that the model
' hands out the derived types of this namespace. The table hangs under a COMBOBOXDEFTable parent
' and builds derived views through CreateView, rows through NewRow and copies through Clone. The
' view turns each inner row into a COMBOBOXDEF_VALUEST01RowView through its NewRow. A view covers
' the whole table or is rooted on a COMBOBOXDEF row, a COMBOBOXDEF row view or one of its own
' rows, each time with the ModelRelation that joins them.
Imports PO7DataClassLibrary.BaseTypes.PI.RQEL
Imports ObroFen.Data
Imports ObroFen.Data.Specialized


Namespace PI.RQEL

    Public Class COMBOBOXDEF_VALUEST01View
        Inherits BaseTypes.PI.RQEL.COMBOBOXDEF_VALUEST01View


#Region "Constructors"

        ''' <summary>
        ''' View over all rows of the table with no parent filter; CreateView picks it when
        ''' parentRow is null.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent-row overloads vary only in the static type of parentRow, so CreateView can
        ''' forward each cast row and its relation to the right base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region


#Region "Methods"

        ''' <summary>
        ''' Returns True for every instance of this view.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException unless the inner row is a
        ''' COMBOBOXDEF_VALUEST01Row, which is the type the table's NewRow produces.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST01RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
        End Function

        ''' <summary>
        ''' Has to match the class built in NewRow above, so that RowType reports the wrapper type
        ''' rather than the inner row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01RowView)
            End Get
        End Property

#End Region


#Region "Classes"

        Public Class COMBOBOXDEF_VALUEST01Table
            Inherits BaseTypes.PI.RQEL.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table


#Region "Constructors"

            ''' <summary>
            ''' The protected parameterless form lets Clone create an empty derived table to pass to
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Called from COMBOBOXDEFTable.CreateChildTables, which passes itself as parentTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New(parentTable)
            End Sub

#End Region


#Region "Methods"

            ''' <summary>
            ''' The copy is built on a new COMBOBOXDEF_VALUEST01Table, so it keeps this derived
            ''' type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New COMBOBOXDEF_VALUEST01Table)
            End Function

            ''' <summary>
            ''' Selects the view constructor from the runtime type of parentRow; for example, one of
            ''' this table's own COMBOBOXDEF_VALUEST01RowView rows matches the third test and gives
            ''' a view under that row with parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' A null parentRow produces a view of the whole table, and parentRelation goes
                ' unused.
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST01View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01RowView Then
                    Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                    Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
                Else
                    ' Row types not matched by the tests above are left to the base
                    ' implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' InitRow receives the derived row, keeping rows made here consistent with RowType
            ''' below.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST01Row)
                End Get
            End Property

#End Region


#Region "Classes"


            ''' <summary>
            ''' Holds only a constructor; it is the concrete row type that NewRow builds and the
            ''' view's cast requires.
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST01Row
                Inherits BaseTypes.PI.RQEL.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row

#Region "Constructors"

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class


        ''' <summary>
        ''' Wraps one COMBOBOXDEF_VALUEST01Row inside a COMBOBOXDEF_VALUEST01View, whose NewRow
        ''' creates it.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST01RowView
            Inherits BaseTypes.PI.RQEL.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView

#Region "Constructors"

            Public Sub New(ByVal container As COMBOBOXDEF_VALUEST01View, ByVal innerRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class


#End Region

    End Class

End Namespace
