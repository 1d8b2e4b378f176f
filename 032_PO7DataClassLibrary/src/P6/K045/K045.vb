' Builds the GUI-capable document, view, table and row types for P6.K045 over BaseTypes.P6.K045,
' with the same document-to-view-to-table chain as the other documents in this library. In
' addition, K045View.AddRow maps the value of K045_KLASSF on each added row onto two Boolean
' flags, VorKlass and EndKlass, held on K045RowView. Setting either flag to True writes its marker
' value back into K045_KLASSF, so the flags and the column match when a row is added or a flag is
' set.
Imports ObroFen
Imports ObroFen.ComponentModel

Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces


Namespace P6.K045

    <ModelDocument("P6.K045")>
    Public Class K045Document
        Inherits BaseTypes.P6.K045.K045Document
        Implements IGUIDataEnvironment


        ''' <summary>
        ''' Initialized after MyBase.New returns, so the dispatcher is Nothing while the base
        ''' constructor runs.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = Data.Specialized.ModelDocument.GetDispatcher
        Public ReadOnly Property Dispatcher As Global.System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property
#Region "original"
        Public Sub New()

            MyBase.New()
        End Sub


#End Region
#Region "overloaded"
        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer

            ' The view's document constructor creates a new K045Table, so this document's rows are
            ' the derived K045Row and K045RowView types.
            Return New K045View(Me)


        End Function


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
#End Region
#Region "new"

#End Region

    End Class

    Public Class K045View
        Inherits BaseTypes.P6.K045.K045View

#Region "Public constructors"

        Public Sub New(ByVal document As K045Document)
            Me.New(New K045Table(document))
        End Sub

        Public Sub New(ByVal mt As K045Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K045RowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K045Table.K045Row, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region


#Region "GuiCompatibility"
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region "Public methods"

        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

            Return New K045RowView(Me, DirectCast(innerRow, K045View.K045Table.K045Row))

        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K045View.K045RowView)
            End Get
        End Property
        ''' <summary>
        ''' The row is added through the base first, and its index is returned unchanged; the flags
        ''' are set only afterwards, so later edits to K045_KLASSF are not reflected in them.
        ''' </summary>
        Public Overrides Function AddRow(row As Data.ModelRowBase) As Integer
            Dim index As Integer
            index = MyBase.AddRow(row)
            ' CType throws InvalidCastException unless the row is a K045RowView; for example,
            ' K045_KLASSF = -1 sets VorKlass, and its setter writes -1 back, leaving the column
            ' unchanged.
            If CType(row, K045RowView).K045_KLASSF = -1 Then CType(row, K045RowView).VorKlass = True
            ' A value of 0 sets EndKlass the same way; any other value leaves both flags False.
            If CType(row, K045RowView).K045_KLASSF = 0 Then CType(row, K045RowView).EndKlass = True
            Return index
        End Function
#End Region

#Region "Public classes"

        Public Class K045Table
            Inherits BaseTypes.P6.K045.K045View.K045Table

#Region "Protected constructors"

            Protected Sub New()

                MyBase.New()
            End Sub

            Public Sub New(ByVal document As K045Document)

                MyBase.New(document)
            End Sub
#End Region


#Region "MustOverride"
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New K045Table())
            End Function

            ''' <summary>
            ''' Each child table is only constructed with Me; the locals are never read again.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()


                Dim t_BERGRU As New BaseTypes.P6.K045.K045View.BERGRUTable(Me)
                Dim t_USERDATAENIDBER As New BaseTypes.P6.K045.K045View.USERDATAENIDBERTable(Me)
                Dim t_USERDATZUIDBER As New BaseTypes.P6.K045.K045View.USERDATZUIDBERTable(Me)
                Dim t_VERLLND As New BaseTypes.P6.K045.K045View.VERLLNDTable(Me)

            End Sub
#End Region

#Region "Overrides of ModelTable"
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' Always returns a new top-level K045View over this table, ignoring both
                ' arguments.
                Return New K045View(Me)
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase

                Return InitRow(New K045Row(Me))

            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(K045View.K045Table.K045Row)
                End Get
            End Property


#End Region

#Region "Public classes"
            Public Class K045Row

                Inherits BaseTypes.P6.K045.K045View.K045Table.K045Row
#Region "Public constructors"
                Public Sub New(ByVal table As K045View.K045Table)

                    MyBase.New(table)
                End Sub
#End Region

            End Class

#End Region
        End Class

        Public Class K045RowView
            Inherits BaseTypes.P6.K045.K045View.K045RowView
#Region "Public Constructors"
            Public Sub New(ByVal container As K045View, ByVal innerRow As K045View.K045Table.K045Row)
                MyBase.New(container, innerRow)

            End Sub
#End Region
#Region "new"
            ''' <summary>
            ''' Stored separately from K045_KLASSF, so reading it does not consult the column.
            ''' </summary>
            Private _VorKlass As Boolean
            Public Property VorKlass As Boolean
                Get
                    Return _VorKlass
                End Get
                Set(ByVal Value As Boolean)
                    _VorKlass = Value
                    ' Only True writes to the column; setting False leaves K045_KLASSF unchanged,
                    ' and EndKlass is not touched.
                    If Value Then K045_KLASSF = -1
                End Set
            End Property


            Private _EndKlass As Boolean
            Public Property EndKlass As Boolean
                Get
                    Return _EndKlass
                End Get
                Set(ByVal Value As Boolean)
                    _EndKlass = Value
                    ' Setting True makes K045_KLASSF 0 but does not clear VorKlass, so both flags
                    ' can be True at once if each is set.
                    If Value Then K045_KLASSF = 0
                End Set
            End Property
#End Region

        End Class


#End Region

    End Class

End Namespace
