' Typed view, table, row and row-view classes for the COMBOBOXDEF_VALUEST01 entity, each a thin
' subclass of the matching class in PO7DataClassLibrary.BaseTypes.PI.STPJ. The table is built
' under a COMBOBOXDEFTable parent. Its CreateView picks a view constructor by the runtime type of
' the parent row it is given. The table's NewRow creates typed rows through InitRow, and the
' view's NewRow wraps each such row in a COMBOBOXDEF_VALUEST01RowView. RowType on the view and on
' the table name the classes these factories build.
Namespace PI.STPJ

Public Class COMBOBOXDEF_VALUEST01View
    Inherits PO7DataClassLibrary.BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST01View

    ''' <summary>
    ''' CreateView uses this constructor when no parent row is given, building the view on the table
    ''' alone.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent may be a COMBOBOXDEF row view or table row, or a row of this same entity; all
    ''' four constructors pass parent and relation to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    '''<summary>
    ''' Befindet sich diese DB-Tabelle nicht im GUI-Modell (Feld "ie.strname" in table "infoelement"
    ''' kommt in den Werten innerhalb der Tabelle nicht vor), so wird jede Zeile per Konstruktoraufruf
    ''' als nicht GUI-kompatibel markiert
    '''</summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            ' Returns True for every instance, whatever rows the view holds.
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view owned by this view; CType throws InvalidCastException if
    ''' innerRow is not a COMBOBOXDEF_VALUEST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

        Return New COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type

        Get
            ' Must stay the type that NewRow returns.
            Return GetType(COMBOBOXDEF_VALUEST01RowView)
        End Get

    End Property

#Region " COMBOBOXDEF_VALUEST01Table class "

    Public Class COMBOBOXDEF_VALUEST01Table
        Inherits PO7DataClassLibrary.BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table

        ''' <summary>
        ''' This parameterless constructor exists so that Clone can create an empty instance.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            ' InitClone receives a fresh instance of this derived class rather than of the base
            ' type.
            Return MyBase.InitClone(New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table())
        End Function

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Nothing is checked first, then the four parent-row types in turn, and any other row
            ' goes to the base implementation. For example, a COMBOBOXDEFView.COMBOBOXDEFRowView
            ' parent takes the second branch and reaches the constructor that takes that row view
            ' with parentRelation.
            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST01View(Me)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' NewRow must be overwritten to define the DBRowView specific to the View
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            ' Creates a typed row bound to this table and hands it to InitRow, whose result is
            ' returned.
            Return MyBase.InitRow(New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type

            Get
                Return GetType(COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
            End Get

        End Property

#Region " COMBOBOXDEF_VALUEST01Row class "

        ''' <summary>
        ''' Adds no members and only ties the base row to this table type, which NewRow and RowType
        ''' refer to.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST01Row
            Inherits PO7DataClassLibrary.BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row


            Public Sub New(ByVal table As PO7DataClassLibrary.PI.STPJ.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
                MyBase.New(table)
            End Sub

        End Class

#End Region

    End Class

#End Region

#Region " COMBOBOXDEF_VALUEST01RowView class "

    ''' <summary>
    ''' The view's NewRow creates these, pairing the view with one typed table row.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST01RowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.STPJ.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView

        Public Sub New(ByVal container As COMBOBOXDEF_VALUEST01View, ByVal innerRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class

#End Region

End Class

End Namespace
