' Defines the GUI layer of the PV07 model. A document holds a WPF Dispatcher and exposes it
' through IGUIDataEnvironment. Beside it sit a root PV07View with its table, row and row view, and
' a PV07ST01 child view with the same parts. The document's CreateMainRowContainer builds a
' PV07View, whose document constructor first creates the PV07Table; that table then creates four
' child tables, PV07ST01Table among them. PV07Table.CreateView always returns a root view, while
' PV07ST01Table picks a constructor from the parent row's runtime type.
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Attributes
Imports System.Windows.Threading

Namespace PV.PV07

    ''' <summary>
    ''' Tags this document type with the string PV.PV07 through ModelDocumentAttribute.
    ''' </summary>
    <ModelDocumentAttribute("PV.PV07")> _
    Public Class PV07Document
        Inherits PO7DataClassLibrary.BaseTypes.PV.PV07.PV07Document
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment
        ''' <summary>
        ''' The field initializer runs once, when the document is constructed. The Dispatcher
        ''' property only reads this field, so it returns that same instance.
        ''' </summary>
        Private _Dispatcher As Dispatcher = GetDispatcher()

        Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            ' The metadata environment is the nested ModelDocument.GUIMetadataEnvironment, bound
            ' to this document.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ' Methoden
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Each call builds a new PV07View, and through its document constructor a new
            ' PV07Table.
            Return New PV07View(Me)
        End Function

        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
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

    Public Class PV07View
        Inherits PO7DataClassLibrary.BaseTypes.PV.PV07.PV07View

        'Erzeugung 
        Public Sub New(ByVal document As PV07Document)
            ' Creates the PV07Table for the document first and then chains to the table-based
            ' constructor.
            Me.New(New PV07Table(document))
        End Sub

        'Erzeugung über die Table-Klasse 
        Public Sub New(ByVal mt As PV07Table)
            MyBase.New(mt)
        End Sub

        'Erzeugung als Kind relativ zur ParentRow
        Public Sub New(ByVal parentRow As PV07RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        'Erzeugung als Kind relativ zur ParentRow
        Public Sub New(ByVal parentRow As PV07Table.PV07Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Casts the base row to PV07Row and wraps it in a PV07RowView bound to this view. A
            ' different row type raises InvalidCastException.
            Return New PV07RowView(Me, CType(innerRow, PV07Table.PV07Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Names the same class that NewRow creates.
                Return GetType(PV07RowView)
            End Get
        End Property

        Public Class PV07Table
            Inherits PO7DataClassLibrary.BaseTypes.PV.PV07.PV07View.PV07Table
            'Erzeugung 
            Public Sub New(ByVal document As PV07Document)
                MyBase.New(document)
            End Sub

            Protected Overrides Sub CreateChildTables()
                Dim childTable As Object
                ' Creates the four child tables with this table as parent, the first being the
                ' table behind PV07ST01View. The local keeps only the last one and is not
                ' returned.
                childTable = New PV07ST01View.PV07ST01Table(Me)
                childTable = New PV07View.USERDATZUIDBERTable(Me)
                childTable = New PV07View.USERDATAENIDBERTable(Me)
                childTable = New TEFITable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' Ignores both arguments: a parent row or relation still yields a root PV07View
                ' over this table.
                Return New PV07View(Me)
            End Function

            Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The row is built as PV07Row so it matches RowType. InitRow's result is returned.
                Return InitRow(New PV07Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(PV07Row)
                End Get
            End Property

            Public Class PV07Row
                Inherits PO7DataClassLibrary.BaseTypes.PV.PV07.PV07View.PV07Table.PV07Row
                'Erzeugung einer Row relativ zur Table 
                Public Sub New(ByVal table As PV07Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Represents strongly named ModelRowView class.
        ''' </summary>
        Public Class PV07RowView
            Inherits PO7DataClassLibrary.BaseTypes.PV.PV07.PV07View.PV07RowView

            Public Sub New(ByVal container As PV07View, ByVal innerRow As PV07Table.PV07Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

    ''' <summary>
    ''' Child view of PV07, constructed as a root over its table, under a PV07 row, or under a row
    ''' of its own type.
    ''' </summary>
    Public Class PV07ST01View
        Inherits PO7DataClassLibrary.BaseTypes.PV.PV07.PV07ST01View

        Public Sub New(ByVal mt As PV07ST01Table)
            MyBase.New(mt)
        End Sub

        'Erzeugung als Kind relativ zur ParentRow
        Public Sub New(ByVal parentRow As PV07View.PV07RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        'Erzeugung als Kind relativ zur ParentRow
        Public Sub New(ByVal parentRow As PV07View.PV07Table.PV07Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-nesting forms, matching the last two typed branches of PV07ST01Table.CreateView.
        ''' </summary>
        Public Sub New(parentRow As PV07ST01RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As PV07ST01Table.PV07ST01Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Wraps the base row in a PV07ST01RowView. The cast throws InvalidCastException if the
            ' row is not a PV07ST01Row.
            Return New PV07ST01RowView(Me, CType(innerRow, PV07ST01Table.PV07ST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(PV07ST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table created by PV07Table.CreateChildTables, with that table as its parent.
        ''' </summary>
        Public Class PV07ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PV.PV07.PV07ST01View.PV07ST01Table

            'Erzeugung über die Table-Klasse 
            Public Sub New(ByVal parentTable As PV07View.PV07Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Tests parentRow in order: Nothing gives a root view, PV07RowView or PV07Row gives a
            ''' child of PV07, PV07ST01RowView or PV07ST01Row gives a self-nested view, and anything
            ''' else goes to the base. Example: a PV07RowView with relation R yields New
            ''' PV07ST01View(rowView, R).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New PV07ST01View(Me)
                ElseIf TypeOf parentRow Is PV07View.PV07RowView Then
                    Return New PV07ST01View(DirectCast(parentRow, PV07View.PV07RowView), parentRelation)
                ElseIf TypeOf parentRow Is PV07View.PV07Table.PV07Row Then
                    Return New PV07ST01View(DirectCast(parentRow, PV07View.PV07Table.PV07Row), parentRelation)
                ElseIf TypeOf parentRow Is PV07ST01RowView Then
                    Return New PV07ST01View(DirectCast(parentRow, PV07ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is PV07ST01Table.PV07ST01Row Then
                    Return New PV07ST01View(DirectCast(parentRow, PV07ST01Table.PV07ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Returns InitRow's result for a new PV07ST01Row, keeping the row class in line
                ' with RowType.
                Return InitRow(New PV07ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(PV07ST01Row)
                End Get
            End Property

            Public Class PV07ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PV.PV07.PV07ST01View.PV07ST01Table.PV07ST01Row
                'Erzeugung einer Row relativ zur Table 
                Public Sub New(ByVal table As PV07ST01Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class PV07ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PV.PV07.PV07ST01View.PV07ST01RowView

            ''' <summary>
            ''' Row view for one PV07ST01Row inside a PV07ST01View, created through the view's
            ''' NewRow.
            ''' </summary>
            Public Sub New(ByVal container As PV07ST01View, ByVal innerRow As PV07ST01View.PV07ST01Table.PV07ST01Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

End Namespace
