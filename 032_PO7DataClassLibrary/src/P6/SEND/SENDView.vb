' Supplies GUI-capable subclasses for the SEND view, table, row and row view; SENDDocument makes
' this view its main row container. Building a view from a document creates a new SENDTable. The
' table builds its child tables and hands out SENDRow instances, and the view wraps each one in a
' SENDRowView. The ST01 child table is the derived type from this library, so its CreateView gives
' SENDST01View instances.
Namespace P6.SEND

    Public Class SENDView
        Inherits BaseTypes.P6.SEND.SENDView
        ''' <summary>
        ''' Every call creates a new SENDTable, so views built from the same document this way each
        ''' get their own table.
        ''' </summary>
        Public Sub New(document As SENDDocument)
            Me.New(New SENDTable(document))
        End Sub
        Public Sub New(mt As SENDTable)
            MyBase.New(mt)
        End Sub
        Public Sub New(parentRow As SENDRowView, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As SENDTable.SENDRow, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' CType throws InvalidCastException unless innerRow is a SENDRow, which the table's NewRow
        ''' supplies.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New SENDRowView(Me, CType(innerRow, SENDTable.SENDRow))

        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(SENDRowView)
            End Get
        End Property


        Public Class SENDTable
            Inherits BaseTypes.P6.SEND.SENDView.SENDTable

            ''' <summary>
            ''' Used by Clone to obtain a fresh instance for InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub


            Public Sub New(document As SENDDocument)
                MyBase.New(document)
            End Sub
            Public Overrides Function Clone() As Data.ModelTable
                Dim mt As SENDTable = New SENDTable
                Return Me.InitClone(mt)
            End Function

            ''' <summary>
            ''' Nine child tables are created with this table as parent; only the first, ST01, is
            ''' the derived type from this library, and the other eight come from the base types.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim sENDST01Table As New P6.SEND.SENDST01View.SENDST01Table(Me)

                Dim aDRSTable As New PO7DataClassLibrary.BaseTypes.P6.SEND.SENDView.ADRSTable(Me)

                Dim lEADINGDOCTable As New PO7DataClassLibrary.BaseTypes.P6.SEND.SENDView.LEADINGDOCTable(Me)

                Dim pARENTTable As New PO7DataClassLibrary.BaseTypes.P6.SEND.SENDView.PARENTTable(Me)

                Dim rICHTUNGTable As New PO7DataClassLibrary.BaseTypes.P6.SEND.SENDView.RICHTUNGTable(Me)

                Dim sTATUSTable As New PO7DataClassLibrary.BaseTypes.P6.SEND.SENDView.STATUSTable(Me)

                Dim uSERDATAENIDBERTable As New PO7DataClassLibrary.BaseTypes.P6.SEND.SENDView.USERDATAENIDBERTable(Me)

                Dim uSERDATZUIDBERTable As New PO7DataClassLibrary.BaseTypes.P6.SEND.SENDView.USERDATZUIDBERTable(Me)

                Dim vIATable As New PO7DataClassLibrary.BaseTypes.P6.SEND.SENDView.VIATable(Me)

            End Sub

            ''' <summary>
            ''' Ignores both arguments and always returns a new parentless view over this table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As Data.ModelRelation,
                                          parentRow As Data.ModelRowBase) As Data.ModelView
                Return New SENDView(Me)
            End Function

            ''' <summary>
            ''' Returns the derived SENDRow, keeping the view's NewRow cast valid.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New SENDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(SENDRow)
                End Get
            End Property
            Public Class SENDRow
                Inherits BaseTypes.P6.SEND.SENDView.SENDTable.SENDRow

                Public Sub New(table As SENDTable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class SENDRowView
            Inherits BaseTypes.P6.SEND.SENDView.SENDRowView
            Public Sub New(container As SENDView, innerRow As SENDTable.SENDRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
