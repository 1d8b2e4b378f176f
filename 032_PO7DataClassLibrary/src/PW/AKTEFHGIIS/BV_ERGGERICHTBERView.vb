' Presents the BV_ERGGERICHTBER table as a view that works stand-alone or under a parent row.
' CreateView maps the parent to one of five constructors: Nothing, a P5AKTE row view, a raw P5AKTE
' row, this type's own row view, or its own raw row. Every other type is left to the base class.
' The view's NewRow override wraps each inner BV_ERGGERICHTBERRow in a BV_ERGGERICHTBERRowView.
' The table's NewRow sends fresh rows through InitRow, and CreateChildTables builds eight child
' tables with this table as their argument.
Imports System
Imports PO7DataClassLibrary.PW.AKTEFHGIIS.P5AKTEView
Imports PO7DataClassLibrary.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable
Imports ObroFen.Data

Namespace PW.AKTEFHGIIS
Public Class BV_ERGGERICHTBERView
Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView

    ''' <summary>
    ''' This is the stand-alone form, created by CreateView when it is given no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_ERGGERICHTBERTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' These two overloads allow a BV_ERGGERICHTBER view to hang beneath another BV_ERGGERICHTBER
    ''' row through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_ERGGERICHTBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' This is fixed at True and does not depend on any row or relation.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' If innerRow is not a BV_ERGGERICHTBERRow, the cast throws InvalidCastException, so foreign
    ''' rows cannot be wrapped.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_ERGGERICHTBERRowView(Me,CType(innerRow, BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow))
    End Function

    ''' <summary>
    ''' This names the wrapper class that NewRow creates, which callers can use to tell the view's
    ''' rows apart from raw table rows.
    ''' </summary>
    Public Overloads Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_ERGGERICHTBERRowView)
        End Get
    End Property

    Public Class BV_ERGGERICHTBERTable
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable

        ''' <summary>
        ''' This parentless constructor exists so Clone can create an empty instance of the same
        ''' type.
        ''' </summary>
        protected  Sub New()

		end sub
        ''' <summary>
        ''' Used when the table is built under a P5AKTETable parent.
        ''' </summary>
        public Sub New(ByVal parentTable As P5AKTETable )
            MyBase.New(parentTable)
        End Sub
        ''' <summary>
        ''' The result is a fresh table without a parent. This method copies over only the
        ''' expression and extended-property collections.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Dim cln as ModelTable = New BV_ERGGERICHTBERTable
            Me.Expressions.CopyTo(cln.Expressions)
            Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
            Return cln
        End Function

                        ''' <summary>
                        ''' Eight child tables are built here, each receiving Me. None of the locals
                        ''' is read again, so only the constructor calls matter.
                        ''' </summary>
                        Protected Overrides  Sub CreateChildTables()
                            Dim dummy As BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGGERICHTBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGGERICHTBERTable(me)
                            Dim dummy_ As BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGVERFARTBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGVERFARTBERTable(me)
                            Dim dummy__ As BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGDATEINRBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGDATEINRBERTable(me)
                            Dim dummy___ As BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGTXTBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGTXTBERTable(me)
                            Dim dummy____ As BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGZNRBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGZNRBERTable(me)
                            Dim dummy_____ As BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGAKTZEIBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGAKTZEIBERTable(me)
                            Dim dummy______ As BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGDATVERKBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGDATVERKBERTable(me)
                            Dim dummy_______ As BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGDATZUGBERTable=new BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.ERGDATZUGBERTable(me)
                        end sub

        ''' <summary>
        ''' The branches are tried in order and the first match returns.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                  Return New BV_ERGGERICHTBERView(Me)
                end if
            ' A P5AKTE parent given as a row view is tested before the raw P5AKTE row form.
            If TypeOf parentRow Is P5AKTERowView Then
                Return New BV_ERGGERICHTBERView(CType(parentRow, P5AKTERowView), parentRelation)
            End If
            If TypeOf parentRow Is P5AKTETable.P5AKTERow Then
                    Return New BV_ERGGERICHTBERView(CType(parentRow, P5AKTETable.P5AKTERow), parentRelation)
            End If
            ' Nested case: the parent is a row of this same table type, first as a wrapper and
            ' then as a raw row.
            If TypeOf parentRow Is BV_ERGGERICHTBERRowView Then
                Return New BV_ERGGERICHTBERView(CType(parentRow, BV_ERGGERICHTBERRowView), parentRelation)
            End If
            If TypeOf parentRow Is BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow Then
                    Return New BV_ERGGERICHTBERView(CType(parentRow, BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow), parentRelation)
            End If
            ' Any other parent row type is left to the base class to resolve.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Returns whatever InitRow gives back for the new BV_ERGGERICHTBERRow.
        ''' </summary>
        Public Overrides Function NewRow () As ModelRowBase 
            Return Me.InitRow(New BV_ERGGERICHTBERRow(Me))
        End Function

        ''' <summary>
        ''' This must match the class that NewRow creates.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_ERGGERICHTBERRow)
            End Get
        End Property

                        Public  Class BV_ERGGERICHTBERRow
                        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow
                        Public Sub New(ByVal table As BV_ERGGERICHTBERTable)
                            MyBase.New(table)
                        End Sub

                        end class

        End Class

   Public Class BV_ERGGERICHTBERRowView
   Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BV_ERGGERICHTBERView.BV_ERGGERICHTBERRowView

        ''' <summary>
        ''' Pairs the owning view with the table row it wraps.
        ''' </summary>
        Public Sub New(ByVal container As BV_ERGGERICHTBERView, ByVal innerRow As BV_ERGGERICHTBERTable.BV_ERGGERICHTBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
