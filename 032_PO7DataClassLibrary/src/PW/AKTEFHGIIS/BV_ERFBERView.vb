' Connects the BV_ERFBER table to a GUI-capable view and a row wrapper. CreateView maps a parent
' row, or none, to one of five view constructors according to its runtime type. The view's NewRow
' override turns each inner BV_ERFBERRow into a BV_ERFBERRowView. The table creates rows by
' passing a new BV_ERFBERRow through InitRow. CreateChildTables builds seven child tables that
' take this table as their argument.
Imports System
Imports PO7DataClassLibrary.PW.AKTEFHGIIS.P5AKTEView
Imports PO7DataClassLibrary.PW.AKTEFHGIIS.BV_ERFBERView.BV_ERFBERTable
Imports ObroFen.Data

Namespace PW.AKTEFHGIIS
Public Class BV_ERFBERView
Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView

    ''' <summary>
    ''' This constructor is reached from CreateView only when the parent row is Nothing, so the view
    ''' has no relation.
    ''' </summary>
    Public Sub New(ByVal mt As BV_ERFBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' A P5AKTE parent can come as a row view or as a raw row, and each form has its own overload
    ''' so CreateView can pass it on without converting it.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_ERFBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_ERFBERTable.BV_ERFBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The cast ties the view to BV_ERFBERTable rows. Any other inner row type throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_ERFBERRowView(Me,CType(innerRow, BV_ERFBERTable.BV_ERFBERRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type that NewRow creates, not the inner table row type.
    ''' </summary>
    Public Overloads Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_ERFBERRowView)
        End Get
    End Property

    Public Class BV_ERFBERTable
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.BV_ERFBERTable

        ''' <summary>
        ''' Clone depends on this constructor to create a parentless table of the same type.
        ''' </summary>
        protected  Sub New()

		end sub
        public Sub New(ByVal parentTable As P5AKTETable )
            MyBase.New(parentTable)
        End Sub
        ''' <summary>
        ''' Only the Expressions and ExtendedProperties collections are copied onto the clone here.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Dim cln as ModelTable = New BV_ERFBERTable
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

                        ''' <summary>
                        ''' Seven child tables are constructed here, each with Me as its argument.
                        ''' The locals are not used afterwards, so any effect comes from the
                        ''' constructors themselves.
                        ''' </summary>
                        Protected Overrides  Sub CreateChildTables()
                            Dim dummy As BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ERFBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ERFBERTable(me)
                            Dim dummy_ As BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ERFVIELZW1BERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ERFVIELZW1BERTable(me)
                            Dim dummy__ As BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ERFVIELZW2BERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ERFVIELZW2BERTable(me)
                            Dim dummy___ As BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ANTFAK1BERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ANTFAK1BERTable(me)
                            Dim dummy____ As BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ANTFAK2BERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ANTFAK2BERTable(me)
                            Dim dummy_____ As BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ANTFAK3BERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ANTFAK3BERTable(me)
                            Dim dummy______ As BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ERFBETEILBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.ERFBETEILBERTable(me)
                        end sub

        ''' <summary>
        ''' Trace for a BV_ERFBERRowView parent: it fails the first two tests, matches the third,
        ''' and the view nests under that row through the given relation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' A missing parent row means a plain table view, and the relation argument is not
            ' used.
            If parentRow Is Nothing Then
                  Return New BV_ERFBERView(Me)
                end if
            If TypeOf parentRow Is P5AKTERowView Then
                Return New BV_ERFBERView(CType(parentRow, P5AKTERowView), parentRelation)
            End If
            If TypeOf parentRow Is P5AKTETable.P5AKTERow Then
                    Return New BV_ERFBERView(CType(parentRow, P5AKTETable.P5AKTERow), parentRelation)
            End If
            If TypeOf parentRow Is BV_ERFBERRowView Then
                Return New BV_ERFBERView(CType(parentRow, BV_ERFBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is BV_ERFBERTable.BV_ERFBERRow Then
                    Return New BV_ERFBERView(CType(parentRow, BV_ERFBERTable.BV_ERFBERRow), parentRelation)
            End If
            ' Types outside the four tested ones are handled by the base class.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow () As ModelRowBase 
            Return Me.InitRow(New BV_ERFBERRow(Me))
        End Function

        ''' <summary>
        ''' This matches the BV_ERFBERRow that NewRow creates.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_ERFBERRow)
            End Get
        End Property

                        Public  Class BV_ERFBERRow
                        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow
                        Public Sub New(ByVal table As BV_ERFBERTable)
                            MyBase.New(table)
                        End Sub

                        end class

        End Class

   Public Class BV_ERFBERRowView
   Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ERFBERView.BV_ERFBERRowView

        ''' <summary>
        ''' The container is the view that creates this wrapper through its NewRow override.
        ''' </summary>
        Public Sub New(ByVal container As BV_ERFBERView, ByVal innerRow As BV_ERFBERTable.BV_ERFBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
