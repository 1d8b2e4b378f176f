Imports ObroFen.Data.Specialized.ModelDocument
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace PI.RECO

''' <summary>
''' The document instance. Derive from this to add your own code
''' </summary>
''' <remarks></remarks>
<ObroFen.ComponentModel.ModelDocumentAttribute("PI.RECO")>
Public Class RECODocument
	Inherits PO7DataClassLibrary.BaseTypes.PI.RECO.RECODocument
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
        ' Every call builds a new RECOTable for this document through the RECOView(document)
        ' constructor; no existing table is reused.
        Return New RECOView(Me)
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
Public Class RECOView
	Inherits PO7DataClassLibrary.BaseTypes.PI.RECO.RECOView

    Public Sub New(document As RECODocument)
        Me.New(New RECOTable(document))
    End Sub
    
    Public Sub New(mt as RECOTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As RECORowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As RECOTable.RECORow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException if the row passed in is not a RECORow. Keep this cast,
        ' RowType and RECOTable.NewRow on the same row types.
        Return New RECORowView(Me, CType(innerRow, RECOTable.RECORow))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' Must name the type NewRow returns.
            Return GetType(RECORowView)
        End Get
    End Property

        
    ''' <summary>
    ''' RECO-Table
    ''' To add table-specific code, derive from this class and use this class in your ModelDocument-derived class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class RECOTable
        Inherits PO7DataClassLibrary.BaseTypes.PI.RECO.RECOView.RECOTable

        ''' <summary>
        ''' Only Clone in this class calls this; the copy starts empty and is then handed to
        ''' InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(document As RECODocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RECOTable())
        End Function

        ''' <summary>
        ''' Every child table is built with this table as its parent. BIBLIMPPKEY is flagged
        ''' ParentPrimary= True, unlike PRJID under PJEV. USERDATZUIDBER and USERDATAENIDBER are the
        ''' only relations here with ChildPrimary= True and SupportsQuery= False.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            '--- CHILD RELATION DEFINITION: Name= ST03 ParentTable= RECO ChildTable= ST03 ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relST03 = New RECOST03View.RECOST03Table(Me)
            '--- CHILD RELATION DEFINITION: Name= ST02 ParentTable= RECO ChildTable= ST02 ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relST02 = New RECOST02View.RECOST02Table(Me)
            '--- CHILD RELATION DEFINITION: Name= ST01 ParentTable= RECO ChildTable= ST01 ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relST01 = New RECOST01View.RECOST01Table(Me)
            '--- CHILD RELATION DEFINITION: Name= USERDATZUIDBER ParentTable= RECO ChildTable= USERDATZUIDBER ParentPrimary= False ChildPrimary= True SupportsQuery= False
            Dim relUSERDATZUIDBER = New RECOView.USERDATZUIDBERTable(Me)
            '--- CHILD RELATION DEFINITION: Name= USERDATAENIDBER ParentTable= RECO ChildTable= USERDATAENIDBER ParentPrimary= False ChildPrimary= True SupportsQuery= False
            Dim relUSERDATAENIDBER = New RECOView.USERDATAENIDBERTable(Me)
            '--- CHILD RELATION DEFINITION: Name= BIBLIMPPKEY ParentTable= RECO ChildTable= BIBLIMPPKEY ParentPrimary= True ChildPrimary= False SupportsQuery= True
            Dim relBIBLIMPPKEY = New RECOView.BIBLIMPPKEYTable(Me)
        End Sub

        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' Both arguments are ignored. This top-level table always returns an unfiltered view
			' of itself, whatever parent row is passed.
			Return New RECOView(Me)
		End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row type here must match RowType and the type that RECOView.NewRow casts to.
            Return InitRow(New RECORow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RECORow)
            End Get
        End Property

        ''' <summary>
        ''' RECO-Row
        ''' To add row-specific code, derive from this class and use this class in your derived View-class
        ''' </summary>
        ''' <remarks></remarks>
		Public Class RECORow
            Inherits PO7DataClassLibrary.BaseTypes.PI.RECO.RECOView.RECOTable.RECORow

            Public Sub New(table As RECOTable)
                MyBase.new(table)
            End Sub
        End Class

    End Class



    ''' <summary>
    ''' RECO-Row
    ''' This is the "view" row of Me. To add code to the row, use the "innerRow" property or 
    '''   Derive from this and use this RowView class in your derived Table-class
    ''' </summary>
    ''' <remarks></remarks>
	Public Class RECORowView
        Inherits PO7DataClassLibrary.BaseTypes.PI.RECO.RECOView.RECORowView

        Public Sub New(container As RECOView, innerRow As RECOTable.RECORow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
