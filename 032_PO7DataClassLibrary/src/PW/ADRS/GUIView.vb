' Defines the GUI layer of the PW.ADRS model: a document holding a WPF Dispatcher, a root
' P5ADRSView, its table with a typed row, and a row view. The document's main row container is a
' P5ADRSView, which creates a P5ADRSTable for the document. That table creates 27 child tables
' with itself as parent. The view's NewRow wraps table rows into P5ADRSRowView instances, and the
' table's CreateView always returns a root view.
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.Data.Attributes
Imports System.Windows.Threading

Namespace PW.ADRS

    ''' <summary>
    ''' Tags this document type with the string PW.ADRS through ModelDocumentAttribute.
    ''' </summary>
    <ModelDocumentAttribute("PW.ADRS")> _
    Public Class P5ADRSDocument
        Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.P5ADRSDocument
        Implements IGUIDataEnvironment
        ''' <summary>
        ''' GetDispatcher is called once, during construction of the document. The Dispatcher
        ''' property returns that stored instance and nothing else writes the field.
        ''' </summary>
        Private _Dispatcher As Dispatcher = GetDispatcher()

        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ' Methoden
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Every call creates a new P5ADRSView, which in turn creates a new P5ADRSTable for
            ' this document.
            Return New P5ADRSView(Me)
        End Function

        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class P5ADRSView
        Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.P5ADRSView

        'Erzeugung 
        Public Sub New(ByVal document As P5ADRSDocument)
            ' Builds the table from the document, then chains to the table-based constructor.
            Me.New(New P5ADRSTable(document))
        End Sub

        'Erzeugung über die Table-Klasse 
        Public Sub New(ByVal mt As P5ADRSTable)
            MyBase.New(mt)
        End Sub

        'Erzeugung als Kind relativ zur ParentRow
        Public Sub New(ByVal parentRow As P5ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        'Erzeugung als Kind relativ zur ParentRow
        Public Sub New(ByVal parentRow As P5ADRSTable.P5ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Casts the base row to P5ADRSRow and wraps it in a row view bound to this view. Any
            ' other row type raises InvalidCastException.
            Return New P5ADRSRowView(Me, CType(innerRow, P5ADRSTable.P5ADRSRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(P5ADRSRowView)
            End Get
        End Property

        Public Class P5ADRSTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable

            ''' <summary>
            ''' Parameterless form used by Clone. It creates a table with no document passed to the
            ''' base.
            ''' </summary>
            Protected Sub New()
            End Sub


            'Erzeugung 
            Public Sub New(ByVal document As P5ADRSDocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' Builds a new parentless table and copies only the Expressions and ExtendedProperties
            ''' of this table into it. Unlike the DECI tables' Clone, it does not pass through
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim retValue As ObroFen.Data.ModelTable = New P5ADRSTable

                ' Direction: this table is the source and the clone's collection is the target.
                Expressions.CopyTo(retValue.Expressions)
                ' The clone is declared as ModelTable, and its ExtendedProperties are reached
                ' through a cast to ModelRowContainer.
                ExtendedProperties.CopyTo(CType(retValue, ObroFen.Data.ModelRowContainer).ExtendedProperties)
                Return retValue
            End Function

            Protected Overrides Sub CreateChildTables()
                Dim childTable As Object
                ' Creates 27 child tables, each with this table as parent. Most are the table
                ' class nested in a matching View class; the rest are named without a view
                ' qualifier. The local holds only the last one when the method ends.
                childTable = New BV_VGARTGR05BERView.BV_VGARTGR05BERTable(Me)
                childTable = New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
                childTable = New BV_KALANDBERView.BV_KALANDBERTable(Me)
                childTable = New BV_ANSPGRLFDNRBERView.BV_ANSPGRLFDNRBERTable(Me)
                childTable = New BV_POSTARTIDBERView.BV_POSTARTIDBERTable(Me)
                childTable = New BV_VARFLDIDBERView.BV_VARFLDIDBERTable(Me)
                childTable = New BV_DTABANKBERView.BV_DTABANKBERTable(Me)
                childTable = New FEGRUView.FEGRUTable(Me)
                childTable = New MUFUIDBERView.MUFUIDBERTable(Me)
                childTable = New ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable(Me)
                childTable = New AKTIONBERView.AKTIONBERTable(Me)
                childTable = New VERBANDBERView.VERBANDBERTable(Me)
                childTable = New BMERKIDBERView.BMERKIDBERTable(Me)
                childTable = New ANMNRIDBERView.ANMNRIDBERTable(Me)
                childTable = New VOLLMIDBERView.VOLLMIDBERTable(Me)
                childTable = New VIELZWIDBERView.VIELZWIDBERTable(Me)
                childTable = New HOCDGRBERView.HOCDGRBERTable(Me)
                childTable = New UIDBEABERView.UIDBEABERTable(Me)
                childTable = New PERSARTTable(Me)
                childTable = New BABREDETable(Me)
                childTable = New KRESEKTIONBERView.KRESEKTIONBERTable(Me)
                childTable = New SEKTIONBERView.SEKTIONBERTable(Me)
                childTable = New GRUPPEIDBERView.GRUPPEIDBERTable(Me)
                childTable = New SPRSLTable(Me)
                childTable = New LANDSLTable(Me)
                childTable = New GESCHLECHTTable(Me)
                childTable = New BULATable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' Ignores both arguments and always returns a root P5ADRSView over this table.
                Return New P5ADRSView(Me)
            End Function

            ''' <summary>
            ''' Creates a new ModelRow typed as P5ADRSRow.
            ''' </summary>
            Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The typed P5ADRSRow is built here so it matches RowType. InitRow's result is
                ' returned.
                Return InitRow(New P5ADRSRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(P5ADRSRow)
                End Get
            End Property

            '''<summary>
            ''' Represents strongly named ModelRow class.
            ''' </summary>
            Public Class P5ADRSRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable.P5ADRSRow

                Public Sub New(ByVal table As P5ADRSTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Represents strongly named ModelRowView class.
        ''' </summary>
        Public Class P5ADRSRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.ADRS.P5ADRSView.P5ADRSRowView

            ''' <summary>
            ''' Pairs the containing P5ADRSView with one inner P5ADRSRow. The view's NewRow creates
            ''' it this way.
            ''' </summary>
            Public Sub New(ByVal container As P5ADRSView, ByVal innerRow As P5ADRSTable.P5ADRSRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
