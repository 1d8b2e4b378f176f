Imports ObroFen.Data

Namespace PO.AKTE

    ''' <summary>
    ''' View over the main case table that hands out AKTERowView wrappers. The sub-table views below
    ''' can be opened from its rows.
    ''' </summary>
    Public Class AKTEView
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView

        ''' <summary>
        ''' Each call builds a new AKTETable on the document, so two views made this way do not
        ''' share one table.
        ''' </summary>
        Public Sub New(ByVal document As AKTEDocument)
            Me.New(New AKTETable(document))
        End Sub

        Public Sub New(ByVal mt As AKTETable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As AKTERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True, with no dependence on the table's contents.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException if the inner row is not an AKTETable.AKTERow, so
        ''' rows of this view must come from AKTETable.NewRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTERowView(Me, DirectCast(innerRow, AKTETable.AKTERow))
        End Function

        ''' <summary>
        ''' Must stay in step with the wrapper type NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTERowView)
            End Get
        End Property

        Public Class AKTETable
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.AKTETable

            ''' <summary>
            ''' No document is passed here; Clone uses this empty shell and lets InitClone fill it.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As AKTEDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New AKTETable)
            End Function

            ''' <summary>
            ''' Builds one table per case sub-table and lookup list, each constructed with this
            ''' table as its parent. Adding a sub-table means adding its constructor call here.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim t1 As New PO7DataClassLibrary.PO.AKTE.AKTEST10View.AKTEST10Table(Me)
                Dim t2 As New PO7DataClassLibrary.PO.AKTE.AKTEST11View.AKTEST11Table(Me)
                Dim t3 As New PO7DataClassLibrary.PO.AKTE.AKTEST05View.AKTEST05Table(Me)
                Dim t4 As New PO7DataClassLibrary.PO.AKTE.AKTEST04View.AKTEST04Table(Me)
                Dim t5 As New PO7DataClassLibrary.PO.AKTE.AKTEST06View.AKTEST06Table(Me)
                Dim t6 As New PO7DataClassLibrary.PO.AKTE.AKTEST12View.AKTEST12Table(Me)
                Dim t7 As New PO7DataClassLibrary.PO.AKTE.AKTEST03View.AKTEST03Table(Me)
                Dim t8 As New PO7DataClassLibrary.PO.AKTE.AKTEST09View.AKTEST09Table(Me)
                Dim t9 As New PO7DataClassLibrary.PO.AKTE.AKTEST13View.AKTEST13Table(Me)
                Dim t10 As New PO7DataClassLibrary.PO.AKTE.AKTEST08View.AKTEST08Table(Me)
                Dim t11 As New PO7DataClassLibrary.PO.AKTE.AKTEST02View.AKTEST02Table(Me)
                Dim t12 As New PO7DataClassLibrary.PO.AKTE.AKTEST01View.AKTEST01Table(Me)
                Dim t13 As New PO7DataClassLibrary.PO.AKTE.AKTEST07View.AKTEST07Table(Me)
                Dim t14 As New PO7DataClassLibrary.PO.AKTE.AKTEST14View.AKTEST14Table(Me)
                Dim t15 As New PO7DataClassLibrary.PO.AKTE.AKTEST15View.AKTEST15Table(Me)
                Dim t16 As New AKTEView.USERDATZUIDBERTable(Me)
                Dim t17 As New AKTEView.USERDATAENIDBERTable(Me)
                Dim t18 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.VGARTTable(Me)
                Dim t19 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.LANDTable(Me)
                Dim t20 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ORIGINTable(Me)
                Dim t21 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.VORGUNTERBEZTable(Me)
                Dim t22 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.VGARTGEBZAHLERTable(Me)
                Dim t23 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.STATUSAKTTable(Me)
                Dim t24 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.STATUSSACHTable(Me)
                Dim t25 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.STATUSTXTable(Me)
                Dim t26 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.STANDORTTable(Me)
                Dim t27 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.LAGORTTable(Me)
                Dim t28 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.NAMEAGANIDTable(Me)
                Dim t29 As New PO7DataClassLibrary.PO.AKTE.FEGRUBERView.FEGRUBERTable(Me)
                Dim t30 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.GEBZAHLERTable(Me)
                Dim t31 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ERFVIELZW1HEADTable(Me)
                Dim t32 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ERFVIELZW2HEADTable(Me)
                Dim t33 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ERFVIELZW3HEADTable(Me)
                Dim t34 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ERFVIELZW4HEADTable(Me)
                Dim t35 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.ERFVIELZW5HEADTable(Me)
                Dim t36 As New PO7DataClassLibrary.PO.AKTE._RELA_RELAView._RELA_RELATable(Me)
                Dim t37 As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView._PAIN_PAINTable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments are ignored, and the view always covers this whole table. The
            ''' sub-table classes instead filter by the parent row they receive.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New AKTEView(Me)
            End Function

            ''' <summary>
            ''' Rows are created through InitRow, so a new row passes through the same setup as
            ''' every other row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTERow)
                End Get
            End Property

            ''' <summary>
            ''' Adds nothing beyond a constructor typed to this table.
            ''' </summary>
            Public Class AKTERow
                Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.AKTETable.AKTERow

                Public Sub New(ByVal table As AKTETable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Typed wrapper pairing an AKTEView with one AKTETable.AKTERow.
        ''' </summary>
        Public Class AKTERowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEView.AKTERowView

            Public Sub New(ByVal container As AKTEView, ByVal innerRow As AKTETable.AKTERow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

End Namespace
