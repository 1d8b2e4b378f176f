' Supplies the concrete GUI-facing classes for two tables under the S021 table, ST04 and ST05.
' Each is a view class with a nested table, a table row and a row view. A table is built with its
' S021 parent table, makes rows through NewRow, and hands out views through CreateView, which
' picks the view constructor from the runtime type of the parent row it receives. Each view then
' wraps the inner table rows it is given in the matching row view through its NewRow override.
' Only the ST05 table overrides CreateChildTables, building a TXTIDTable child.
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Imports ObroFen.Data.Specialized.Interfaces

Namespace PO.S021


    ''' <summary>
    ''' View over an S021ST04Table; besides the whole-table form, the constructors accept a parent
    ''' row from S021 or from ST04 itself, given as a table row or a row view, together with the
    ''' relation that links it.
    ''' </summary>
    Public Class S021ST04View
        Inherits PO7DataClassLibrary.BaseTypes.PO.S021.S021ST04View
#Region "Constructors"
        Public Sub New(ByVal mt As S021ST04Table)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As S021View.S021RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As S021View.S021Table.S021Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Parents of this view's own type are accepted too, so an ST04 row can serve as parent of
        ''' another ST04 view.
        ''' </summary>
        Public Sub New(ByVal parentRow As S021ST04RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As S021ST04Table.S021ST04Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' Wraps a base table row in an S021ST04RowView bound to this view; CType throws
        ''' InvalidCastException when InnerRow is any other row type, and a Nothing row is passed on
        ''' unchanged to the row view constructor.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal InnerRow As ModelRowBase) As ModelRowBase
            Return New S021ST04RowView(Me, CType(InnerRow, S021ST04Table.S021ST04Row))
        End Function
        ''' <summary>
        ''' Names the same type that NewRow creates, so code inspecting RowType sees the class the
        ''' rows actually have.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S021ST04RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table for ST04 rows, attached to the S021 table passed to its public constructor.
        ''' </summary>
        Public Class S021ST04Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.S021.S021ST04View.S021ST04Table
#Region "Constructors"
            ''' <summary>
            ''' Parameterless and protected; Clone uses it to make a fresh instance without a parent
            ''' table argument.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal parentTable As S021View.S021Table)
                MyBase.New(parentTable)
            End Sub
#End Region
            ''' <summary>
            ''' The new instance comes from the protected constructor and is handed to InitClone,
            ''' whose result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S021ST04Table)
            End Function
            ''' <summary>
            ''' Picks the view constructor by parentRow's runtime type, and the first matching test
            ''' wins. Example: an S021RowView parent fails the Nothing test, matches the second, and
            ''' gives New S021ST04View(rowView, parentRelation). Nothing gives a view over this
            ''' whole table and ignores parentRelation; any unmatched type falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New S021ST04View(Me)
                ElseIf TypeOf parentRow Is S021View.S021RowView Then
                    Return New S021ST04View(CType(parentRow, S021View.S021RowView), parentRelation)
                ElseIf TypeOf parentRow Is S021View.S021Table.S021Row Then
                    Return New S021ST04View(CType(parentRow, S021View.S021Table.S021Row), parentRelation)
                ElseIf TypeOf parentRow Is S021ST04RowView Then
                    Return New S021ST04View(CType(parentRow, S021ST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is S021ST04Table.S021ST04Row Then
                    Return New S021ST04View(CType(parentRow, S021ST04Table.S021ST04Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            ''' <summary>
            ''' Creates a row of the nested S021ST04Row type with this table as owner and returns it
            ''' after InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New S021ST04Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(S021ST04Row)
                End Get
            End Property
            Public Class S021ST04Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.S021.S021ST04View.S021ST04Table.S021ST04Row
#Region "Constructors"
                Public Sub New(ByVal table As S021ST04Table)
                    MyBase.New(table)
                End Sub
#End Region
            End Class
        End Class
        ''' <summary>
        ''' Row view pairing an ST04 table row with the S021ST04View that contains it; that view's
        ''' NewRow creates it.
        ''' </summary>
        Public Class S021ST04RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.S021.S021ST04View.S021ST04RowView
#Region "Constructors"
            Public Sub New(ByVal container As S021ST04View, ByVal innerRow As S021ST04Table.S021ST04Row)
                MyBase.New(container, innerRow)
            End Sub
#End Region
        End Class
    End Class

    ''' <summary>
    ''' View over an S021ST05Table, built the same ways as S021ST04View: the whole table, or a
    ''' parent row from S021 or ST05 together with its relation.
    ''' </summary>
    Public Class S021ST05View
        Inherits PO7DataClassLibrary.BaseTypes.PO.S021.S021ST05View
#Region "Constructors"
        Public Sub New(ByVal mt As S021ST05Table)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As S021View.S021RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As S021View.S021Table.S021Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As S021ST05RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As S021ST05Table.S021ST05Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' Same wrapping as in S021ST04View; only S021ST05Table.S021ST05Row converts without an
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal InnerRow As ModelRowBase) As ModelRowBase
            Return New S021ST05RowView(Me, CType(InnerRow, S021ST05Table.S021ST05Row))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S021ST05RowView)
            End Get
        End Property

        Public Class S021ST05Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.S021.S021ST05View.S021ST05Table
#Region "Constructors"
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal parentTable As S021View.S021Table)
                MyBase.New(parentTable)
            End Sub
#End Region
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S021ST05Table)
            End Function
            ''' <summary>
            ''' Unlike the ST04 table, this one builds a child: a TXTIDTable constructed with this
            ''' table as its parent argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim table As PO7DataClassLibrary.BaseTypes.PO.S021.S021ST05View.TXTIDTable
                table = New PO7DataClassLibrary.BaseTypes.PO.S021.S021ST05View.TXTIDTable(Me)
            End Sub
            ''' <summary>
            ''' Same dispatch as the ST04 table: Nothing yields a whole-table view, S021 or ST05
            ''' rows and row views yield a parented view, and other types go to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New S021ST05View(Me)
                ElseIf TypeOf parentRow Is S021View.S021RowView Then
                    Return New S021ST05View(CType(parentRow, S021View.S021RowView), parentRelation)
                ElseIf TypeOf parentRow Is S021View.S021Table.S021Row Then
                    Return New S021ST05View(CType(parentRow, S021View.S021Table.S021Row), parentRelation)
                ElseIf TypeOf parentRow Is S021ST05RowView Then
                    Return New S021ST05View(CType(parentRow, S021ST05RowView), parentRelation)
                ElseIf TypeOf parentRow Is S021ST05Table.S021ST05Row Then
                    Return New S021ST05View(CType(parentRow, S021ST05Table.S021ST05Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New S021ST05Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(S021ST05Row)
                End Get
            End Property
            Public Class S021ST05Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.S021.S021ST05View.S021ST05Table.S021ST05Row
#Region "Constructors"
                Public Sub New(ByVal table As S021ST05Table)
                    MyBase.New(table)
                End Sub
#End Region
            End Class
        End Class
        ''' <summary>
        ''' Row view that S021ST05View.NewRow creates for each inner ST05 row.
        ''' </summary>
        Public Class S021ST05RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.S021.S021ST05View.S021ST05RowView
#Region "Constructors"
            Public Sub New(ByVal container As S021ST05View, ByVal innerRow As S021ST05Table.S021ST05Row)
                MyBase.New(container, innerRow)
            End Sub
#End Region
        End Class
    End Class

End Namespace
