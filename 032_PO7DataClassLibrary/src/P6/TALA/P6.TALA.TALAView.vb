' Defines the top-level TALA view, table, row and row-view classes used as the main row container
' of TALADocument. Building a TALAView from the document creates a new TALATable, whose
' CreateChildTables then builds the many child tables with the TALA table as parent. The view
' turns inner rows into TALARowView objects, and the table's CreateView ignores its arguments and
' always returns a view over the whole table. RowType on the view and on the table names the
' nested class that their NewRow methods create.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces
Imports PO7DataClassLibrary.P6.TALA
Imports ObroFen.ComponentModel
Imports ObroFen.Data.QueryModel
Namespace P6.TALA

    Public Class TALAView
        Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView

        ''' <summary>
        ''' Chains to the table overload, so every call produces a TALAView with its own new
        ''' TALATable for the document.
        ''' </summary>
        Public Sub New(ByVal document As TALADocument)
            Me.new(new TALATable(document))
        End Sub

        Public Sub New(mt As TALATable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parents can only be TALA rows, as a row view or a raw row; no overload takes a row from
        ''' another table.
        ''' </summary>
        Public Sub New(parentRow As TALARowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As TALATable.TALARow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' CType raises InvalidCastException if the base provides anything other than a TALARow; a
        ''' Nothing row is forwarded unchanged.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New TALARowView(Me, CType(innerRow, PO7DataClassLibrary.P6.TALA.TALAView.TALATable.TALARow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(PO7DataClassLibrary.P6.TALA.TALAView.TALARowView)
            End Get
        End Property

        Public Class TALATable
            Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.TALATable

            ''' <summary>
            ''' Clone uses this protected form to get a blank instance, with no document, that it
            ''' hands to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(document as TALADocument)
                MyBase.New(Document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New TALATable())
            End Function

            ''' <summary>
            ''' Each table is constructed with Me as its parent and then dropped from the local, so
            ''' every effect of this method comes from those constructors. Adding a child table
            ''' therefore means adding a constructor call here.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim childTable As Object
                ' Entries from the P6.TALA namespace use derived table classes such as
                ' BV_AMTAZDTBERTable in this document, whose CreateView picks a view constructor
                ' by parent row type; entries from BaseTypes use the base classes directly.
                childTable = New PO7DataClassLibrary.P6.TALA.BV_AMTAZDTBERView.BV_AMTAZDTBERTable(Me)
                childTable = New PO7DataClassLibrary.P6.TALA.BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
                childTable = New PO7DataClassLibrary.P6.TALA.BV_BMERKIDBERView.BV_BMERKIDBERTable(Me)
                childTable = New PO7DataClassLibrary.P6.TALA.BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
                childTable = New PO7DataClassLibrary.P6.TALA.BV_FÄIDBERView.BV_FÄIDBERTable(Me)
                childTable = New PO7DataClassLibrary.P6.TALA.BV_LAUFZTBERView.BV_LAUFZTBERTable(Me)
                childTable = New PO7DataClassLibrary.P6.TALA.BV_LZYBERView.BV_LZYBERTable(Me)
                childTable = New PO7DataClassLibrary.P6.TALA.BV_PRIODTBERView.BV_PRIODTBERTable(Me)
                childTable = New PO7DataClassLibrary.P6.TALA.BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable(Me)
                childTable = New PO7DataClassLibrary.P6.TALA.BV_TAXFABASOPBERView.BV_TAXFABASOPBERTable(Me)
                childTable = New PO7DataClassLibrary.P6.TALA.BV_ZHLABWBERView.BV_ZHLABWBERTable(Me)
                childTable = new PO7DataClassLibrary.P6.TALA.FEGRUView.FEGRUTable(me)
                childTable = new PO7DataClassLibrary.P6.TALA.VARFLDIDBERView.VARFLDIDBERTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.ALLGDATIDTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.AUFGBLM02Table(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.AUFGBLM06Table(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.AUFGBLM07Table(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.AUFGBLM14Table(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.BNLNDSLTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.BNLNDSTATUSTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.ENDELZYTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.ENTFSTGSL1Table(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.ENTFSTGSL2Table(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.ERSTALGOTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.ERSTLZYTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.GLTLANDSLTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.STATUSAKTTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.STATUSSACHTable(me)
                childTable = new PO7DataClassLibrary.P6.TALA.TAXZHLÜBERView.TAXZHLÜBERTable(me)
                childTable = New TALAView.USERDATAENIDBERTable(me)
                childTable = New TALAView.USERDATZUIDBERTable(me)
            End Sub

            ''' <summary>
            ''' Neither argument is consulted; any call, with or without a parent row, gets a fresh
            ''' TALAView over this entire table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Return New TALAView(Me)
            End Function
            ''' <summary>
            ''' Creates the TALARow bound to this table before InitRow runs, so the row always
            ''' matches the class RowType reports.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New TALARow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(PO7DataClassLibrary.P6.TALA.TALAView.TALATable.TALARow)
                End Get
            End Property

            Public Class TALARow
                Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.TALATable.TALARow
                Public Sub New(table As PO7DataClassLibrary.P6.TALA.TALAView.TALATable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class TALARowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.TALAView.TALARowView

            Public Sub New(container As PO7DataClassLibrary.P6.TALA.TALAView, innerRow As PO7DataClassLibrary.P6.TALA.TALAView.TALATable.TALARow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
