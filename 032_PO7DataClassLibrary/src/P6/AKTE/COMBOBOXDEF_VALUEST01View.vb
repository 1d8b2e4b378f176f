' Gives the VALUEST01 value level its concrete view, table, row and row-view classes over the
' BaseTypes classes, so the factory overrides keep producing these subclasses. A VALUEST01 table
' is built with a COMBOBOXDEF table as its parent and creates no child tables. CreateView hangs a
' view below a COMBOBOXDEF or VALUEST01 row or row view, and passes any other parent row to the
' base. The table's NewRow makes rows, and the view's NewRow wraps each one in a VALUEST01 row
' view.
Imports ObroFen.Data.TypeConsts
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE

Namespace P6.AKTE
Public Class COMBOBOXDEF_VALUEST01View
    Inherits BaseTypes.P6.AKTE.COMBOBOXDEF_VALUEST01View

    ''' <summary>
    ''' Makes a view of the whole table with no parent row, the form CreateView chooses for a
    ''' Nothing parent.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' This overload and the three after it pass the parent row and relation straight to the base;
    ''' CreateView calls each one after the TypeOf test for its type succeeds.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Puts a row view owned by this view around one inner VALUEST01 row. Passing a row of another
    ''' table type makes DirectCast throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New COMBOBOXDEF_VALUEST01RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
    End Function

    ''' <summary>
    ''' Kept in step with NewRow(innerRow), which returns this exact type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST01RowView)
        End Get
    End Property

    Public Class COMBOBOXDEF_VALUEST01Table
        Inherits BaseTypes.P6.AKTE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table

        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Places the table under the given COMBOBOXDEF table, whose CreateChildTables builds it as
        ''' its second child.
        ''' </summary>
        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Builds an empty instance with no parent table through the protected constructor and
        ''' returns InitClone's result for it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New COMBOBOXDEF_VALUEST01Table())
        End Function

        ''' <summary>
        ''' Tests parentRow in this order: Nothing, COMBOBOXDEFRowView, COMBOBOXDEFRow, VALUEST01
        ''' row view, then VALUEST01 row. The first hit chooses the constructor, and other types
        ''' fall through to the base CreateView. For example, a COMBOBOXDEFRow parent fails the
        ''' first two tests and gets a view under that row and parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST01View(Me)
            End If
            If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            End If
            If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            End If
            If TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
            End If
            If TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Creates a VALUEST01 row tied to this table and returns it after InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01Row)
            End Get
        End Property

        Public Class COMBOBOXDEF_VALUEST01Row
            Inherits BaseTypes.P6.AKTE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row

            ''' <summary>
            ''' Ties the row to the VALUEST01 table that NewRow passes in.
            ''' </summary>
            Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
                MyBase.New(table)
            End Sub

        End Class
    End Class

    Public Class COMBOBOXDEF_VALUEST01RowView
        Inherits BaseTypes.P6.AKTE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView

        ''' <summary>
        ''' Joins the containing view to the inner row it displays, both supplied by the view's
        ''' NewRow(innerRow).
        ''' </summary>
        Public Sub New(ByVal container As COMBOBOXDEF_VALUEST01View, ByVal innerRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
