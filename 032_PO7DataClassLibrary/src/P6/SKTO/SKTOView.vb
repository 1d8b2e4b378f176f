' Supplies GUI-capable subclasses for the SKTO view, table, row and row view, which SKTODocument
' uses as its main row container. A view built from a document creates a new SKTOTable. That table
' creates its child tables and returns SKTORow instances from NewRow, and the view wraps each of
' them in an SKTORowView. The table's CreateView ignores any parent and always returns a
' parentless view over itself.
Imports PO7DataClassLibrary.BaseTypes

Namespace P6.SKTO

    Public Class SKTOView
        Inherits BaseTypes.P6.SKTO.SKTOView
        ''' <summary>
        ''' Every call makes a new table for the document; views created this way never share one.
        ''' </summary>
        Public Sub New(document As SKTODocument)
            Me.New(New SKTOTable(document))
        End Sub
        Public Sub New(mt As SKTOTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Parent-row constructors; the table's own CreateView never calls them, since it always
        ''' builds a parentless view.
        ''' </summary>
        Public Sub New(parentRow As SKTORowView, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As SKTOTable.SKTORow, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' CType throws InvalidCastException unless innerRow is an SKTORow, which the table's
        ''' NewRow guarantees for the rows it creates.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New SKTORowView(Me, CType(innerRow, SKTOTable.SKTORow))

        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(SKTORowView)
            End Get
        End Property


        Public Class SKTOTable
            Inherits BaseTypes.P6.SKTO.SKTOView.SKTOTable

            ''' <summary>
            ''' Used by Clone to obtain a fresh instance for InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub


            Public Sub New(document As SKTODocument)
                MyBase.New(document)
            End Sub
            Public Overrides Function Clone() As Data.ModelTable
                Dim mt As SKTOTable = New SKTOTable
                Return Me.InitClone(mt)
            End Function

            ''' <summary>
            ''' Fifteen child tables are built, each with this table as parent. The first comes from
            ''' this library's P6.SKTO namespace; the other fourteen come from the base types.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim bWAIDBERTable As New P6.SKTO.BWAIDBERView.BWAIDBERTable(Me)

                Dim aSLHABTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.ASLHABTable(Me)

                Dim aSLSOLTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.ASLSOLTable(Me)

                Dim aSLSUSTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.ASLSUSTable(Me)

                Dim kSTNRTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.KSTNRTable(Me)

                Dim kTKLTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.KTKLTable(Me)

                Dim pABUHABENKTOTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.PABUHABENKTOTable(Me)

                Dim pABUKENSHTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.PABUKENSHTable(Me)

                Dim pABUSOLLKTOTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.PABUSOLLKTOTable(Me)

                Dim sECZUOTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.SECZUOTable(Me)

                Dim uSERDATAENIDBERTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.USERDATAENIDBERTable(Me)

                Dim uSERDATZUIDBERTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.USERDATZUIDBERTable(Me)

                Dim uSTTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.USTTable(Me)

                Dim uSTVAKENNZAHLTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.USTVAKENNZAHLTable(Me)

                Dim wÄHRBEZTable As New PO7DataClassLibrary.BaseTypes.P6.SKTO.SKTOView.WÄHRBEZTable(Me)

            End Sub

            ''' <summary>
            ''' Both arguments are ignored: the result is always a new view over this table with no
            ''' parent row.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As Data.ModelRelation,
                                          parentRow As Data.ModelRowBase) As Data.ModelView
                Return New SKTOView(Me)
            End Function

            ''' <summary>
            ''' Creates the derived SKTORow so that the view's NewRow cast succeeds, and passes it
            ''' through InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New SKTORow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(SKTORow)
                End Get
            End Property
            Public Class SKTORow
                Inherits BaseTypes.P6.SKTO.SKTOView.SKTOTable.SKTORow

                Public Sub New(table As SKTOTable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class SKTORowView
            Inherits BaseTypes.P6.SKTO.SKTOView.SKTORowView
            Public Sub New(container As SKTOView, innerRow As SKTOTable.SKTORow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
