Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces

Namespace PO.TODO

    <ModelDocument("PO.TODO")> Public Class TODODocument
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODODocument
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Backed by _Dispatcher, which is set once in the constructor; it does not follow later
        ''' changes to what GetDispatcher would return.
        ''' </summary>
        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Public Sub New()
            MyBase.New()
            ' Assigned after MyBase.New returns, so code run from the base constructor that reads
            ' Dispatcher gets Nothing.
            _Dispatcher = GetDispatcher()
        End Sub
        ''' <summary>
        ''' GUI metadata environment wrapping this document, used in place of the base one.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New TODOView(Me)
        End Function
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class TODOView
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView
#Region "Constructors"
        ''' <summary>
        ''' Creates the top-level table for the document and passes it to the table overload through
        ''' MyClass.New.
        ''' </summary>
        Public Sub New(ByVal document As TODODocument)
            MyClass.New(New TODOTable(document))
        End Sub
        Public Sub New(ByVal mt As TODOTable)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As TODORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As TODOTable.TODORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function NewRow(ByVal InnerRow As ModelRowBase) As ModelRowBase
            Return New TODORowView(Me, CType(InnerRow, TODOTable.TODORow))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TODORowView)
            End Get
        End Property

        Public Class TODOTable
            Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.TODOTable
#Region "Constructors"
            ''' <summary>
            ''' Protected parameterless form, which Clone uses before handing the instance to
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Top-level form, tied to the document rather than to a parent table.
            ''' </summary>
            Public Sub New(ByVal document As TODODocument)
                MyBase.New(document)
            End Sub
#End Region
            ''' <summary>
            ''' Starts the clone from the protected constructor and returns whatever InitClone
            ''' yields for it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TODOTable)
            End Function
            Protected Overrides Sub CreateChildTables()
                Dim table As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST05View.TODOST05Table
                table = New TODOST05View.TODOST05Table(Me)
                Dim table1 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST01View.TODOST01Table
                table1 = New TODOST01View.TODOST01Table(Me)
                Dim table2 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.TODOST04Table
                table2 = New TODOST04View.TODOST04Table(Me)
                Dim table3 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST06View.TODOST06Table
                table3 = New TODOST06View.TODOST06Table(Me)
                Dim table4 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST03View.TODOST03Table
                table4 = New TODOST03View.TODOST03Table(Me)
                Dim table5 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST07View.TODOST07Table
                table5 = New TODOST07View.TODOST07Table(Me)
                Dim table6 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST02View.TODOST02Table
                table6 = New TODOST02View.TODOST02Table(Me)
                Dim table13 As TODOView.USERDATZUIDBERTable = New TODOView.USERDATZUIDBERTable(Me)
                Dim table14 As TODOView.USERDATAENIDBERTable = New TODOView.USERDATAENIDBERTable(Me)
                Dim table16 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.PRIORITAETTable = New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.PRIORITAETTable(Me)
                Dim table17 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.KATEGTable = New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.KATEGTable(Me)
                Dim table18 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.AKTSTATUSUSERTable = New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.AKTSTATUSUSERTable(Me)
                Dim table19 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.AKTSTATUSTable = New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.AKTSTATUSTable(Me)
                Dim table22 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.AUFWANDUSERTable = New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.AUFWANDUSERTable(Me)
                Dim table23 As FEGRUBERView.FEGRUBERTable = New FEGRUBERView.FEGRUBERTable(Me)
                Dim table27 As _RELA_RELAView._RELA_RELATable = New _RELA_RELAView._RELA_RELATable(Me)
                Dim table28 As _TAGS_TAGSView._TAGS_TAGSTable = New _TAGS_TAGSView._TAGS_TAGSTable(Me)
            End Sub
            ''' <summary>
            ''' Ignores parentRelation and parentRow; every call returns a view over this whole
            ''' table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New TODOView(Me)
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TODORow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(TODORow)
                End Get
            End Property
            Public Class TODORow
                Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.TODOTable.TODORow
#Region "Constructors"
                Public Sub New(ByVal table As TODOTable)
                    MyBase.New(table)
                End Sub
#End Region
            End Class
        End Class
        Public Class TODORowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.TODORowView
#Region "Constructors"
            Public Sub New(ByVal container As TODOView, ByVal innerRow As TODOTable.TODORow)
                MyBase.New(container, innerRow)
            End Sub
#End Region
        End Class
    End Class

    Public Class TODOST01View
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST01View
#Region "Constructors"
        Public Sub New(ByVal mt As TODOST01Table)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As TODOST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As TODOST01Table.TODOST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function NewRow(ByVal InnerRow As ModelRowBase) As ModelRowBase
            Return New TODOST01RowView(Me, CType(InnerRow, TODOST01Table.TODOST01Row))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TODOST01RowView)
            End Get
        End Property

        Public Class TODOST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST01View.TODOST01Table
#Region "Constructors"
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal parentTable As TODOView.TODOTable)
                MyBase.New(parentTable)
            End Sub
#End Region
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TODOST01Table)
            End Function
            ''' <summary>
            ''' Builds two children, STATUSUSERTable and then STATUSTable, each with this table as
            ''' its parent argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim table As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST01View.STATUSUSERTable
                table = New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST01View.STATUSUSERTable(Me)
                Dim table1 As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST01View.STATUSTable
                table1 = New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST01View.STATUSTable(Me)
            End Sub
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New TODOST01View(Me)
                ElseIf TypeOf parentRow Is TODOView.TODORowView Then
                    Return New TODOST01View(CType(parentRow, TODOView.TODORowView), parentRelation)
                ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
                    Return New TODOST01View(CType(parentRow, TODOView.TODOTable.TODORow), parentRelation)
                ElseIf TypeOf parentRow Is TODOST01RowView Then
                    Return New TODOST01View(CType(parentRow, TODOST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is TODOST01Table.TODOST01Row Then
                    Return New TODOST01View(CType(parentRow, TODOST01Table.TODOST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TODOST01Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(TODOST01Row)
                End Get
            End Property
            Public Class TODOST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST01View.TODOST01Table.TODOST01Row
#Region "Constructors"
                Public Sub New(ByVal table As TODOST01Table)
                    MyBase.New(table)
                End Sub
#End Region
            End Class
        End Class
        Public Class TODOST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST01View.TODOST01RowView
#Region "Constructors"
            Public Sub New(ByVal container As TODOST01View, ByVal innerRow As TODOST01Table.TODOST01Row)
                MyBase.New(container, innerRow)
            End Sub
#End Region
        End Class
    End Class

End Namespace
