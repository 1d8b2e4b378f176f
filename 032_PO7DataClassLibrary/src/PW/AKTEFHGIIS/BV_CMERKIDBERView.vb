' Gives the BV_CMERKIDBER table a view that opens either unparented or under a P5AKTE or
' BV_CMERKIDBER parent row. CreateView chooses the constructor by testing the parent row's runtime
' type. The view's NewRow override then casts each inner row to BV_CMERKIDBERRow and wraps it in a
' BV_CMERKIDBERRowView. The table creates its rows through NewRow and InitRow, and
' CreateChildTables builds two child tables against it.
Imports System
Imports PO7DataClassLibrary.PW.AKTEFHGIIS.P5AKTEView
Imports PO7DataClassLibrary.PW.AKTEFHGIIS.BV_CMERKIDBERView.BV_CMERKIDBERTable
Imports ObroFen.Data

Namespace PW.AKTEFHGIIS
Public Class BV_CMERKIDBERView
Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_CMERKIDBERView

    ''' <summary>
    ''' This is the unparented case: CreateView calls it when the parent row is Nothing and ignores
    ''' the relation.
    ''' </summary>
    Public Sub New(ByVal mt As BV_CMERKIDBERTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Self-parenting overloads let a BV_CMERKIDBER view nest beneath one of its own rows, given
    ''' either as a row view or as a raw row.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_CMERKIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_CMERKIDBERTable.BV_CMERKIDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' This always returns the constant True, whatever rows or relation the view holds.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' An inner row of another type makes the cast throw InvalidCastException, so only rows created
    ''' by BV_CMERKIDBERTable can be wrapped here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_CMERKIDBERRowView(Me,CType(innerRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow))
    End Function

    Public Overloads Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_CMERKIDBERRowView)
        End Get
    End Property

    Public Class BV_CMERKIDBERTable
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_CMERKIDBERView.BV_CMERKIDBERTable

        ''' <summary>
        ''' Clone uses this constructor, which accepts no parent table.
        ''' </summary>
        protected  Sub New()

		end sub
        public Sub New(ByVal parentTable As P5AKTETable )
            MyBase.New(parentTable)
        End Sub
        ''' <summary>
        ''' The clone starts empty. This method copies only the expression and extended-property
        ''' collections onto it.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Dim cln as ModelTable = New BV_CMERKIDBERTable
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

                        ''' <summary>
                        ''' The two child tables receive this table as their constructor argument,
                        ''' and the locals are discarded right away.
                        ''' </summary>
                        Protected Overrides  Sub CreateChildTables()
                            Dim dummy As BaseTypes.PW.AKTEFHGIIS.BV_CMERKIDBERView.CMERKIDBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_CMERKIDBERView.CMERKIDBERTable(me)
                            Dim dummy_ As BaseTypes.PW.AKTEFHGIIS.BV_CMERKIDBERView.CMERKDTIDBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_CMERKIDBERView.CMERKDTIDBERTable(me)
                        end sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                  Return New BV_CMERKIDBERView(Me)
                end if
            ' A P5AKTERowView is tested before the raw P5AKTERow, and the own row view before the
            ' own raw row. The first match decides the constructor.
            If TypeOf parentRow Is P5AKTERowView Then
                Return New BV_CMERKIDBERView(CType(parentRow, P5AKTERowView), parentRelation)
            End If
            If TypeOf parentRow Is P5AKTETable.P5AKTERow Then
                    Return New BV_CMERKIDBERView(CType(parentRow, P5AKTETable.P5AKTERow), parentRelation)
            End If
            If TypeOf parentRow Is BV_CMERKIDBERRowView Then
                Return New BV_CMERKIDBERView(CType(parentRow, BV_CMERKIDBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is BV_CMERKIDBERTable.BV_CMERKIDBERRow Then
                    Return New BV_CMERKIDBERView(CType(parentRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow), parentRelation)
            End If
            ' Unmatched parent types fall back to the base class.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow () As ModelRowBase 
            Return Me.InitRow(New BV_CMERKIDBERRow(Me))
        End Function

        ''' <summary>
        ''' This must stay in step with NewRow, which creates BV_CMERKIDBERRow instances.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_CMERKIDBERRow)
            End Get
        End Property

                        Public  Class BV_CMERKIDBERRow
                        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
                        Public Sub New(ByVal table As BV_CMERKIDBERTable)
                            MyBase.New(table)
                        End Sub

                        end class

        End Class

   Public Class BV_CMERKIDBERRowView
   Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_CMERKIDBERView.BV_CMERKIDBERRowView

        Public Sub New(ByVal container As BV_CMERKIDBERView, ByVal innerRow As BV_CMERKIDBERTable.BV_CMERKIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
