' Roots the AKTE hierarchy. Building a view from an AKTEDocument creates the AKTETable for that
' document and wraps it. That table's CreateChildTables constructs every child table, including
' AKTEST01 to AKTEST04, passing itself as the parent. AKTETable.NewRow creates AKTERow instances,
' and the view's NewRow wraps each one in an AKTERowView. AKTERow and AKTERowView are the
' parent-row types that the AKTEST views accept in their relation constructors, which is how those
' child views attach to rows of this one.
Imports ObroFen.Data

Namespace PO.AKTE

    Public Class AKTEView
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView

        ''' <summary>
        ''' Builds a new AKTETable bound to the document and chains to the table constructor, so
        ''' each call gets its own root table.
        ''' </summary>
        Public Sub New(ByVal document As AKTEDocument)
            Me.New(New AKTETable(document))
        End Sub

        ''' <summary>
        ''' AKTETable.CreateView uses this constructor to wrap an existing root table.
        ''' </summary>
        Public Sub New(ByVal mt As AKTETable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Relation constructors for placing this view under a parent AKTE row, given either as a
        ''' row view or as a bare row; AKTETable.CreateView never uses them.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException unless innerRow is an AKTERow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTERowView(Me, DirectCast(innerRow, AKTETable.AKTERow))
        End Function

        ''' <summary>
        ''' The same type that NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTERowView)
            End Get
        End Property

        Public Class AKTETable
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.AKTETable

            ''' <summary>
            ''' Exists so that Clone can create a blank table, with no document attached, for
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Binds the root table to its document. Unlike the AKTEST tables, it takes no parent
            ''' table.
            ''' </summary>
            Public Sub New(ByVal document As AKTEDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New AKTETable)
            End Function

            ''' <summary>
            ''' Every child table is constructed with this table as its parent argument. Most AKTEST
            ''' tables, FEGRUBER and _RELA_RELA use the PO.AKTE subclasses, and the rest use
            ''' BaseTypes classes. Because the overrides of CreateView and NewRow live in those
            ''' subclasses, swapping a BaseTypes class here for its PO.AKTE subclass decides which
            ''' overrides apply to that table.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim aktest10Table As New PO7DataClassLibrary.PO.AKTE.AKTEST10View.AKTEST10Table(Me)
                Dim aktest11Table As New PO7DataClassLibrary.PO.AKTE.AKTEST11View.AKTEST11Table(Me)
                Dim aktest05Table As New PO7DataClassLibrary.PO.AKTE.AKTEST05View.AKTEST05Table(Me)
                Dim aktest04Table As New PO7DataClassLibrary.PO.AKTE.AKTEST04View.AKTEST04Table(Me)
                Dim aktest06Table As New PO7DataClassLibrary.PO.AKTE.AKTEST06View.AKTEST06Table(Me)
                Dim aktest12Table As New PO7DataClassLibrary.PO.AKTE.AKTEST12View.AKTEST12Table(Me)
                Dim aktest03Table As New PO7DataClassLibrary.PO.AKTE.AKTEST03View.AKTEST03Table(Me)
                Dim aktest09Table As New PO7DataClassLibrary.PO.AKTE.AKTEST09View.AKTEST09Table(Me)
                Dim aktest13Table As New PO7DataClassLibrary.PO.AKTE.AKTEST13View.AKTEST13Table(Me)
                Dim aktest08Table As New PO7DataClassLibrary.PO.AKTE.AKTEST08View.AKTEST08Table(Me)
                Dim aktest02Table As New PO7DataClassLibrary.PO.AKTE.AKTEST02View.AKTEST02Table(Me)
                Dim aktest01Table As New PO7DataClassLibrary.PO.AKTE.AKTEST01View.AKTEST01Table(Me)
                Dim aktest07Table As New PO7DataClassLibrary.PO.AKTE.AKTEST07View.AKTEST07Table(Me)
                Dim aktest14Table As New PO7DataClassLibrary.PO.AKTE.AKTEST14View.AKTEST14Table(Me)
                Dim aktest15Table As New PO7DataClassLibrary.PO.AKTE.AKTEST15View.AKTEST15Table(Me)
                Dim userdatzuidberTable As New AKTEView.USERDATZUIDBERTable(Me)
                Dim userdataenidberTable As New AKTEView.USERDATAENIDBERTable(Me)
                Dim vgartTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.VGARTTable(Me)
                Dim landTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.LANDTable(Me)
                Dim originTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ORIGINTable(Me)
                Dim vorgunterbezTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.VORGUNTERBEZTable(Me)
                Dim vgartgebzahlerTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.VGARTGEBZAHLERTable(Me)
                Dim statusaktTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.STATUSAKTTable(Me)
                Dim statussachTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.STATUSSACHTable(Me)
                Dim statustxTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.STATUSTXTable(Me)
                Dim standortTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.STANDORTTable(Me)
                Dim lagortTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.LAGORTTable(Me)
                Dim nameaganidTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.NAMEAGANIDTable(Me)
                Dim fegruberTable As New PO7DataClassLibrary.PO.AKTE.FEGRUBERView.FEGRUBERTable(Me)
                Dim gebzahlerTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.GEBZAHLERTable(Me)
                Dim erfvielzw1headTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ERFVIELZW1HEADTable(Me)
                Dim erfvielzw2headTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ERFVIELZW2HEADTable(Me)
                Dim erfvielzw3headTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ERFVIELZW3HEADTable(Me)
                Dim erfvielzw4headTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ERFVIELZW4HEADTable(Me)
                Dim erfvielzw5headTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ERFVIELZW5HEADTable(Me)
                Dim _rela_relaTable As New PO7DataClassLibrary.PO.AKTE._RELA_RELAView._RELA_RELATable(Me)
                Dim _pain_painTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView._PAIN_PAINTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both arguments and always returns a root view over this table, unlike the
            ''' AKTEST tables, which branch on the parent row's type.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New AKTEView(Me)
            End Function

            ''' <summary>
            ''' Passes a new AKTERow through InitRow; rows created this way satisfy the view's
            ''' NewRow cast.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTERow(Me))
            End Function

            ''' <summary>
            ''' Reports the derived row type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTERow)
                End Get
            End Property

            ''' <summary>
            ''' Declares only a constructor. AKTEST01 to AKTEST04 views take this type as a bare
            ''' parent row.
            ''' </summary>
            Public Class AKTERow
                Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.AKTETable.AKTERow

                Public Sub New(ByVal table As AKTETable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' The row-view form of an AKTE row, which the AKTEST views also accept as a parent.
        ''' </summary>
        Public Class AKTERowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.AKTERowView

            ''' <summary>
            ''' AKTEView.NewRow creates this, pairing the view with one AKTERow.
            ''' </summary>
            Public Sub New(ByVal container As AKTEView, ByVal innerRow As AKTETable.AKTERow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

End Namespace
