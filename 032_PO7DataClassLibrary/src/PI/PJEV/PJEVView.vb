Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace PI.PJEV

''' <summary>
''' The document instance. Derive from this to add your own code
''' </summary>
''' <remarks></remarks>
<ObroFen.ComponentModel.ModelDocument("PI.PJEV")>
Public Class PJEVDocument
	Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' Assigned once in the constructor from GetDispatcher and never reassigned in this class, so
    ''' callers get the dispatcher captured when the document was built.
    ''' </summary>
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
    ''' <summary>
    ''' A new GUI metadata environment is created on every call, so two calls never return the same
    ''' instance.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment Implements ObroFen.Data.Specialized.Interfaces.IDataEnvironment.CreateMetadataEnvironment
Return New ModelDocument.GUIMetadataEnvironment(Me)
End Function
    Public Sub New()
        MyBase.New()
        ' This runs after MyBase.New returns, so any code the base constructor runs that reads
        ' Dispatcher sees Nothing.
        _Dispatcher = GetDispatcher()
    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' Every call builds a new PJEVTable for this document through the PJEVView(document)
        ' constructor; no existing table is reused.
        Return New PJEVView(Me)
    End Function


    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
End Class
''' <summary>
''' The main dataview of the document
''' Derive from this to add your own code
''' </summary>
''' <remarks></remarks>
Public Class PJEVView
	Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVView

    Public Sub New(document As PJEVDocument)
        Me.New(New PJEVTable(document))
    End Sub
    
    Public Sub New(mt as PJEVTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As PJEVRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PJEVTable.PJEVRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException if the row passed in is not a PJEVRow. Keep this cast,
        ' RowType and PJEVTable.NewRow on the same row types.
        Return New PJEVRowView(Me, CType(innerRow, PJEVTable.PJEVRow))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' Must name the type NewRow returns.
            Return GetType(PJEVRowView)
        End Get
    End Property

        
    ''' <summary>
    ''' PJEV-Table
    ''' To add table-specific code, derive from this class and use this class in your ModelDocument-derived class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class PJEVTable
        Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVView.PJEVTable

        ''' <summary>
        ''' Only Clone in this class calls this; the copy starts empty and is then handed to
        ''' InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(document As PJEVDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PJEVTable())
        End Function

        ''' <summary>
        ''' Every child table is built with this table as its parent. USERDATZUIDBER and
        ''' USERDATAENIDBER are the only relations flagged SupportsQuery= False. Those two and PRJID
        ''' are the ones with ChildPrimary= True.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            '--- CHILD RELATION DEFINITION: Name= ST02 ParentTable= PJEV ChildTable= ST02 ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relST02 = New PJEVST02View.PJEVST02Table(Me)
            '--- CHILD RELATION DEFINITION: Name= ST03 ParentTable= PJEV ChildTable= ST03 ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relST03 = New PJEVST03View.PJEVST03Table(Me)
            '--- CHILD RELATION DEFINITION: Name= ST01 ParentTable= PJEV ChildTable= ST01 ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relST01 = New PJEVST01View.PJEVST01Table(Me)
            '--- CHILD RELATION DEFINITION: Name= USERDATZUIDBER ParentTable= PJEV ChildTable= USERDATZUIDBER ParentPrimary= False ChildPrimary= True SupportsQuery= False
            Dim relUSERDATZUIDBER = New PJEVView.USERDATZUIDBERTable(Me)
            '--- CHILD RELATION DEFINITION: Name= USERDATAENIDBER ParentTable= PJEV ChildTable= USERDATAENIDBER ParentPrimary= False ChildPrimary= True SupportsQuery= False
            Dim relUSERDATAENIDBER = New PJEVView.USERDATAENIDBERTable(Me)
            '--- CHILD RELATION DEFINITION: Name= PRJID ParentTable= PJEV ChildTable= PRJID ParentPrimary= False ChildPrimary= True SupportsQuery= True
            Dim relPRJID = New PJEVView.PRJIDTable(Me)
        End Sub

        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' Both arguments are ignored. This top-level table always returns an unfiltered view
			' of itself, whatever parent row is passed.
			Return New PJEVView(Me)
		End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row type here must match RowType and the type that PJEVView.NewRow casts to.
            Return InitRow(New PJEVRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(PJEVRow)
            End Get
        End Property

        ''' <summary>
        ''' PJEV-Row
        ''' To add row-specific code, derive from this class and use this class in your derived View-class
        ''' </summary>
        ''' <remarks></remarks>
		Public Class PJEVRow
            Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVView.PJEVTable.PJEVRow

            Public Sub New(table As PJEVTable)
                MyBase.new(table)
            End Sub
        End Class

    End Class



    ''' <summary>
    ''' PJEV-Row
    ''' This is the "view" row of Me. To add code to the row, use the "innerRow" property or 
    '''   Derive from this and use this RowView class in your derived Table-class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class PJEVRowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVView.PJEVRowView

        Public Sub New(container As PJEVView, innerRow As PJEVTable.PJEVRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
