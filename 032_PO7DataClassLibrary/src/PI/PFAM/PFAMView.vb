' Supplies the root level of the PFAM model as a view, a table and a row class built on
' BaseTypes.PI.PFAM. PFAMDocument builds this view from itself, which first builds a PFAMTable for
' that document. The table then constructs five child tables, two of them defined in sibling
' files. Unlike the child levels, this table's CreateView ignores any parent, and the view wraps
' each inner row in a PFAMRowView.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports System.Windows.Threading.Dispatcher

Namespace PI.PFAM

Public Class PFAMView
    Inherits BaseTypes.PI.PFAM.PFAMView

#Region " Constructors "

    Public Sub New(ByVal document As PFAMDocument)
        ' A new PFAMTable is built for the document, and construction then continues through the
        ' table overload.
        Me.New(New PFAMTable(document))
    End Sub

    Public Sub New(ByVal mt As PFAMTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As PFAMRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PFAMTable.PFAMRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


#End Region


#Region " Compatibility "

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region


    ''' <summary>
    ''' The constructor takes a PFAMRow, so innerRow is converted at run time, and any other row
    ''' type raises an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New PFAMRowView(Me, innerRow)
    End Function 'NewRow

    ''' <summary>
    ''' This is kept equal to the wrapper type that NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(PFAMRowView)
        End Get
    End Property 'RowType

#Region " PFAMTable "

    Public Class PFAMTable
        Inherits BaseTypes.PI.PFAM.PFAMView.PFAMTable


#Region " Constructors "


        ''' <summary>
        ''' Clone is the only user of this parentless constructor in this file.
        ''' </summary>
        Protected Sub New()

        End Sub 'New

        Public Sub New(ByVal document As PFAMDocument)
            ' The explicit conversion to the base document type selects the base constructor
            ' overload that takes a BaseTypes PFAMDocument.
            MyBase.New(CType(document, BaseTypes.PI.PFAM.PFAMDocument))
        End Sub 'New


#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Building the subclass before InitClone keeps the clone's type as PFAMTable.
            Return Me.InitClone(New PFAMTable)
        End Function 'Clone

#Region " Child Tables "

        ''' <summary>
        ''' Each child receives Me as its parent, and the tables are built in the order listed. The
        ''' locals are not read again, so each table depends on its own constructor for any link to
        ''' this table. REPRESENTATIVETable comes directly from BaseTypes.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            'PFAMST02Table
            Dim pfamst02Table As New PFAMST02View.PFAMST02Table(Me)

            'PFAMST01Table
            Dim pfamst01Table As New PFAMST01View.PFAMST01Table(Me)

            'USERDATZUIDBERTable
            Dim userdatzuidberTable As New PFAMView.USERDATZUIDBERTable(Me)

            'USERDATAENIDBERTable
            Dim userdataenidberTable As New PFAMView.USERDATAENIDBERTable(Me)

            'REPRESENTATIVETable
            Dim representativeTable As New BaseTypes.PI.PFAM.PFAMView.REPRESENTATIVETable(Me)

        End Sub

#End Region

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            ' Both arguments are ignored, so every call returns a new view over this table, even
            ' when a parent row is supplied.
            Return New PFAMView(Me)
        End Function 'CreateView

        Public Overrides Function NewRow() As ModelRowBase
            ' The new row belongs to this table and goes through InitRow before it is returned.
            Return Me.InitRow(New PFAMRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(PFAMRow)
            End Get
        End Property 'Row Type


#Region " PFAMRow "

        Public Class PFAMRow
            Inherits BaseTypes.PI.PFAM.PFAMView.PFAMTable.PFAMRow


#Region " PFAMRow Constructors "

            Public Sub New(ByVal table As PFAMTable)

                MyBase.New(table)

            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region " PFAMRowView "

    Public Class PFAMRowView
        Inherits BaseTypes.PI.PFAM.PFAMView.PFAMRowView

#Region " PFAMRowView Constructors "

        ''' <summary>
        ''' This is called by the view's NewRow, once for each inner row it wraps.
        ''' </summary>
        Public Sub New(ByVal container As PFAMView, ByVal innerRow As PFAMTable.PFAMRow)
            MyBase.New(container, innerRow)
        End Sub 'New

#End Region


    End Class 'PFAMRowView

#End Region


End Class 'PFAMView

End Namespace
