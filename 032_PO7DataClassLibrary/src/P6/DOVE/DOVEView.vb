' Defines the root GUI view for DOVE data, together with its table, row and row view, all derived
' from base-library types. DOVEDocument creates a DOVEView as its main row container, and that
' view builds a DOVETable for the document. The table's CreateChildTables then attaches the whole
' set of child tables, several of which are this library's GUI subclasses with their own
' CreateView dispatch. Unlike those child tables, DOVETable.CreateView always returns a root view.
' Rows flow from DOVETable.NewRow into DOVEView.NewRow, which wraps them as DOVERowView, and the
' RowType properties match those classes.
Namespace P6.DOVE
    Public Class DOVEView
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView
#Region "Konstruktoren"

        ''' <summary>
        ''' Konstruktor für Dokument (ModelRowContainer)
        ''' </summary>
        Public Sub New(ByVal document As DOVEDocument)
            ' Used by DOVEDocument.CreateMainRowContainer. It builds the document's DOVETable and
            ' then chains to the table constructor.
            Me.New(New DOVETable(document))
        End Sub

        Public Sub New(ByVal mt As DOVETable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent-row constructors. They let a DOVE view hang below a row view or row of the same
        ''' table.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DOVETable.DOVERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region

#Region "IsGUICompatible"
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
#End Region

#Region "NewRow()"
        ''' <summary>
        ''' Wraps an inner row in a DOVERowView owned by this view. CType throws
        ''' InvalidCastException for anything other than a DOVERow, the type DOVETable.NewRow
        ''' creates.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New DOVERowView(Me, CType(innerRow, DOVETable.DOVERow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(DOVERowView)
            End Get
        End Property

        Public Class DOVETable
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVETable

#Region "Konstruktoren"

            ''' <summary>
            ''' Parameterless and protected, for Clone only.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(document As DOVEDocument)
                MyBase.New(document)
            End Sub

#End Region

#Region "CloneTable()"

            ''' <summary>
            ''' InitClone fills a bare DOVETable, so the copy keeps this subclass's type.
            ''' </summary>
            Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DOVETable())
            End Function

#End Region

#Region "CreateChildTables()"

            ''' <summary>
            ''' Create ChildTables
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' Each child table is built with this table as its parent. BESCHRIDBERTable and
                ' BV_BDMERKIDBERTable in this list are this library's GUI subclasses. The fully
                ' qualified tables from BELEGART onward are base-library types and are created as
                ' they are. The two USERDATA tables come from ObroFen.
                Dim tableDOVEST01 As New DOVEST01View.DOVEST01Table(Me)
                ' Every constructor receives Me as the parent, and none of the local names is read
                ' again inside this method.
                Dim tableDOVEST02 As New DOVEST02View.DOVEST02Table(Me)
                Dim tableDOVEST03 As New DOVEST03View.DOVEST03Table(Me)
                Dim tableDOVEST04 As New DOVEST04View.DOVEST04Table(Me)
                Dim tableDOVEST05 As New DOVEST05View.DOVEST05Table(Me)
                Dim tableDOVEST06 As New DOVEST06View.DOVEST06Table(Me)
                Dim tableDOVEST07 As New DOVEST07View.DOVEST07Table(Me)
                Dim tableDOVEST08 As New DOVEST08View.DOVEST08Table(Me)
                Dim tableDOVEST09 As New DOVEST09View.DOVEST09Table(Me)
                ' This table in turn creates three further base-library tables in its own
                ' CreateChildTables, so the tree is deeper below this point.
                Dim tableBV_BDMERKIDBER As New BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
                Dim tableBV_KOMMBER As New BV_KOMMBERView.BV_KOMMBERTable(Me)
                Dim tableBV_T22LNDBER As New BV_T22LNDBERView.BV_T22LNDBERTable(Me)
                Dim tableBESCHRIDBER As New BESCHRIDBERView.BESCHRIDBERTable(Me)
                Dim tableEMAATTBER As New EMAATTBERView.EMAATTBERTable(Me)
                Dim tableEMADESCRIPTIVEFILENAMEBER As New EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable(Me)
                Dim tableFEGRU As New FEGRUView.FEGRUTable(Me)
                Dim tableVIELZWIDBER As New VIELZWIDBERView.VIELZWIDBERTable(Me)
                Dim tableBELEGART As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.BELEGARTTable(Me)
                Dim tableBEREICH As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.BEREICHTable(Me)
                Dim tableDOMEART As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOMEARTTable(Me)
                Dim tableKATEG As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.KATEGTable(Me)
                Dim tableMAPABZ As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPABZTable(Me)
                Dim tableMAPABZOE As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPABZOETable(Me)
                Dim tableMAPCLOSE As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPCLOSETable(Me)
                Dim tableMAPCLOSEOE As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPCLOSEOETable(Me)
                Dim tableMAPEMPF As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPEMPFTable(Me)
                Dim tableMAPEMPFOE As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPEMPFOETable(Me)
                Dim tableMAPFREI As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPFREITable(Me)
                Dim tableMAPFREIOE As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPFREIOETable(Me)
                Dim tableMAPGES As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPGESTable(Me)
                Dim tableMAPOWNER As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPOWNERTable(Me)
                Dim tableMAPOWNEROE As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPOWNEROETable(Me)
                Dim tableMAPSEND As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPSENDTable(Me)
                Dim tableMAPSENDOE As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPSENDOETable(Me)
                Dim tableMAPSTAP As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPSTAPTable(Me)
                Dim tableMAPVORB As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPVORBTable(Me)
                Dim tableMAPVORBOE As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPVORBOETable(Me)
                Dim tableMAPZRK As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPZRKTable(Me)
                Dim tableMAPZRKOE As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.MAPZRKOETable(Me)
                Dim tableSPRSL As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.SPRSLTable(Me)
                Dim tableSTATUS As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.STATUSTable(Me)
                Dim tableSTORELOC As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.STORELOCTable(Me)
                Dim tableTAXFSID As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.TAXFSIDTable(Me)
                Dim tableUSERDATAENIDBER As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.USERDATAENIDBERTable(Me)
                Dim tableUSERDATZUIDBER As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.USERDATZUIDBERTable(Me)
                Dim tableVERFSTAND As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.VERFSTANDTable(Me)
                Dim tableVERZID As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.VERZIDTable(Me)
                Dim tableWOFLID As New PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.WOFLIDTable(Me)
            End Sub

#End Region

#Region "CreateView()"

            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored. Whatever parent row or relation is passed, the
                ' result is a fresh root DOVEView over this table, unlike the child tables, which
                ' build views scoped to a parent row.
                Return New DOVEView(Me)
            End Function

#End Region

#Region "NewRow()"
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row is bound to this table and initialised by InitRow before it is returned.
                ' Its type matches RowType.
                Return InitRow(New DOVERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(DOVERow)
                End Get
            End Property
            Public Class DOVERow
                Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVETable.DOVERow

#Region "Konstruktor"

                Public Sub New(ByVal table As DOVETable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class
#End Region

        End Class
        Public Class DOVERowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.DOVEView.DOVERowView

            ''' <summary>
            ''' Binds the row view to its owning view and to the table row it shows.
            ''' </summary>
            Public Sub New(container As DOVEView, innerRow As DOVETable.DOVERow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
#End Region

    End Class
End Namespace
