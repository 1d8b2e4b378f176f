' Wraps the BV_BETRAGIDBER table in a view that can be opened over the whole table or beneath a
' parent row. The table's CreateView looks at the runtime type of the parent row and picks the
' matching view constructor. The view then wraps each inner BV_BETRAGIDBERRow in a
' BV_BETRAGIDBERRowView through its NewRow override. The table creates its rows through NewRow and
' InitRow and builds three child tables in CreateChildTables. Each RowType must name the class
' that the matching NewRow creates.
Imports System
Imports PO7DataClassLibrary.PW.AKTEFHGIIS.P5AKTEView
Imports PO7DataClassLibrary.PW.AKTEFHGIIS.BV_BETRAGIDBERView.BV_BETRAGIDBERTable
Imports ObroFen.Data

Namespace PW.AKTEFHGIIS
Public Class BV_BETRAGIDBERView
Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BETRAGIDBERView

    ''' <summary>
    ''' CreateView uses this constructor when it receives no parent row, giving a view over the
    ''' table alone.
    ''' </summary>
    Public Sub New(ByVal mt As BV_BETRAGIDBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' The four parent constructors let the view sit under a P5AKTE record, given as a row view or
    ''' a raw row, or nest under another row of this same type.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_BETRAGIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_BETRAGIDBERTable.BV_BETRAGIDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' CType throws InvalidCastException if the inner row is not a BV_BETRAGIDBERRow, so the view
    ''' only accepts rows from its own table type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_BETRAGIDBERRowView(Me,CType(innerRow, BV_BETRAGIDBERTable.BV_BETRAGIDBERRow))
    End Function

    Public Overloads Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_BETRAGIDBERRowView)
        End Get
    End Property

    Public Class BV_BETRAGIDBERTable
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BETRAGIDBERView.BV_BETRAGIDBERTable

        protected  Sub New()

		end sub
        public Sub New(ByVal parentTable As P5AKTETable )
            MyBase.New(parentTable)
        End Sub
        ''' <summary>
        ''' The copy is built with the protected parameterless constructor, so no parent table is
        ''' passed to it. This method itself copies over only the Expressions and ExtendedProperties
        ''' collections.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Dim cln as ModelTable = New BV_BETRAGIDBERTable
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

                        ''' <summary>
                        ''' Each child table is constructed with Me as its argument. The locals are
                        ''' never read again, so any effect of these lines comes from those
                        ''' constructors.
                        ''' </summary>
                        Protected Overrides  Sub CreateChildTables()
                            Dim dummy As BaseTypes.PW.AKTEFHGIIS.BV_BETRAGIDBERView.BETRAGIDBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_BETRAGIDBERView.BETRAGIDBERTable(me)
                            Dim dummy_ As BaseTypes.PW.AKTEFHGIIS.BV_BETRAGIDBERView.BETRAGWSLIDBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_BETRAGIDBERView.BETRAGWSLIDBERTable(me)
                            Dim dummy__ As BaseTypes.PW.AKTEFHGIIS.BV_BETRAGIDBERView.BETRAGDATIDBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_BETRAGIDBERView.BETRAGDATIDBERTable(me)
                        end sub

        ''' <summary>
        ''' The checks run in a fixed order and the first matching type wins. For example, a raw
        ''' P5AKTERow fails the first test and matches the second.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                  Return New BV_BETRAGIDBERView(Me)
                end if
            If TypeOf parentRow Is P5AKTERowView Then
                Return New BV_BETRAGIDBERView(CType(parentRow, P5AKTERowView), parentRelation)
            End If
            If TypeOf parentRow Is P5AKTETable.P5AKTERow Then
                    Return New BV_BETRAGIDBERView(CType(parentRow, P5AKTETable.P5AKTERow), parentRelation)
            End If
            If TypeOf parentRow Is BV_BETRAGIDBERRowView Then
                Return New BV_BETRAGIDBERView(CType(parentRow, BV_BETRAGIDBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is BV_BETRAGIDBERTable.BV_BETRAGIDBERRow Then
                    Return New BV_BETRAGIDBERView(CType(parentRow, BV_BETRAGIDBERTable.BV_BETRAGIDBERRow), parentRelation)
            End If
            ' Any parent row type not tested above is passed on to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' The new row passes through InitRow, and the caller receives what InitRow returns.
        ''' </summary>
        Public Overrides Function NewRow () As ModelRowBase 
            Return Me.InitRow(New BV_BETRAGIDBERRow(Me))
        End Function

        Public Overloads Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_BETRAGIDBERRow)
            End Get
        End Property

                        Public  Class BV_BETRAGIDBERRow
                        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BETRAGIDBERView.BV_BETRAGIDBERTable.BV_BETRAGIDBERRow
                        Public Sub New(ByVal table As BV_BETRAGIDBERTable)
                            MyBase.New(table)
                        End Sub

                        end class

        End Class

   Public Class BV_BETRAGIDBERRowView
   Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_BETRAGIDBERView.BV_BETRAGIDBERRowView

        Public Sub New(ByVal container As BV_BETRAGIDBERView, ByVal innerRow As BV_BETRAGIDBERTable.BV_BETRAGIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
