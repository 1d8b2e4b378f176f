' Wires up the PO.S039 document for GUI use. The document creates a GUI metadata environment and,
' as its main row container, an S039View over a new top-level S039Table. When that table creates
' its child tables it builds one ST01 table and two user-data tables, and the ST01 table in turn
' builds a FEGRUIDTable. Views wrap inner rows as row views in NewRow, and the ST01 table's
' CreateView picks a constructor from the parent row's runtime type. The document captures a
' Dispatcher once, in its constructor, and exposes it through IGUIDataEnvironment.
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces

Namespace PO.S039

    ''' <summary>
    ''' Registered under the key PO.S039 through ModelDocument; it adds GUI support to the base
    ''' document by implementing IGUIDataEnvironment.
    ''' </summary>
    <ModelDocument("PO.S039")> Public Class S039Document
        Inherits PO7DataClassLibrary.BaseTypes.PO.S039.S039Document
        Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

        ''' <summary>
        ''' Read-only auto-property whose backing field _Dispatcher is assigned only in the
        ''' constructor, so it keeps whatever GetDispatcher returned when the document was created.
        ''' </summary>
        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Public Sub New()
            MyBase.New()
            ' This runs after MyBase.New returns, so code reached from the base constructor that
            ' reads Dispatcher still sees Nothing.
            _Dispatcher = GetDispatcher()
        End Sub
        ''' <summary>
        ''' Returns a GUIMetadataEnvironment built around this document in place of the base
        ''' environment.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function
        ''' <summary>
        ''' The main container is a fresh S039View, whose document constructor creates a new
        ''' S039Table for this document.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New S039View(Me)
        End Function
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class S039View
        Inherits PO7DataClassLibrary.BaseTypes.PO.S039.S039View
#Region "Constructors"
        ''' <summary>
        ''' Builds a new top-level table for the document and delegates to the table overload
        ''' through MyClass.New, so this class's own constructor runs.
        ''' </summary>
        Public Sub New(ByVal document As S039Document)
            MyClass.New(New S039Table(document))
        End Sub
        Public Sub New(ByVal mt As S039Table)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' The parent-row forms take rows or row views of S039 itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As S039RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As S039Table.S039Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' Wraps each inner row as an S039RowView of this view; any row that is not an
        ''' S039Table.S039Row makes CType throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal InnerRow As ModelRowBase) As ModelRowBase
            Return New S039RowView(Me, CType(InnerRow, S039Table.S039Row))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S039RowView)
            End Get
        End Property

        Public Class S039Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.S039.S039View.S039Table
#Region "Constructors"
            ''' <summary>
            ''' Protected parameterless form, which Clone uses before handing the instance to
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Top-level form: the table is tied to the document, not to a parent table.
            ''' </summary>
            Public Sub New(ByVal document As S039Document)
                MyBase.New(document)
            End Sub
#End Region
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S039Table)
            End Function
            ''' <summary>
            ''' Builds three children, each constructed with this table as its parent argument: the
            ''' ST01 table, then USERDATAENIDBERTable and USERDATZUIDBERTable. The ST01 table is
            ''' created from the derived S039ST01View.S039ST01Table, so it carries the
            ''' CreateChildTables override defined below.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim table As PO7DataClassLibrary.BaseTypes.PO.S039.S039ST01View.S039ST01Table
                table = New S039ST01View.S039ST01Table(Me)
                Dim table21 As S039View.USERDATAENIDBERTable = New S039View.USERDATAENIDBERTable(Me)
                Dim table22 As S039View.USERDATZUIDBERTable = New S039View.USERDATZUIDBERTable(Me)
            End Sub
            ''' <summary>
            ''' Ignores both arguments. Unlike the child tables, every call yields a view over this
            ''' whole table, even when a parent row is passed.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New S039View(Me)
            End Function
            ''' <summary>
            ''' Creates an S039Row owned by this table and returns it after InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New S039Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(S039Row)
                End Get
            End Property
            Public Class S039Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.S039.S039View.S039Table.S039Row
#Region "Constructors"
                Public Sub New(ByVal table As S039Table)
                    MyBase.New(table)
                End Sub
#End Region
            End Class
        End Class
        Public Class S039RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.S039.S039View.S039RowView
#Region "Constructors"
            Public Sub New(ByVal container As S039View, ByVal innerRow As S039Table.S039Row)
                MyBase.New(container, innerRow)
            End Sub
#End Region
        End Class
    End Class

    ''' <summary>
    ''' View over the ST01 child of S039; the constructors accept the whole table, or a parent row
    ''' from S039 or ST01 given as a table row or row view, with its relation.
    ''' </summary>
    Public Class S039ST01View
        Inherits PO7DataClassLibrary.BaseTypes.PO.S039.S039ST01View
#Region "Constructors"
        Public Sub New(ByVal mt As S039ST01Table)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As S039View.S039RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As S039View.S039Table.S039Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As S039ST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As S039ST01Table.S039ST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' Same wrapping as S039View; only an S039ST01Table.S039ST01Row converts without an
        ''' exception.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal InnerRow As ModelRowBase) As ModelRowBase
            Return New S039ST01RowView(Me, CType(InnerRow, S039ST01Table.S039ST01Row))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S039ST01RowView)
            End Get
        End Property

        Public Class S039ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.S039.S039ST01View.S039ST01Table
#Region "Constructors"
            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal parentTable As S039View.S039Table)
                MyBase.New(parentTable)
            End Sub
#End Region
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S039ST01Table)
            End Function
            ''' <summary>
            ''' Builds a FEGRUIDTable child with this table as its parent argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim table As PO7DataClassLibrary.BaseTypes.PO.S039.S039ST01View.FEGRUIDTable
                table = New PO7DataClassLibrary.BaseTypes.PO.S039.S039ST01View.FEGRUIDTable(Me)
            End Sub
            ''' <summary>
            ''' Example: an S039Row passed as parentRow fails the first two tests and matches the
            ''' third, giving New S039ST01View(row, parentRelation). Nothing gives a whole-table
            ''' view, and unmatched types go to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New S039ST01View(Me)
                ElseIf TypeOf parentRow Is S039View.S039RowView Then
                    Return New S039ST01View(CType(parentRow, S039View.S039RowView), parentRelation)
                ElseIf TypeOf parentRow Is S039View.S039Table.S039Row Then
                    Return New S039ST01View(CType(parentRow, S039View.S039Table.S039Row), parentRelation)
                ElseIf TypeOf parentRow Is S039ST01RowView Then
                    Return New S039ST01View(CType(parentRow, S039ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is S039ST01Table.S039ST01Row Then
                    Return New S039ST01View(CType(parentRow, S039ST01Table.S039ST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New S039ST01Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(S039ST01Row)
                End Get
            End Property
            Public Class S039ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.S039.S039ST01View.S039ST01Table.S039ST01Row
#Region "Constructors"
                Public Sub New(ByVal table As S039ST01Table)
                    MyBase.New(table)
                End Sub
#End Region
            End Class
        End Class
        ''' <summary>
        ''' Row view that S039ST01View.NewRow creates.
        ''' </summary>
        Public Class S039ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.S039.S039ST01View.S039ST01RowView
#Region "Constructors"
            Public Sub New(ByVal container As S039ST01View, ByVal innerRow As S039ST01Table.S039ST01Row)
                MyBase.New(container, innerRow)
            End Sub
#End Region
        End Class
    End Class

End Namespace
