' Defines typed view, table and row classes for two BWAV child row sets and for the DOCL document
' hierarchy. Each view wraps its table's rows in a matching row-view type through a NewRow
' override, and each child table's CreateView picks a view constructor from the runtime type of
' the parent row. DOCLDocument captures a dispatcher when it is built and uses DOCLView as its
' main row container; that view builds a DOCLTable, whose CreateChildTables creates the DOCLST01
' table among others. DOCLST01View watches its row collection and clears the parent's
' DOCL_ISTRAINED flag when entries change in edit mode, and it marks newly added rows for
' training. Missing-file tracking is kept per DOCLST01 row view and merged into its DOCL parent
' row view, both under locks.
Namespace P6.BWAV
''' <summary>
''' Typed view over RT_SKTLIMITZUOKTONRBERTable; its constructors line up one-to-one with the
''' branches of the table's CreateView.
''' </summary>
Public Class RT_SKTLIMITZUOKTONRBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.BWAV.RT_SKTLIMITZUOKTONRBERView
    ''' <summary>
    ''' Root view with no parent row, which CreateView chooses when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As RT_SKTLIMITZUOKTONRBERTable)
        MyBase.New(mt)
    End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
    ''' <summary>
    ''' View limited to the rows that the given relation links to a BWAV parent row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As BWAVView.BWAVRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
    ''' <summary>
    ''' Same as the row-view overload, but for a raw BWAVRow parent that has no view wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As BWAVView.BWAVTable.BWAVRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück

    ''' <summary>
    ''' Self-relation case: the parent is another row view of this same type.
    ''' </summary>
    Public Sub New(ByVal parentRow As RT_SKTLIMITZUOKTONRBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Self-relation case with a raw RT_SKTLIMITZUOKTONRBERRow parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Fixed at True; the views and the document class in this file all return True here.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Wraps each inner row the base hands over in the typed row view. The CType throws
    ''' InvalidCastException for any other row type, so the table must produce
    ''' RT_SKTLIMITZUOKTONRBERRow instances, which its NewRow does.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERRowView(Me, CType(innerRow,RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow builds, or consumers that go by RowType will expect a
    ''' different wrapper.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Global.System.Type
        Get
            Return GetType(RT_SKTLIMITZUOKTONRBERRowView)
        End Get
    End Property

#Region "RT_SKTLIMITZUOKTONRBERTable"
    ''' <summary>
    ''' Table behind the view; it creates rows of the nested row type and builds views for whatever
    ''' parent row it is given.
    ''' </summary>
    Public Class RT_SKTLIMITZUOKTONRBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.BWAV.RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable

        ''' <summary>
        ''' Protected so that Clone can make an empty instance for InitClone to fill.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
        ''' <summary>
        ''' Attaches the table under a BWAV parent table.
        ''' </summary>
        Public Sub New(ByVal parentTable As BWAVView.BWAVTable)
            MyBase.New(parentTable)
        End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück

        ''' <summary>
        ''' Clone starts from a fresh typed instance so the copy keeps this derived type instead of
        ''' the base table type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable())
        End Function

        ''' <summary>
        ''' The checks run in order and the first match wins. For example, a BWAVRowView parent
        ''' skips the Nothing test and takes the second branch. A parent that matches none of the
        ''' four types falls through to the base CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New RT_SKTLIMITZUOKTONRBERView(Me)
            ElseIf TypeOf parentRow Is BWAVView.BWAVRowView Then
                Return New RT_SKTLIMITZUOKTONRBERView(CType(parentRow, BWAVView.BWAVRowView), parentRelation)
            ElseIf TypeOf parentRow Is BWAVView.BWAVTable.BWAVRow Then
                Return New RT_SKTLIMITZUOKTONRBERView(CType(parentRow, BWAVView.BWAVTable.BWAVRow), parentRelation)
            ElseIf TypeOf parentRow Is RT_SKTLIMITZUOKTONRBERRowView Then
                Return New RT_SKTLIMITZUOKTONRBERView(CType(parentRow, RT_SKTLIMITZUOKTONRBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow Then
                Return New RT_SKTLIMITZUOKTONRBERView(CType(parentRow, RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        ''' <summary>
        ''' The new typed row goes through InitRow before it is returned, so callers get a row the
        ''' base has initialised.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow(Me))
        End Function

        ''' <summary>
        ''' Matches the row class that NewRow instantiates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Global.System.Type
            Get
                Return GetType(RT_SKTLIMITZUOKTONRBERRow)
            End Get
        End Property
#Region "RT_SKTLIMITZUOKTONRBERRow"
        ''' <summary>
        ''' Typed row; it only forwards its owning table to the base.
        ''' </summary>
        Public Class RT_SKTLIMITZUOKTONRBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.BWAV.RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow
            Public Sub New(ByVal table As RT_SKTLIMITZUOKTONRBERTable)
                MyBase.New(table)
            End Sub

        End Class
#End Region
    End Class
#End Region

#Region "RT_SKTLIMITZUOKTONRBERRowView"
    ''' <summary>
    ''' Row wrapper that NewRow of the view produces, pairing the container view with one inner
    ''' table row.
    ''' </summary>
    Public Class RT_SKTLIMITZUOKTONRBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.BWAV.RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERRowView
        Public Sub New(ByVal container As RT_SKTLIMITZUOKTONRBERView, ByVal innerRow As RT_SKTLIMITZUOKTONRBERView.RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
#End Region
End Class

''' <summary>
''' Same structure as RT_SKTLIMITZUOKTONRBERView, applied to the RT_SKTLIOHNEZUOKTONRBER row set
''' under BWAV.
''' </summary>
Public Class RT_SKTLIOHNEZUOKTONRBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.BWAV.RT_SKTLIOHNEZUOKTONRBERView
    ''' <summary>
    ''' Root view, used by CreateView when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As RT_SKTLIOHNEZUOKTONRBERTable)
        MyBase.New(mt)
    End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
    ''' <summary>
    ''' Child view scoped through the relation to a BWAV parent row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As BWAVView.BWAVRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
    ''' <summary>
    ''' Child view for a raw BWAVRow parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As BWAVView.BWAVTable.BWAVRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück

    ''' <summary>
    ''' Self-relation parent given as a row view of this type.
    ''' </summary>
    Public Sub New(ByVal parentRow As RT_SKTLIOHNEZUOKTONRBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Self-relation parent given as a raw RT_SKTLIOHNEZUOKTONRBERRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' The cast requires innerRow to be an RT_SKTLIOHNEZUOKTONRBERRow; any other row type throws
    ''' here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERRowView(Me, CType(innerRow,RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow))
    End Function

    ''' <summary>
    ''' Kept in step with the wrapper type that NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Global.System.Type
        Get
            Return GetType(RT_SKTLIOHNEZUOKTONRBERRowView)
        End Get
    End Property

#Region "RT_SKTLIOHNEZUOKTONRBERTable"
    ''' <summary>
    ''' Table for this row set; it mirrors RT_SKTLIMITZUOKTONRBERTable.
    ''' </summary>
    Public Class RT_SKTLIOHNEZUOKTONRBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.BWAV.RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable

        ''' <summary>
        ''' Used only by Clone to get an empty typed instance.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
        ''' <summary>
        ''' Links the table to its BWAV parent table.
        ''' </summary>
        Public Sub New(ByVal parentTable As BWAVView.BWAVTable)
            MyBase.New(parentTable)
        End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück

        ''' <summary>
        ''' Returns a copy typed as this derived table by seeding InitClone with a new instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable())
        End Function

        ''' <summary>
        ''' Dispatches on the parent row's runtime type in the same order as the sibling table;
        ''' unmatched types fall back to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New RT_SKTLIOHNEZUOKTONRBERView(Me)
            ElseIf TypeOf parentRow Is BWAVView.BWAVRowView Then
                Return New RT_SKTLIOHNEZUOKTONRBERView(CType(parentRow, BWAVView.BWAVRowView), parentRelation)
            ElseIf TypeOf parentRow Is BWAVView.BWAVTable.BWAVRow Then
                Return New RT_SKTLIOHNEZUOKTONRBERView(CType(parentRow, BWAVView.BWAVTable.BWAVRow), parentRelation)
            ElseIf TypeOf parentRow Is RT_SKTLIOHNEZUOKTONRBERRowView Then
                Return New RT_SKTLIOHNEZUOKTONRBERView(CType(parentRow, RT_SKTLIOHNEZUOKTONRBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow Then
                Return New RT_SKTLIOHNEZUOKTONRBERView(CType(parentRow, RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        ''' <summary>
        ''' Creates the typed row and passes it through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow(Me))
        End Function

        ''' <summary>
        ''' Same type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Global.System.Type
            Get
                Return GetType(RT_SKTLIOHNEZUOKTONRBERRow)
            End Get
        End Property
#Region "RT_SKTLIOHNEZUOKTONRBERRow"
        ''' <summary>
        ''' Typed row that forwards its table to the base constructor.
        ''' </summary>
        Public Class RT_SKTLIOHNEZUOKTONRBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.BWAV.RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow
            Public Sub New(ByVal table As RT_SKTLIOHNEZUOKTONRBERTable)
                MyBase.New(table)
            End Sub

        End Class
#End Region
    End Class
#End Region

#Region "RT_SKTLIOHNEZUOKTONRBERRowView"
    ''' <summary>
    ''' Row view that pairs this view with one inner RT_SKTLIOHNEZUOKTONRBERRow.
    ''' </summary>
    Public Class RT_SKTLIOHNEZUOKTONRBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.BWAV.RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERRowView
        Public Sub New(ByVal container As RT_SKTLIOHNEZUOKTONRBERView, ByVal innerRow As RT_SKTLIOHNEZUOKTONRBERView.RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class
#End Region
End Class

End Namespace
Namespace P6.DOCL
''' <summary>
''' Tags the document class with the key "P6.DOCL" for the attribute's consumers; the class acts as
''' the GUI data environment for the DOCL hierarchy.
''' </summary>
<ObroFen.ComponentModel.ModelDocumentAttribute("P6.DOCL")> _
Public Class DOCLDocument
    Inherits PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLDocument
    Implements  ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' Set once in the constructor and returned unchanged by the Dispatcher property afterwards.
    ''' </summary>
    Private _Dispatcher As Global.System.Windows.Threading.Dispatcher

    ''' <summary>
    ''' The base constructor runs first; the dispatcher is then fetched once through the static
    ''' ModelDocument.GetDispatcher.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
    End Sub


    ''' <summary>
    ''' The metadata environment wraps this document instance.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function


    ''' <summary>
    ''' The main container is a DOCLView; its document constructor builds the DOCLTable, which in
    ''' turn creates the child tables.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New DOCLView(Me)
    End Function
    ''' <summary>
    ''' Shadows hides any inherited member named Dispatcher and satisfies the interface with the
    ''' value captured at construction instead of querying again.
    ''' </summary>
    Public Shadows ReadOnly Property Dispatcher() As Global.System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
        Get
            Return _Dispatcher
        End Get
    End Property

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
End Class


''' <summary>
''' Top-level typed view of the DOCL document; its rows are DOCLRowView instances, which also hold
''' the aggregate missing-file map.
''' </summary>
Public Class DOCLView
    Inherits PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLView
    ''' <summary>
    ''' Convenience chain: document, then a new DOCLTable, then the table-based constructor.
    ''' </summary>
    Public Sub New(ByVal document As DOCLDocument)
        Me.New(New DOCLTable(document))
    End Sub
    ''' <summary>
    ''' Builds the view over an existing table.
    ''' </summary>
    Public Sub New(ByVal mt As DOCLTable)
        MyBase.New(mt)
    End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
    ''' <summary>
    ''' Self-relation child view under a DOCL row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
    ''' <summary>
    ''' Self-relation child view under a raw DOCLRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLTable.DOCLRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' The cast requires a DOCLRow; the table's NewRow supplies that type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New DOCLRowView(Me, CType(innerRow,DOCLTable.DOCLRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Global.System.Type
        Get
            Return GetType(DOCLRowView)
        End Get
    End Property

    ''' <summary>
    ''' Adds nothing to the base behaviour. DOCLST01View, by contrast, overrides InitClass to hook
    ''' its row collection.
    ''' </summary>
    Protected Overrides Sub InitClass(ByVal populateColumns As Boolean, ByVal rowState As Global.System.Data.DataViewRowState)
        MyBase.InitClass(populateColumns, rowState)
    End Sub

#Region "DOCLTable"
    ''' <summary>
    ''' Root table of the document; it owns the DOCLST01 table and the other child tables created in
    ''' CreateChildTables.
    ''' </summary>
    Public Class DOCLTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLView.DOCLTable

        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The cast selects the base constructor that takes the base document type.
        ''' </summary>
        Public Sub New(ByVal document As DOCLDocument)
            MyBase.New(CType(document, PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLDocument))
        End Sub

        ''' <summary>
        ''' Clone seeds InitClone with a new typed DOCLTable so the copy keeps this type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New DOCLView.DOCLTable())
        End Function

        ''' <summary>
        ''' Six child tables are constructed with Me as parent, and the locals are not read
        ''' afterwards. DOCLST01 and the two USERDATA tables use the typed subclasses in this file,
        ''' while the others use base types directly.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim doclst01Table As New DOCLST01View.DOCLST01Table(Me)
            Dim cascpkeyTable As New PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLView.CASCPKEYTable(Me)
            Dim refcontextTable As New PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLView.REFCONTEXTTable(Me)
            Dim reftraitTable As New PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLView.REFTRAITTable(Me)
            Dim userdataenidberTable As New DOCLView.USERDATAENIDBERTable(Me)
            Dim userdatzuidberTable As New DOCLView.USERDATZUIDBERTable(Me)

        End Sub

        ''' <summary>
        ''' Unlike the child tables, this ignores both arguments and returns a root view over this
        ''' table, whatever parent it is passed.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New DOCLView(Me)

        End Function
        ''' <summary>
        ''' New rows are typed DOCLRow instances passed through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New DOCLTable.DOCLRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Global.System.Type
            Get
                Return GetType(DOCLRow)
            End Get
        End Property
#Region "DOCLRow"
        ''' <summary>
        ''' Typed DOCL row that forwards its table to the base.
        ''' </summary>
        Public Class DOCLRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLView.DOCLTable.DOCLRow
            Public Sub New(ByVal table As DOCLTable)
                MyBase.New(table)
            End Sub

        End Class
#End Region
    End Class
#End Region

#Region "DOCLRowView"
    ''' <summary>
    ''' Row view of a DOCL row; it carries the edit-mode flag and the aggregate of missing files
    ''' reported by its DOCLST01 children.
    ''' </summary>
    Public Class DOCLRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLView.DOCLRowView
        Public Sub New(ByVal container As DOCLView, ByVal innerRow As DOCLView.DOCLTable.DOCLRow)
            MyBase.New(container, innerRow)
        End Sub

        ''' <summary>
        ''' Backing field for InEditMode; it starts as False, so the DOCLST01 collection handler
        ''' leaves DOCL_ISTRAINED unchanged until a caller sets edit mode.
        ''' </summary>
        Private _InEditMode As Boolean = False
        <Obsolete("InEditMode ist veraltet. Falls der Standalone Client nicht mehr benötigt wird, wird dieses Property entfernt!")> 	Public Property InEditMode() As Boolean
            Get
                Return _InEditMode
            End Get
            Set(ByVal value As Boolean)
                _InEditMode = (value)
            End Set
        End Property

        ''' <summary>
        ''' Aggregate map from file path to the first DOCLST01ST01 row view that reported it
        ''' missing, filled from the DOCLST01 row views' FileExists. The dictionary itself serves as
        ''' the lock object.
        ''' </summary>
        Public ReadOnly MissingFilesTotal As New Generic.Dictionary(Of String, DOCLST01ST01View.DOCLST01ST01RowView)

        ''' <summary>
        ''' Removing a path that is not present is a no-op; the lock keeps this removal apart from
        ''' concurrent AddMissingFile calls.
        ''' </summary>
        Public Sub RemoveMissingFile(ByVal path As String)

            SyncLock MissingFilesTotal
                MissingFilesTotal.Remove(path)
            End SyncLock

        End Sub

        ''' <summary>
        ''' The first caller recorded for a path is kept, and later reports for the same path do not
        ''' replace it. The per-row MissingFiles map overwrites instead.
        ''' </summary>
        Public Sub AddMissingFile(ByVal path As String, ByVal caller As DOCLST01ST01View.DOCLST01ST01RowView)

            SyncLock MissingFilesTotal
                If (Not MissingFilesTotal.ContainsKey(path)) Then
                    MissingFilesTotal.Add(path, caller)
                End If

            End SyncLock

        End Sub


    End Class
#End Region
End Class

#Region "DOCLST01View"
''' <summary>
''' Typed view of DOCLST01 rows under a DOCL row; it keeps the parent's trained flag and the rows'
''' training marks in step as rows are added or removed.
''' </summary>
Public Class DOCLST01View
    Inherits PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLST01View
    ''' <summary>
    ''' Root view over a DOCLST01 table without a parent row.
    ''' </summary>
    Public Sub New(ByVal mt As DOCLST01Table)
        MyBase.New(mt)
    End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
    ''' <summary>
    ''' Child view under a DOCL row view; the collection handler later casts each row's
    ''' ParentRowView to this type.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLView.DOCLRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
    ''' <summary>
    ''' Child view under a raw DOCLRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLView.DOCLTable.DOCLRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück

    ''' <summary>
    ''' Self-relation parent given as a DOCLST01 row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLST01View.DOCLST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Self-relation parent given as a raw DOCLST01Row.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLST01Table.DOCLST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' The cast requires a DOCLST01Row; any other row type throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New DOCLST01View.DOCLST01RowView(Me, CType(innerRow,DOCLST01View.DOCLST01Table.DOCLST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Global.System.Type
        Get
            Return GetType(DOCLST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' Removing before adding keeps at most one subscription to _rows.CollectionChanged even if
    ''' InitClass runs more than once on this view.
    ''' </summary>
    Protected Overrides Sub InitClass(ByVal populateColumns As Boolean, ByVal rowState As Global.System.Data.DataViewRowState)
        MyBase.InitClass(populateColumns, rowState)
        RemoveHandler _rows.CollectionChanged, AddressOf _rows_CollectionChanged
        AddHandler _rows.CollectionChanged, AddressOf _rows_CollectionChanged

    End Sub
    ''' <summary>
    ''' Reacts only to Add and Remove actions; Replace, Move and Reset pass through unchanged. Only
    ''' index 0 of NewItems and OldItems is examined, so the other items of a multi-item change are
    ''' not checked.
    ''' </summary>
    Private Sub _rows_CollectionChanged(ByVal sender As Object, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
        Select Case e.Action
            Case Global.System.Collections.Specialized.NotifyCollectionChangedAction.Add, Global.System.Collections.Specialized.NotifyCollectionChangedAction.Remove
                Dim otherRow As DOCLST01RowView = CType(If(e.NewItems IsNot Nothing AndAlso e.NewItems.Count <> 0, e.NewItems(0), Nothing), DOCLST01RowView)
                Dim row As DOCLST01RowView = CType(If(e.OldItems IsNot Nothing AndAlso e.OldItems.Count <> 0, e.OldItems(0), Nothing), DOCLST01RowView)

                ' A new item takes precedence over an old one; with neither, nothing happens.
                Dim effectedRow As DOCLST01RowView = If(otherRow, row)
                If effectedRow IsNot Nothing Then
                    ' Assumes every DOCLST01 row's parent row view is a DOCLRowView; another type
                    ' would throw at this cast.
                    Dim parent As DOCLView.DOCLRowView = CType(effectedRow.ParentRowView, DOCLView.DOCLRowView)
                    ' Acts only when the parent is in edit mode and DOCL_ISTRAINED is exactly 1.
                    If parent.InEditMode AndAlso parent.DOCL_ISTRAINED = 1 Then
                        ' Added or Detached rows reset the flag to 0 unconditionally. Deleted rows
                        ' reset it only if they were marked for training, and Unchanged or
                        ' Modified rows leave it at 1. Example: deleting a row whose
                        ' DOCLST01_ISMARKEDFORTRAINING is 0 keeps DOCL_ISTRAINED at 1.
                        If effectedRow.RowState = Global.System.Data.DataRowState.Added Then
                            parent.DOCL_ISTRAINED = 0
                        ElseIf effectedRow.RowState = Global.System.Data.DataRowState.Detached Then
                            parent.DOCL_ISTRAINED = 0
                        ElseIf effectedRow.RowState = Global.System.Data.DataRowState.Deleted Then
                            If effectedRow.DOCLST01_ISMARKEDFORTRAINING <> 0 Then
                                parent.DOCL_ISTRAINED = 0
                            End If
                        End If
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The base AddRow runs first, and its index is returned unchanged. A row still in the Added
    ''' state is then marked for training, and a row that is not a DOCLST01RowView throws at the
    ''' cast.
    ''' </summary>
    Public Overrides Function AddRow(ByVal row As ObroFen.Data.ModelRowBase) As Integer
        Dim result As Integer = MyBase.AddRow(row)
        Dim r As DOCLST01RowView = CType(row, DOCLST01RowView)
        If r.RowState = Global.System.Data.DataRowState.Added Then
            r.DOCLST01_ISMARKEDFORTRAINING = 1
        End If
        Return result

    End Function
#Region "DOCLST01Table"
    ''' <summary>
    ''' Typed DOCLST01 table under DOCLTable; it creates the DOCLST01ST01 child table and three
    ''' base-typed tables.
    ''' </summary>
    Public Class DOCLST01Table
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLST01View.DOCLST01Table

        ''' <summary>
        ''' Used by Clone to make an empty typed instance.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück
        ''' <summary>
        ''' Links the table under the DOCL root table.
        ''' </summary>
        Public Sub New(ByVal parentTable As DOCLView.DOCLTable)
            MyBase.New(parentTable)
        End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function-Anweisung weist nicht alle Codepfade ein Wert zurück

        ''' <summary>
        ''' Clone keeps the derived type by seeding InitClone with a new DOCLST01Table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New DOCLST01View.DOCLST01Table())
        End Function

        ''' <summary>
        ''' Child tables are constructed with Me as parent and not referenced again here. Only
        ''' DOCLST01ST01 uses a typed subclass defined elsewhere in this hierarchy.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim doclst01st01Table As New DOCLST01ST01View.DOCLST01ST01Table(Me)
            Dim cascidTable As New PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLST01View.CASCIDTable(Me)
            Dim refidTable As New PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLST01View.REFIDTable(Me)
            Dim refvzelidTable As New PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLST01View.REFVZELIDTable(Me)

        End Sub

        ''' <summary>
        ''' Four parent shapes are handled in order: none, a DOCL row view or raw row, or a DOCLST01
        ''' row view or raw row for the self relation. Any other type goes to the base.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New DOCLST01View(Me)
            ElseIf TypeOf parentRow Is DOCLView.DOCLRowView Then
                Return New DOCLST01View(CType(parentRow, DOCLView.DOCLRowView), parentRelation)
            ElseIf TypeOf parentRow Is DOCLView.DOCLTable.DOCLRow Then
                Return New DOCLST01View(CType(parentRow, DOCLView.DOCLTable.DOCLRow), parentRelation)
            ElseIf TypeOf parentRow Is DOCLST01View.DOCLST01RowView Then
                Return New DOCLST01View(CType(parentRow, DOCLST01View.DOCLST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is DOCLST01View.DOCLST01Table.DOCLST01Row Then
                Return New DOCLST01View(CType(parentRow, DOCLST01View.DOCLST01Table.DOCLST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        ''' <summary>
        ''' The new typed row is initialised by InitRow before it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return MyBase.InitRow(New DOCLST01View.DOCLST01Table.DOCLST01Row(Me))
        End Function

        ''' <summary>
        ''' Matches the row class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Global.System.Type
            Get
                Return GetType(DOCLST01Row)
            End Get
        End Property
#Region "DOCLST01Row"
        ''' <summary>
        ''' Typed DOCLST01 row that forwards its table to the base.
        ''' </summary>
        Public Class DOCLST01Row
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLST01View.DOCLST01Table.DOCLST01Row
            Public Sub New(ByVal table As DOCLST01View.DOCLST01Table)
                MyBase.New(table)
            End Sub

        End Class
#End Region
    End Class
#End Region

#Region "DOCLST01RowView"
    ''' <summary>
    ''' Row view that checks the files referenced by its DOCLST01ST01 children and reports misses
    ''' both locally and to its DOCL parent.
    ''' </summary>
    Public Class DOCLST01RowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOCL.DOCLST01View.DOCLST01RowView
        Public Sub New(ByVal container As DOCLST01View, ByVal innerRow As DOCLST01View.DOCLST01Table.DOCLST01Row)
            MyBase.New(container, innerRow)
        End Sub

        ''' <summary>
        ''' FileExists sets this to True on a miss and raises PropertyChanged; nothing in FileExists
        ''' resets it when a later check succeeds.
        ''' </summary>
        Public Property FilesMissing As Boolean = False

        ''' <summary>
        ''' Per-row map from path to the latest caller that found the file missing; it is also the
        ''' lock object used in FileExists.
        ''' </summary>
        Public ReadOnly MissingFiles As New Generic.Dictionary(Of String, DOCLST01ST01View.DOCLST01ST01RowView)

        ''' <summary>
        ''' The caller's PATH_VALUEDB is checked on disk, and a Nothing path is replaced by
        ''' String.Empty so it can serve as a dictionary key. Returns True and clears the path from
        ''' both maps if the file exists; otherwise records it in both maps and returns False.
        ''' </summary>
        Public Function FileExists(ByVal caller As DOCLST01ST01View.DOCLST01ST01RowView) As Boolean
            ' The cast assumes the parent row view is a DOCLRowView; that parent receives the same
            ' add and remove calls as the local map.
            Dim parent As DOCLView.DOCLRowView = CType(ParentRowView, DOCLView.DOCLRowView)

            Dim path As String = If(caller.PATH_VALUEDB, String.Empty)
            ' Nested locks are taken in a fixed order, MissingFiles first and then
            ' MissingFilesTotal inside the parent's methods; other code holding both must use the
            ' same order to avoid deadlock.
            If (System.IO.File.Exists(path)) Then
                SyncLock MissingFiles
                    MissingFiles.Remove(path)
                    parent.RemoveMissingFile(path)
                End SyncLock
                Return True
            Else
                ' The flag and its notification are raised before either lock is taken.
                FilesMissing = True
                OnPropertyChanged("FilesMissing")
                SyncLock MissingFiles
                    ' The indexer overwrites any earlier caller for the same path, whereas the
                    ' parent's AddMissingFile keeps the first one.
                    MissingFiles(path) = caller
                    parent.AddMissingFile(path, caller)
                End SyncLock
            End If
            ' Only the missing-file branch reaches this line; the exists branch returns True
            ' above.
            Return False


        End Function

    End Class
#End Region
End Class
#End Region

End Namespace
