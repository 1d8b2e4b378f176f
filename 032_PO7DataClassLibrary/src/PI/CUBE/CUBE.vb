' Defines four model view families, each made of a view class, a nested table, a table row and a
' row view, all derived from matching classes in BaseTypes.PI.CUBE. A table builds rows through
' NewRow and InitRow, and clones itself by creating an empty instance and passing it to InitClone.
' CreateView turns a parent row into a view by choosing the constructor that matches the parent
' row's concrete type. The view then wraps each inner table row in its own row view through
' NewRow. CUBEST03ST01Table is built as a child of CUBEST03Table, and both COMBOBOXDEF_VALUES
' tables take a COMBOBOXDEFTable as parent.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Utils

Namespace PI.CUBE

''' <summary>
''' A view is rooted either at a whole CUBEST03Table or at one parent row reached through a
''' relation.
''' </summary>
Public Class CUBEST03View
    Inherits BaseTypes.PI.CUBE.CUBEST03View

    Public Sub New(mt As CUBEST03Table)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' The four parent-row overloads accept both the row view form and the raw row form, for
    ''' CUBEView and for CUBEST03 itself. This lets CreateView pass a parent of either form straight
    ''' through without converting it.
    ''' </summary>
    Public Sub New(parentRow As CUBEView.CUBERowView, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As CUBEView.CUBETable.CUBERow, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As CUBEST03RowView, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As CUBEST03Table.CUBEST03Row, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    ''' <summary>
    ''' Reports True for every instance, whichever constructor built it.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner table row in a CUBEST03RowView whose container is this view. CType throws
    ''' InvalidCastException when the inner row is not a CUBEST03Row, so the inner rows must come
    ''' from CUBEST03Table.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New CUBEST03RowView(Me, CType(innerRow, CUBEST03Table.CUBEST03Row))
    End Function

    ''' <summary>
    ''' Returns the row view type, not CUBEST03Row; the nested table's RowType returns the raw row
    ''' type instead, so callers must ask the right object.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(CUBEST03RowView)
        End Get
    End Property


    ''' <summary>
    ''' Typed table for CUBEST03 rows; its public constructor requires a CUBETable as parent.
    ''' </summary>
    Public Class CUBEST03Table
        Inherits BaseTypes.PI.CUBE.CUBEST03View.CUBEST03Table
        ''' <summary>
        ''' Protected and parameterless so that Clone can create an empty instance without a parent
        ''' table before handing it to InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(parentTable As CUBEView.CUBETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Uses the derived CUBEST03Table as the clone target, so the clone keeps this file's
        ''' overrides rather than only the BaseTypes behaviour.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New CUBEST03Table())
        End Function

        ''' <summary>
        ''' Builds two child tables, each given this table as parent. The ST01 table uses the
        ''' derived class from this file, while CLASSIFICATION_ID uses the BaseTypes class directly,
        ''' so it gets none of this file's overrides.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim cubest03st01Table As New CUBEST03ST01View.CUBEST03ST01Table(Me)
            Dim classificationIdTable As New BaseTypes.PI.CUBE.CUBEST03View.CLASSIFICATION_IDTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the run-time type of parentRow. Nothing gives a view
        ''' over the whole table, and each of the four known parent forms gets its typed constructor
        ''' together with parentRelation. For example, a CUBEView.CUBETable.CUBERow fails the
        ''' Nothing test and the CUBERowView test, matches the third branch and yields New
        ''' CUBEST03View(row, parentRelation). Any other row type is passed on to the base
        ''' implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView

            If parentRow Is Nothing Then
                Return New CUBEST03View(Me)
            ElseIf TypeOf parentRow Is CUBEView.CUBERowView Then
                Return New CUBEST03View(DirectCast(parentRow, CUBEView.CUBERowView), parentRelation)
            ElseIf TypeOf parentRow Is CUBEView.CUBETable.CUBERow Then
                Return New CUBEST03View(DirectCast(parentRow, CUBEView.CUBETable.CUBERow), parentRelation)
            ElseIf TypeOf parentRow Is CUBEST03RowView Then
                Return New CUBEST03View(DirectCast(parentRow, CUBEST03RowView), parentRelation)
            ElseIf TypeOf parentRow Is CUBEST03Table.CUBEST03Row Then
                Return New CUBEST03View(DirectCast(parentRow, CUBEST03Table.CUBEST03Row), parentRelation)


            Else
                Return MyBase.CreateView(parentRelation, parentRow)


            End If

        End Function

        ''' <summary>
        ''' Creates a typed row tied to this table and returns whatever InitRow returns for it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New CUBEST03Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(CUBEST03Row)
            End Get
        End Property


        ''' <summary>
        ''' Typed row whose only addition is a constructor that accepts nothing but a CUBEST03Table.
        ''' </summary>
        Public Class CUBEST03Row
            Inherits BaseTypes.PI.CUBE.CUBEST03View.CUBEST03Table.CUBEST03Row

            Public Sub New(table As CUBEST03Table)
                MyBase.New(table)
            End Sub
        End Class


    End Class

    ''' <summary>
    ''' Pairs a CUBEST03View container with one CUBEST03Row; instances are produced by the view's
    ''' NewRow.
    ''' </summary>
    Public Class CUBEST03RowView
        Inherits BaseTypes.PI.CUBE.CUBEST03View.CUBEST03RowView


        Public Sub New(container As CUBEST03View, innerRow As CUBEST03Table.CUBEST03Row)
            MyBase.New(container, innerRow)
        End Sub


    End Class

End Class


''' <summary>
''' Same pattern as CUBEST03View one level down: its parent rows are CUBEST03 rows or row views, or
''' rows of this table itself.
''' </summary>
Public Class CUBEST03ST01View
    Inherits BaseTypes.PI.CUBE.CUBEST03ST01View

    Public Sub New(mt As CUBEST03ST01Table)
        MyBase.New(mt)
    End Sub
    Public Sub New(parentRow As CUBEST03View.CUBEST03RowView, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As CUBEST03View.CUBEST03Table.CUBEST03Row, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As CUBEST03ST01RowView, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As CUBEST03ST01Table.CUBEST03ST01Row, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' CType throws InvalidCastException unless the inner row is a CUBEST03ST01Row, so the rows
    ''' must come from CUBEST03ST01Table.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New CUBEST03ST01RowView(Me, CType(innerRow, CUBEST03ST01Table.CUBEST03ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(CUBEST03ST01RowView)
        End Get
    End Property


    ''' <summary>
    ''' Typed table for CUBEST03ST01 rows; its public constructor takes a CUBEST03Table as parent,
    ''' and that table creates it in CreateChildTables.
    ''' </summary>
    Public Class CUBEST03ST01Table
        Inherits BaseTypes.PI.CUBE.CUBEST03ST01View.CUBEST03ST01Table
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(parentTable As CUBEST03View.CUBEST03Table)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' The protected parameterless constructor gives InitClone an empty derived table that has
        ''' no parent.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New CUBEST03ST01Table())
        End Function

        ''' <summary>
        ''' Builds the CLASS_BER child table from the BaseTypes class, with this table as its
        ''' parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim classBerTable As New BaseTypes.PI.CUBE.CUBEST03ST01View.CLASS_BERTable(Me)
        End Sub

        ''' <summary>
        ''' Dispatch works as in CUBEST03Table.CreateView. For example, a
        ''' CUBEST03View.CUBEST03RowView matches the second branch and becomes the parent of the new
        ''' view through parentRelation. Unmatched types go to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView

            If parentRow Is Nothing Then
                Return New CUBEST03ST01View(Me)
            ElseIf TypeOf parentRow Is CUBEST03View.CUBEST03RowView Then
                Return New CUBEST03ST01View(DirectCast(parentRow, CUBEST03View.CUBEST03RowView), parentRelation)
            ElseIf TypeOf parentRow Is CUBEST03View.CUBEST03Table.CUBEST03Row Then
                Return New CUBEST03ST01View(DirectCast(parentRow, CUBEST03View.CUBEST03Table.CUBEST03Row), parentRelation)
            ElseIf TypeOf parentRow Is CUBEST03ST01RowView Then
                Return New CUBEST03ST01View(DirectCast(parentRow, CUBEST03ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is CUBEST03ST01Table.CUBEST03ST01Row Then
                Return New CUBEST03ST01View(DirectCast(parentRow, CUBEST03ST01Table.CUBEST03ST01Row), parentRelation)


            Else
                Return MyBase.CreateView(parentRelation, parentRow)


            End If

        End Function

        ''' <summary>
        ''' Returns the result of InitRow for a new CUBEST03ST01Row tied to this table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New CUBEST03ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(CUBEST03ST01Row)
            End Get
        End Property


        Public Class CUBEST03ST01Row
            Inherits BaseTypes.PI.CUBE.CUBEST03ST01View.CUBEST03ST01Table.CUBEST03ST01Row

            Public Sub New(table As CUBEST03ST01Table)
                MyBase.New(table)
            End Sub
        End Class


    End Class

    ''' <summary>
    ''' Row view created by CUBEST03ST01View.NewRow for each CUBEST03ST01Row.
    ''' </summary>
    Public Class CUBEST03ST01RowView
        Inherits BaseTypes.PI.CUBE.CUBEST03ST01View.CUBEST03ST01RowView


        Public Sub New(container As CUBEST03ST01View, innerRow As CUBEST03ST01Table.CUBEST03ST01Row)
            MyBase.New(container, innerRow)
        End Sub


    End Class

End Class


''' <summary>
''' View over COMBOBOXDEF_VALUEST01 rows. It can be rooted at its table, at a COMBOBOXDEF row or row
''' view, or at one of its own rows.
''' </summary>
Public Class COMBOBOXDEF_VALUEST01View
    Inherits BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST01View

    Public Sub New(mt As COMBOBOXDEF_VALUEST01Table)
        MyBase.New(mt)
    End Sub
    Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As COMBOBOXDEF_VALUEST01RowView, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' CType throws InvalidCastException unless the inner row is a COMBOBOXDEF_VALUEST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST01RowView)
        End Get
    End Property


    ''' <summary>
    ''' Declares no CreateChildTables override, so the BaseTypes implementation applies to this
    ''' table.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST01Table
        Inherits BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New COMBOBOXDEF_VALUEST01Table())
        End Function


        ''' <summary>
        ''' Nothing yields a whole-table view. COMBOBOXDEF rows or row views, and this table's own
        ''' rows or row views, each get their typed constructor with parentRelation. Anything else
        ''' goes to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView

            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST01View(Me)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01RowView Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)


            Else
                Return MyBase.CreateView(parentRelation, parentRow)


            End If

        End Function

        ''' <summary>
        ''' Returns the result of InitRow for a new COMBOBOXDEF_VALUEST01Row tied to this table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01Row)
            End Get
        End Property


        Public Class COMBOBOXDEF_VALUEST01Row
            Inherits BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row

            Public Sub New(table As COMBOBOXDEF_VALUEST01Table)
                MyBase.New(table)
            End Sub
        End Class


    End Class

    Public Class COMBOBOXDEF_VALUEST01RowView
        Inherits BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView


        Public Sub New(container As COMBOBOXDEF_VALUEST01View, innerRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
            MyBase.New(container, innerRow)
        End Sub


    End Class

End Class


''' <summary>
''' Mirrors COMBOBOXDEF_VALUEST01View under the same COMBOBOXDEF parent, with its own table, row and
''' row view types.
''' </summary>
Public Class COMBOBOXDEF_VALUEST02View
    Inherits BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST02View

    Public Sub New(mt As COMBOBOXDEF_VALUEST02Table)
        MyBase.New(mt)
    End Sub
    Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As COMBOBOXDEF_VALUEST02RowView, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(parentRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, relation As Global.ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' CType throws InvalidCastException unless the inner row is a COMBOBOXDEF_VALUEST02Row.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST02RowView)
        End Get
    End Property


    ''' <summary>
    ''' Like the ST01 table, it declares no CreateChildTables override and is constructed with a
    ''' COMBOBOXDEFTable as parent.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST02Table
        Inherits BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New COMBOBOXDEF_VALUEST02Table())
        End Function


        ''' <summary>
        ''' Same dispatch order as the ST01 table. For example, a COMBOBOXDEF_VALUEST02RowView skips
        ''' the first three branches and is passed to the matching row-view constructor. Unmatched
        ''' types go to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView

            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST02View(Me)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02RowView Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)


            Else
                Return MyBase.CreateView(parentRelation, parentRow)


            End If

        End Function

        ''' <summary>
        ''' Returns the result of InitRow for a new COMBOBOXDEF_VALUEST02Row tied to this table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02Row)
            End Get
        End Property


        Public Class COMBOBOXDEF_VALUEST02Row
            Inherits BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row

            Public Sub New(table As COMBOBOXDEF_VALUEST02Table)
                MyBase.New(table)
            End Sub
        End Class


    End Class

    Public Class COMBOBOXDEF_VALUEST02RowView
        Inherits BaseTypes.PI.CUBE.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView


        Public Sub New(container As COMBOBOXDEF_VALUEST02View, innerRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
            MyBase.New(container, innerRow)
        End Sub


    End Class

End Class

End Namespace
