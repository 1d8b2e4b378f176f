' Typed view, table, row and row-view classes for the COMBOBOXDEF_VALUEST02 entity, each deriving
' from its counterpart in PO7DataClassLibrary.BaseTypes.PI.STPJ without adding members. The table
' is constructed under a COMBOBOXDEFTable parent. Its CreateView chooses a view constructor from
' the runtime type of the parent row. Typed rows come from the table's NewRow through InitRow, and
' the view's NewRow wraps each one in a COMBOBOXDEF_VALUEST02RowView. Both RowType properties
' report the classes those factories create.
Namespace PI.STPJ

Public Class COMBOBOXDEF_VALUEST02View
    Inherits PO7DataClassLibrary.BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST02View

    ''' <summary>
    ''' CreateView calls this constructor when parentRow is Nothing, so the view is built on the
    ''' table with no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent is a COMBOBOXDEF row view or table row, or a row of this same entity; each of the
    ''' four constructors forwards parent and relation to the base as given.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    '''<summary>
    ''' Befindet sich diese DB-Tabelle nicht im GUI-Modell (Feld "ie.strname" in table "infoelement"
    ''' kommt in den Werten innerhalb der Tabelle nicht vor), so wird jede Zeile per Konstruktoraufruf
    ''' als nicht GUI-kompatibel markiert
    '''</summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            ' Always True, independent of the rows in the view.
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

        ' Wraps the table row in a row view owned by this view; if innerRow is not a
        ' COMBOBOXDEF_VALUEST02Row, CType throws InvalidCastException.
        Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type

        Get
            ' Keep this in step with the type NewRow creates.
            Return GetType(COMBOBOXDEF_VALUEST02RowView)
        End Get

    End Property

#Region " COMBOBOXDEF_VALUEST02Table class "

    Public Class COMBOBOXDEF_VALUEST02Table
        Inherits PO7DataClassLibrary.BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table

        ''' <summary>
        ''' Clone needs this parameterless constructor to get an empty instance.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            ' InitClone is given a new instance of this derived table class rather than of the
            ' base type.
            Return MyBase.InitClone(New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table())
        End Function

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' The branches test Nothing first, then each parent-row type in order, and unmatched
            ' rows fall through to the base. For example, a
            ' COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow parent takes the third branch and
            ' the constructor that accepts that row with parentRelation.
            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST02View(Me)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' NewRow must be overwritten to define the DBRowView specific to the View
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            ' Builds a typed row bound to this table and passes it to InitRow, returning that
            ' call's result.
            Return MyBase.InitRow(New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type

            Get
                Return GetType(COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
            End Get

        End Property

#Region " COMBOBOXDEF_VALUEST02Row class "

        ''' <summary>
        ''' Declares only a constructor, tying the base row to this table type, which NewRow and
        ''' RowType name.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST02Row
            Inherits PO7DataClassLibrary.BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row


            Public Sub New(ByVal table As PO7DataClassLibrary.PI.STPJ.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
                MyBase.New(table)
            End Sub

        End Class

#End Region

    End Class

#End Region

#Region " COMBOBOXDEF_VALUEST02RowView class "

    ''' <summary>
    ''' Built by the view's NewRow, linking the view to one typed table row.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST02RowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView

        Public Sub New(ByVal container As COMBOBOXDEF_VALUEST02View, ByVal innerRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class

#End Region

End Class

End Namespace
