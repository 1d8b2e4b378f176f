' Declares the GS.FNCT document and the view, table and row classes for its main FNCT data and for
' the FNBDBER and FNCOBER data below it, each deriving from generated base types. The document
' stores a dispatcher once at construction, supplies a GUI metadata environment and builds its
' main row container as an FNCTView, which creates a fresh FNCTTable for that document. The
' FNCTTable then builds its three child tables under itself in CreateChildTables. Each view wraps
' inner table rows in row views of its own kind. Each child table picks a view constructor from
' the runtime type of the parent row it is given.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel

Namespace GS.FNCT

    ''' <summary>
    ''' The attribute tags this document class with the key "GS.FNCT", the same string as the
    ''' enclosing namespace.
    ''' </summary>
    <ObroFen.ComponentModel.ModelDocumentAttribute("GS.FNCT")> _
    Public Class FNCTDocument
        Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNCTDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Returns a GUI metadata environment built around this document instance, so the
        ''' environment is bound to this particular document.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Each call builds a new FNCTView and, through its document constructor, a new FNCTTable
        ''' owned by this document; nothing is cached here.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New FNCTView(Me)
        End Function

#Region "GUI extensions"


#Region "GUI specific disposable objects"
        ''' <summary>
        ''' Assigned only in the constructor and never reassigned in this class, so Dispatcher keeps
        ''' returning the value GetDispatcher gave when the document was created.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher
        Public Sub New()
            MyBase.New()
            _Dispatcher = ModelDocument.GetDispatcher()
        End Sub
        ''' <summary>
        ''' Satisfies IGUIDataEnvironment by returning the stored field; it holds whatever
        ''' GetDispatcher returned at construction, including Nothing.
        ''' </summary>
        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property
#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

    End Class

    Public Class FNCTView
        Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNCTView
#Region "Constructors"


        ''' <summary>
        ''' Creates a new FNCTTable for the document and chains to the table constructor, so two
        ''' views built this way never share a table.
        ''' </summary>
        Public Sub New(ByVal document As FNCTDocument)
            Me.New(New FNCTTable(document))
        End Sub

        Public Sub New(ByVal mt As FNCTView.FNCTTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' FNCTTable.CreateView does not use these parent-row constructors; it always builds a
        ''' top-level view over the table.
        ''' </summary>
        Public Sub New(ByVal parentRow As FNCTView.FNCTRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FNCTView.FNCTTable.FNCTRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The cast holds for rows from FNCTTable.NewRow, which always creates FNCTRow; any other
        ''' inner row type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FNCTRowView(Me, CType(innerRow, FNCTTable.FNCTRow))
        End Function

        ''' <summary>
        ''' Reports FNCTRowView, the wrapper type, whereas FNCTTable.RowType reports the inner
        ''' FNCTRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FNCTRowView)
            End Get
        End Property
#Region "Tables"
        Public Class FNCTTable
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNCTView.FNCTTable

#Region "Constructors"

            ' Must be used only by Clone()
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As FNCTDocument)
                MyBase.New(document)
            End Sub

#End Region

            ''' <summary>
            ''' The empty instance from the protected constructor keeps the clone as an FNCTTable;
            ''' InitClone fills it from this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New FNCTTable())
            End Function


            ''' <summary>
            ''' Constructs the FNBDBER, FNCOBER and FUNCPROFILE tables with this table as their
            ''' parent. The locals are not read afterwards, so each child's link to this table rests
            ''' on what its constructor does with that argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim fnbdberTable As New FNBDBERView.FNBDBERTable(Me)
                Dim fncoberTable As New FNCOBERView.FNCOBERTable(Me)
                Dim funcprofileTable As New FUNCPROFILETable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both parentRelation and parentRow and always returns a top-level view over
            ''' this table, unlike the child tables, which branch on the parent row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New FNCTView(Me)
            End Function

            ''' <summary>
            ''' Produces FNCTRow so that FNCTView.NewRow can cast the inner row safely.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FNCTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FNCTRow)
                End Get
            End Property

#Region "Rows"
            Public Class FNCTRow
                Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNCTView.FNCTTable.FNCTRow

                Public Sub New(ByVal table As FNCTTable)
                    MyBase.New(table)
                End Sub


            End Class 'FNCTRow
#End Region

        End Class 'FNCTTable
#End Region

#Region "Rows"
        Public Class FNCTRowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNCTView.FNCTRowView
            Public Sub New(ByVal container As FNCTView, ByVal innerRow As FNCTView.FNCTTable.FNCTRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class 'FNCTRowView

#End Region

    End Class 'FNCTView

    ''' <summary>
    ''' Child view of FNCT data: it can sit directly over its table, beneath an FNCT row or row
    ''' view, or beneath a row of its own type.
    ''' </summary>
    Public Class FNBDBERView
        Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNBDBERView
#Region "Constructors"

        Public Sub New(ByVal mt As FNBDBERView.FNBDBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As FNCTView.FNCTRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FNCTView.FNCTTable.FNCTRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' These two overloads allow FNBDBER views to nest under FNBDBER rows, giving a
        ''' self-referencing hierarchy one relation deep per level.
        ''' </summary>
        Public Sub New(ByVal parentRow As FNBDBERView.FNBDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FNBDBERView.FNBDBERTable.FNBDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Throws InvalidCastException unless innerRow is an FNBDBERRow, the type
        ''' FNBDBERTable.NewRow creates.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FNBDBERRowView(Me, CType(innerRow, FNBDBERTable.FNBDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FNBDBERRowView)
            End Get
        End Property
#Region "Tables"
        Public Class FNBDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNBDBERView.FNBDBERTable

#Region "Constructors"

            ' Must be used only by Clone()
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' The parent must be the FNCT table; FNCTTable.CreateChildTables calls this with
            ''' itself.
            ''' </summary>
            Public Sub New(ByVal parentTable As FNCTView.FNCTTable)
                MyBase.New(parentTable)
            End Sub

#End Region

            ''' <summary>
            ''' The protected constructor supplies the empty derived instance that InitClone fills,
            ''' keeping the clone an FNBDBERTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New FNBDBERTable())
            End Function

            ''' <summary>
            ''' For example, an FNCTRow parent goes to the FNCTRow overload with parentRelation,
            ''' Nothing gives an unparented view, and a row of any unlisted type goes to the base
            ''' CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New FNBDBERView(Me)
                ElseIf TypeOf parentRow Is FNCTView.FNCTRowView Then
                    Return New FNBDBERView(CType(parentRow, FNCTView.FNCTRowView), parentRelation)
                ElseIf TypeOf parentRow Is FNCTView.FNCTTable.FNCTRow Then
                    Return New FNBDBERView(CType(parentRow, FNCTView.FNCTTable.FNCTRow), parentRelation)
                ElseIf TypeOf parentRow Is FNBDBERView.FNBDBERRowView Then
                    Return New FNBDBERView(CType(parentRow, FNBDBERView.FNBDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is FNBDBERView.FNBDBERTable.FNBDBERRow Then
                    Return New FNBDBERView(CType(parentRow, FNBDBERView.FNBDBERTable.FNBDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creating FNBDBERRow here keeps the cast in FNBDBERView.NewRow valid.
                Return InitRow(New FNBDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FNBDBERRow)
                End Get
            End Property

#Region "Rows"
            Public Class FNBDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNBDBERView.FNBDBERTable.FNBDBERRow

                Public Sub New(ByVal table As FNBDBERTable)
                    MyBase.New(table)
                End Sub


            End Class 'FNBDBERRow
#End Region

        End Class 'FNBDBERTable
#End Region

#Region "Rows"
        Public Class FNBDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNBDBERView.FNBDBERRowView
            Public Sub New(ByVal container As FNBDBERView, ByVal innerRow As FNBDBERView.FNBDBERTable.FNBDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class 'FNBDBERRowView

#End Region

    End Class 'FNBDBERView

    ''' <summary>
    ''' Has the same shape as FNBDBERView but serves FNCOBER data, the second child of FNCT built in
    ''' FNCTTable.CreateChildTables.
    ''' </summary>
    Public Class FNCOBERView
        Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNCOBERView
#Region "Constructors"

        Public Sub New(ByVal mt As FNCOBERView.FNCOBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As FNCTView.FNCTRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FNCTView.FNCTTable.FNCTRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets an FNCOBER view hang beneath an FNCOBER row or row view, so the data can nest under
        ''' itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As FNCOBERView.FNCOBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FNCOBERView.FNCOBERTable.FNCOBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Throws InvalidCastException unless innerRow is an FNCOBERRow, which is what
        ''' FNCOBERTable.NewRow produces.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FNCOBERRowView(Me, CType(innerRow, FNCOBERTable.FNCOBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FNCOBERRowView)
            End Get
        End Property
#Region "Tables"
        Public Class FNCOBERTable
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNCOBERView.FNCOBERTable

#Region "Constructors"

            ' Must be used only by Clone()
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As FNCTView.FNCTTable)
                MyBase.New(parentTable)
            End Sub

#End Region

            ''' <summary>
            ''' Uses the protected constructor so the clone stays an FNCOBERTable before InitClone
            ''' copies state into it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New FNCOBERTable())
            End Function

            ''' <summary>
            ''' The branch order follows the parent kinds: none, FNCT row view, FNCT row, then
            ''' FNCOBER row view and row. Anything unmatched falls to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New FNCOBERView(Me)
                ElseIf TypeOf parentRow Is FNCTView.FNCTRowView Then
                    Return New FNCOBERView(CType(parentRow, FNCTView.FNCTRowView), parentRelation)
                ElseIf TypeOf parentRow Is FNCTView.FNCTTable.FNCTRow Then
                    Return New FNCOBERView(CType(parentRow, FNCTView.FNCTTable.FNCTRow), parentRelation)
                ElseIf TypeOf parentRow Is FNCOBERView.FNCOBERRowView Then
                    Return New FNCOBERView(CType(parentRow, FNCOBERView.FNCOBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is FNCOBERView.FNCOBERTable.FNCOBERRow Then
                    Return New FNCOBERView(CType(parentRow, FNCOBERView.FNCOBERTable.FNCOBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creating the derived row here is what makes the FNCOBERView.NewRow cast hold.
                Return InitRow(New FNCOBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FNCOBERRow)
                End Get
            End Property

#Region "Rows"
            Public Class FNCOBERRow
                Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNCOBERView.FNCOBERTable.FNCOBERRow

                Public Sub New(ByVal table As FNCOBERTable)
                    MyBase.New(table)
                End Sub


            End Class 'FNCOBERRow
#End Region

        End Class 'FNCOBERTable
#End Region

#Region "Rows"
        Public Class FNCOBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.GS.FNCT.FNCOBERView.FNCOBERRowView
            ''' <summary>
            ''' Wraps one FNCOBERRow for the given container view; FNCOBERView.NewRow supplies both
            ''' arguments.
            ''' </summary>
            Public Sub New(ByVal container As FNCOBERView, ByVal innerRow As FNCOBERView.FNCOBERTable.FNCOBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class 'FNCOBERRowView

#End Region

    End Class 'FNCOBERView

End Namespace 'PO7DataClassLibrary.GS.FNCT
