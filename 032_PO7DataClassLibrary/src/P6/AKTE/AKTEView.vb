' Turns the base-library data classes for the sections of an AKTE record into concrete types. For
' each of AKTEST02View, AKTEST03View, AKTEST03ST01View, AKTEST04View, AKTEST05View and
' AKTEST06View it nests a table class, that table's row class and a row-view class. A table's
' CreateView picks a view constructor from the runtime type of the parent row. The view's NewRow
' wraps each inner table row in the matching row view, while the table's own NewRow builds typed
' rows through InitRow. The RowType properties report exactly the types those factories return, so
' each pair must change together, and CreateChildTables hangs further tables under a table, with
' AKTEST03Table parenting AKTEST03ST01Table from this same file.
Option Explicit On
Option Infer Off

Imports PO7DataClassLibrary.BaseTypes
Imports ObroFen

Namespace P6.AKTE


    ''' <summary>
    ''' Concrete view over AKTEST02Table rows. Its parent may be an AKTE row, in view or raw form,
    ''' or an AKTEST02 row itself, and every constructor only forwards to the base class.
    ''' </summary>
    Public Class AKTEST02View
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST02View

        ''' <summary>
        ''' Builds a view straight over a table with no parent row; AKTEST02Table.CreateView uses
        ''' this overload when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST02Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' View tied through the relation to one AKTE row view; how the relation limits the rows is
        ''' left to the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload but for a raw AKTE table row, so callers holding either
        ''' the wrapper or the row can create the view.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts this view's own row view as parent, matching the AKTEST02RowView branch in
        ''' AKTEST02Table.CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST02RowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the previous overload; CreateView reaches it when the parent is
        ''' an AKTEST02Row.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST02Table.AKTEST02Row, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Every view class in this file answers True here.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row in AKTEST02RowView with this view as its container. The CType throws
        ''' InvalidCastException when innerRow is not an AKTEST02Row, so rows must come from
        ''' AKTEST02Table.NewRow or another source of that type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New AKTEST02RowView(Me, CType(innerRow, AKTEST02Table.AKTEST02Row))
        End Function

        ''' <summary>
        ''' Must name the type NewRow returns; if NewRow ever produced another row-view class, this
        ''' has to change with it.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AKTEST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Concrete table for the AKTEST02 section: it creates AKTEST02Row objects, builds
        ''' AKTEST02View views and attaches one child table.
        ''' </summary>
        Public Class AKTEST02Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST02View.AKTEST02Table

            ''' <summary>
            ''' Protected and parameterless because only Clone needs an instance without a parent
            ''' table; that blank instance is then handed to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Normal constructor: the table is created under an AKTE table passed as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Creates the instance with the concrete type and passes it to the base InitClone,
            ''' whose result is returned. Without this override the clone would not be an
            ''' AKTEST02Table.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New AKTEST02Table)
            End Function

            ''' <summary>
            ''' Constructs the K183ID child table with this table as its parent argument. The local
            ''' variable is not read again, so any link between the two is made inside the child's
            ''' constructor.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim k183IdTable As New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST02View.K183IDTable(Me)
            End Sub

            ''' <summary>
            ''' Maps a parent row to the matching view constructor. With no parent, the whole-table
            ''' view is returned. Otherwise the four accepted parent types are tested in turn and
            ''' the first match wins, e.g. an AKTEView.AKTERowView parent yields New
            ''' AKTEST02View(thatRowView, parentRelation). Any other type falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                ' No parent means no restriction, so parentRelation is not passed on in this
                ' branch.
                If parentRow Is Nothing Then
                    Return New AKTEST02View(Me)
                Else
                    If TypeOf parentRow Is AKTEView.AKTERowView Then
                        Return New AKTEST02View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                        Return New AKTEST02View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                    End If
                    ' Own-type parents: an AKTEST02 row, wrapped or raw, can act as the parent of
                    ' another AKTEST02View.
                    If TypeOf parentRow Is AKTEST02View.AKTEST02RowView Then
                        Return New AKTEST02View(CType(parentRow, AKTEST02View.AKTEST02RowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST02View.AKTEST02Table.AKTEST02Row Then
                        Return New AKTEST02View(CType(parentRow, AKTEST02View.AKTEST02Table.AKTEST02Row), parentRelation)
                    End If
                End If
                ' Reached only when parentRow is set but matches none of the four types tested
                ' above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The new row goes through the base InitRow and its result is returned. Creating
            ''' AKTEST02Row here is what lets the view's NewRow cast succeed later.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New AKTEST02Row(Me))
            End Function

            ''' <summary>
            ''' Kept in step with NewRow, which creates AKTEST02Row.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTEST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Typed row of AKTEST02Table; beyond its base it only binds the constructor to the
            ''' concrete table type.
            ''' </summary>
            Public Class AKTEST02Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST02View.AKTEST02Table.AKTEST02Row

                Public Sub New(ByVal table As AKTEST02Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Row-view wrapper that pairs one AKTEST02Row with the AKTEST02View containing it.
        ''' </summary>
        Public Class AKTEST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST02View.AKTEST02RowView


            ''' <summary>
            ''' Both arguments are typed to the concrete classes, which is why the view's NewRow
            ''' casts the inner row before calling this.
            ''' </summary>
            Public Sub New(ByVal container As AKTEST02View, ByVal innerRow As AKTEST02Table.AKTEST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


    ''' <summary>
    ''' Same pattern as AKTEST02View for the AKTEST03 section, which in addition parents the
    ''' AKTEST03ST01 sub-section defined below.
    ''' </summary>
    Public Class AKTEST03View
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST03View

        ''' <summary>
        ''' Whole-table view, used by CreateView when there is no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST03Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' View tied through the relation to one AKTE row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw AKTE row form of the previous overload.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Own row view as parent, mirroring the third branch of AKTEST03Table.CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST03RowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw AKTEST03Row as parent, the fourth branch of CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST03Table.AKTEST03Row, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Throws InvalidCastException for any inner row that is not an AKTEST03Row, e.g. a row
        ''' handed over from another section's table.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New AKTEST03RowView(Me, CType(innerRow, AKTEST03Table.AKTEST03Row))
        End Function

        ''' <summary>
        ''' Matches the type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AKTEST03RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table for AKTEST03. Unlike the other tables here, one of its children,
        ''' AKTEST03ST01Table, has its rows and views defined in this file.
        ''' </summary>
        Public Class AKTEST03Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST03View.AKTEST03Table

            ''' <summary>
            ''' Used only by Clone to get a parentless instance for InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Created under an AKTE table, like the other section tables.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Keeps the concrete AKTEST03Table type for the result of InitClone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New AKTEST03Table)
            End Function

            ''' <summary>
            ''' Two children are built with this table as parent: AKTEST03ST01Table, whose
            ''' constructor only accepts an AKTEST03Table, and the base library's VERWEIID table.
            ''' Neither local is read afterwards.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim st01Table As New AKTEST03ST01View.AKTEST03ST01Table(Me)
                Dim verweiIdTable As New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST03View.VERWEIIDTable(Me)
            End Sub

            ''' <summary>
            ''' Same four-way dispatch: no parent gives the whole-table view, AKTE or AKTEST03 rows
            ''' in either form give a related view, and anything else goes to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST03View(Me)
                Else
                    If TypeOf parentRow Is AKTEView.AKTERowView Then
                        Return New AKTEST03View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                        Return New AKTEST03View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST03View.AKTEST03RowView Then
                        Return New AKTEST03View(CType(parentRow, AKTEST03View.AKTEST03RowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST03View.AKTEST03Table.AKTEST03Row Then
                        Return New AKTEST03View(CType(parentRow, AKTEST03View.AKTEST03Table.AKTEST03Row), parentRelation)
                    End If
                End If
                ' Fallback for parent types not listed above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Produces the AKTEST03Row that AKTEST03View.NewRow expects to cast.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New AKTEST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTEST03Row)
                End Get
            End Property

            ''' <summary>
            ''' Typed row of AKTEST03Table.
            ''' </summary>
            Public Class AKTEST03Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST03View.AKTEST03Table.AKTEST03Row

                Public Sub New(ByVal table As AKTEST03Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Pairs an AKTEST03Row with its containing AKTEST03View.
        ''' </summary>
        Public Class AKTEST03RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST03View.AKTEST03RowView


            ''' <summary>
            ''' Called from AKTEST03View.NewRow after the inner row has been cast.
            ''' </summary>
            Public Sub New(ByVal container As AKTEST03View, ByVal innerRow As AKTEST03Table.AKTEST03Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


    ''' <summary>
    ''' View for the sub-section below AKTEST03. Its parents are AKTEST03 rows rather than AKTE
    ''' rows, one level deeper than the other views in this file.
    ''' </summary>
    Public Class AKTEST03ST01View
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST03ST01View

        ''' <summary>
        ''' Whole-table view with no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST03ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent is an AKTEST03 row view, the first typed branch of AKTEST03ST01Table.CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST03View.AKTEST03RowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw AKTEST03Row form of the previous overload.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST03View.AKTEST03Table.AKTEST03Row, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Own row view as parent, so AKTEST03ST01 rows can nest under one another.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST03ST01RowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw AKTEST03ST01Row as parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST03ST01Table.AKTEST03ST01Row, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Throws InvalidCastException unless innerRow is an AKTEST03ST01Row, the type
        ''' AKTEST03ST01Table.NewRow creates.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New AKTEST03ST01RowView(Me, CType(innerRow, AKTEST03ST01Table.AKTEST03ST01Row))
        End Function

        ''' <summary>
        ''' Matches the row view created by NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AKTEST03ST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table for the sub-section. It has no CreateChildTables override, so the base behaviour
        ''' for child tables is used unchanged.
        ''' </summary>
        Public Class AKTEST03ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST03ST01View.AKTEST03ST01Table

            ''' <summary>
            ''' Parentless instance for Clone and InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Requires an AKTEST03Table as parent, which is how AKTEST03Table.CreateChildTables
            ''' builds it.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST03View.AKTEST03Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Keeps the concrete AKTEST03ST01Table type for the clone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New AKTEST03ST01Table)
            End Function

            ''' <summary>
            ''' Dispatch like the others, except the accepted parents are AKTEST03 rows and
            ''' AKTEST03ST01 rows. An AKTE row matches no branch here and goes to the base
            ''' CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST03ST01View(Me)
                Else
                    If TypeOf parentRow Is AKTEST03View.AKTEST03RowView Then
                        Return New AKTEST03ST01View(CType(parentRow, AKTEST03View.AKTEST03RowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST03View.AKTEST03Table.AKTEST03Row Then
                        Return New AKTEST03ST01View(CType(parentRow, AKTEST03View.AKTEST03Table.AKTEST03Row), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST03ST01View.AKTEST03ST01RowView Then
                        Return New AKTEST03ST01View(CType(parentRow, AKTEST03ST01View.AKTEST03ST01RowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row Then
                        Return New AKTEST03ST01View(CType(parentRow, AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row), parentRelation)
                    End If
                End If
                ' Fallback for every other parent type, AKTE rows included.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Produces the row type that the view's NewRow casts to.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New AKTEST03ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTEST03ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Typed row of AKTEST03ST01Table.
            ''' </summary>
            Public Class AKTEST03ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row

                Public Sub New(ByVal table As AKTEST03ST01Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Pairs an AKTEST03ST01Row with its containing AKTEST03ST01View.
        ''' </summary>
        Public Class AKTEST03ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST03ST01View.AKTEST03ST01RowView


            Public Sub New(ByVal container As AKTEST03ST01View, ByVal innerRow As AKTEST03ST01Table.AKTEST03ST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


    ''' <summary>
    ''' AKTEST04 section view, built like AKTEST02View, with AKTE rows or its own rows as parents.
    ''' </summary>
    Public Class AKTEST04View
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST04View

        ''' <summary>
        ''' Whole-table view with no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST04Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Own row view as parent, matching the third branch of AKTEST04Table.CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST04RowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST04Table.AKTEST04Row, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Throws InvalidCastException unless innerRow is an AKTEST04Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New AKTEST04RowView(Me, CType(innerRow, AKTEST04Table.AKTEST04Row))
        End Function

        ''' <summary>
        ''' Matches the row view created by NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AKTEST04RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table for AKTEST04; it builds AKTEST04Row objects and attaches two base-library child
        ''' tables.
        ''' </summary>
        Public Class AKTEST04Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST04View.AKTEST04Table

            ''' <summary>
            ''' Parentless instance for Clone and InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Keeps the concrete AKTEST04Table type for the clone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New AKTEST04Table)
            End Function

            ''' <summary>
            ''' Children BEAROLLENID and K067ID are created with this table as parent, in that
            ''' order.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim beaRollenIdTable As New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST04View.BEAROLLENIDTable(Me)
                Dim k067IdTable As New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST04View.K067IDTable(Me)
            End Sub

            ''' <summary>
            ''' No parent gives the whole-table view; AKTE or AKTEST04 rows in either form give a
            ''' related view; other types go to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST04View(Me)
                Else
                    If TypeOf parentRow Is AKTEView.AKTERowView Then
                        Return New AKTEST04View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                        Return New AKTEST04View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST04View.AKTEST04RowView Then
                        Return New AKTEST04View(CType(parentRow, AKTEST04View.AKTEST04RowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST04View.AKTEST04Table.AKTEST04Row Then
                        Return New AKTEST04View(CType(parentRow, AKTEST04View.AKTEST04Table.AKTEST04Row), parentRelation)
                    End If
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Produces the AKTEST04Row that AKTEST04View.NewRow expects.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New AKTEST04Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTEST04Row)
                End Get
            End Property

            ''' <summary>
            ''' Typed row of AKTEST04Table.
            ''' </summary>
            Public Class AKTEST04Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST04View.AKTEST04Table.AKTEST04Row

                Public Sub New(ByVal table As AKTEST04Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Pairs an AKTEST04Row with its containing AKTEST04View.
        ''' </summary>
        Public Class AKTEST04RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST04View.AKTEST04RowView


            Public Sub New(ByVal container As AKTEST04View, ByVal innerRow As AKTEST04Table.AKTEST04Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


    ''' <summary>
    ''' AKTEST05 section view, built like AKTEST02View, with AKTE rows or its own rows as parents.
    ''' </summary>
    Public Class AKTEST05View
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST05View

        ''' <summary>
        ''' Whole-table view with no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST05Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST05RowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST05Table.AKTEST05Row, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Throws InvalidCastException unless innerRow is an AKTEST05Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New AKTEST05RowView(Me, CType(innerRow, AKTEST05Table.AKTEST05Row))
        End Function

        ''' <summary>
        ''' Matches the row view created by NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AKTEST05RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table for AKTEST05; it builds AKTEST05Row objects and attaches two base-library child
        ''' tables.
        ''' </summary>
        Public Class AKTEST05Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST05View.AKTEST05Table

            ''' <summary>
            ''' Parentless instance for Clone and InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Keeps the concrete AKTEST05Table type for the clone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New AKTEST05Table)
            End Function

            ''' <summary>
            ''' Children HISTID and HISTUSID are created with this table as parent, in that order.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim histIdTable As New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST05View.HISTIDTable(Me)
                Dim histUsIdTable As New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST05View.HISTUSIDTable(Me)
            End Sub

            ''' <summary>
            ''' Same four parent types as the other AKTE sections, with the base CreateView as
            ''' fallback.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST05View(Me)
                Else
                    If TypeOf parentRow Is AKTEView.AKTERowView Then
                        Return New AKTEST05View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                        Return New AKTEST05View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST05View.AKTEST05RowView Then
                        Return New AKTEST05View(CType(parentRow, AKTEST05View.AKTEST05RowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST05View.AKTEST05Table.AKTEST05Row Then
                        Return New AKTEST05View(CType(parentRow, AKTEST05View.AKTEST05Table.AKTEST05Row), parentRelation)
                    End If
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Produces the AKTEST05Row that AKTEST05View.NewRow expects.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New AKTEST05Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTEST05Row)
                End Get
            End Property

            ''' <summary>
            ''' Typed row of AKTEST05Table.
            ''' </summary>
            Public Class AKTEST05Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST05View.AKTEST05Table.AKTEST05Row

                Public Sub New(ByVal table As AKTEST05Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Pairs an AKTEST05Row with its containing AKTEST05View.
        ''' </summary>
        Public Class AKTEST05RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST05View.AKTEST05RowView


            Public Sub New(ByVal container As AKTEST05View, ByVal innerRow As AKTEST05Table.AKTEST05Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class


    ''' <summary>
    ''' AKTEST06 section view, built like AKTEST02View; its row view is the only one in this file
    ''' with a field of its own.
    ''' </summary>
    Public Class AKTEST06View
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST06View

        ''' <summary>
        ''' Whole-table view with no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST06Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST06RowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST06Table.AKTEST06Row, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Throws InvalidCastException unless innerRow is an AKTEST06Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New AKTEST06RowView(Me, CType(innerRow, AKTEST06Table.AKTEST06Row))
        End Function

        ''' <summary>
        ''' Matches the row view created by NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AKTEST06RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table for AKTEST06, the section with the most child tables in this file.
        ''' </summary>
        Public Class AKTEST06Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST06View.AKTEST06Table

            ''' <summary>
            ''' Parentless instance for Clone and InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Keeps the concrete AKTEST06Table type for the clone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New AKTEST06Table)
            End Function

            ''' <summary>
            ''' Three base-library children, ADRS1, ADRS2 and BEZIEHUNG, are created with this table
            ''' as parent; their constructors run in this order.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim adrs1Table As New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST06View.ADRS1Table(Me)
                Dim adrs2Table As New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST06View.ADRS2Table(Me)
                Dim beziehungTable As New PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST06View.BEZIEHUNGTable(Me)
            End Sub

            ''' <summary>
            ''' No parent gives the whole-table view; AKTE or AKTEST06 rows in either form give a
            ''' related view; other types go to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST06View(Me)
                Else
                    If TypeOf parentRow Is AKTEView.AKTERowView Then
                        Return New AKTEST06View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                        Return New AKTEST06View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST06View.AKTEST06RowView Then
                        Return New AKTEST06View(CType(parentRow, AKTEST06View.AKTEST06RowView), parentRelation)
                    End If
                    If TypeOf parentRow Is AKTEST06View.AKTEST06Table.AKTEST06Row Then
                        Return New AKTEST06View(CType(parentRow, AKTEST06View.AKTEST06Table.AKTEST06Row), parentRelation)
                    End If
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Produces the AKTEST06Row that AKTEST06View.NewRow expects.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New AKTEST06Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTEST06Row)
                End Get
            End Property

            ''' <summary>
            ''' Typed row of AKTEST06Table.
            ''' </summary>
            Public Class AKTEST06Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST06View.AKTEST06Table.AKTEST06Row

                Public Sub New(ByVal table As AKTEST06Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Pairs an AKTEST06Row with its containing AKTEST06View and carries one private
        ''' collection.
        ''' </summary>
        Public Class AKTEST06RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST06View.AKTEST06RowView

            ''' <summary>
            ''' Per-instance list of string key/value pairs; each row view starts with its own empty
            ''' collection, and ObservableCollection raises change notifications when items are
            ''' added or removed.
            ''' </summary>
            Private _cmbVal As New System.Collections.ObjectModel.ObservableCollection(Of KeyValuePair(Of String, String))

            ''' <summary>
            ''' Called from AKTEST06View.NewRow after the inner row has been cast; the field above
            ''' is already initialised by then.
            ''' </summary>
            Public Sub New(ByVal container As AKTEST06View, ByVal innerRow As AKTEST06Table.AKTEST06Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
