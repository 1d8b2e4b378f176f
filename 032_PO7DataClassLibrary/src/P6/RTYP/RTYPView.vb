' Supplies the GUI-capable subclasses for the RTYP view, its table, row and row view. A view built
' from an RTYPDocument creates a new RTYPTable for that document. The table creates its child
' tables and hands out RTYPRow instances through NewRow, and the view wraps each of them in an
' RTYPRowView. The first child table is the derived BV_GEBONRBER table from this library, so its
' CreateView yields the derived BV_GEBONRBERView types.
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes

Namespace P6.RTYP

    Public Class RTYPView
        Inherits BaseTypes.P6.RTYP.RTYPView
        ''' <summary>
        ''' Each call makes a new table for the document, so two views built this way do not share a
        ''' table.
        ''' </summary>
        Public Sub New(document As RTYPDocument)
            Me.New(New RTYPTable(document))
        End Sub
        Public Sub New(mt As RTYPTable)
            MyBase.New(mt)
        End Sub
        Public Sub New(parentRow As RTYPRowView, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As RTYPTable.RTYPRow, relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' CType throws InvalidCastException unless innerRow is an RTYPRow, which the table's
        ''' NewRow guarantees for rows it creates.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New RTYPRowView(Me, CType(innerRow, RTYPTable.RTYPRow))

        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RTYPRowView)
            End Get
        End Property


        Public Class RTYPTable
            Inherits BaseTypes.P6.RTYP.RTYPView.RTYPTable

            ''' <summary>
            ''' Used by Clone to get a fresh instance, which is then passed to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(document As RTYPDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                Dim mt As RTYPTable = New RTYPTable
                Return Me.InitClone(mt)
            End Function

            ''' <summary>
            ''' Nine child tables are created, each with this table as parent. Only the first uses
            ''' the derived type from this library, whose own CreateView and NewRow produce the
            ''' derived views and rows; the other eight are base types.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim bV_GEBONRBERTable As New PO7DataClassLibrary.P6.RTYP.BV_GEBONRBERView.BV_GEBONRBERTable(Me)

                Dim aUFBREGSLTable As New PO7DataClassLibrary.BaseTypes.P6.RTYP.RTYPView.AUFBREGSLTable(Me)

                Dim bSTEXTTable As New PO7DataClassLibrary.BaseTypes.P6.RTYP.RTYPView.BSTEXTTable(Me)

                Dim bSTEXTNACHTable As New PO7DataClassLibrary.BaseTypes.P6.RTYP.RTYPView.BSTEXTNACHTable(Me)

                Dim bSTEXTRGKOTable As New PO7DataClassLibrary.BaseTypes.P6.RTYP.RTYPView.BSTEXTRGKOTable(Me)

                Dim fORMBRIEFTable As New PO7DataClassLibrary.BaseTypes.P6.RTYP.RTYPView.FORMBRIEFTable(Me)

                Dim rGSTATUSTable As New PO7DataClassLibrary.BaseTypes.P6.RTYP.RTYPView.RGSTATUSTable(Me)

                Dim uSERDATAENIDBERTable As New PO7DataClassLibrary.BaseTypes.P6.RTYP.RTYPView.USERDATAENIDBERTable(Me)

                Dim uSERDATZUIDBERTable As New PO7DataClassLibrary.BaseTypes.P6.RTYP.RTYPView.USERDATZUIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Both arguments are ignored: whatever the parent, the result is a new parentless view
            ''' over this table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As Data.ModelRelation,
                                          parentRow As Data.ModelRowBase) As Data.ModelView
                Return New RTYPView(Me)
            End Function

            ''' <summary>
            ''' Hands out the derived RTYPRow, which the cast in the view's NewRow relies on.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New RTYPRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RTYPRow)
                End Get
            End Property
            Public Class RTYPRow
                Inherits BaseTypes.P6.RTYP.RTYPView.RTYPTable.RTYPRow

                Public Sub New(table As RTYPTable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class RTYPRowView
            Inherits BaseTypes.P6.RTYP.RTYPView.RTYPRowView
            Public Sub New(container As RTYPView, innerRow As RTYPTable.RTYPRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

End Namespace
