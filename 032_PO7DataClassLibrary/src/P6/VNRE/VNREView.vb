' Supplies the GUI-ready document for the VNRE model together with the view, table, row and
' row-view classes for its main table and its BV_TTYPEL, FEGRU and NAMIZBER child tables. The
' document captures a Dispatcher when it is constructed and uses a VNREView as its main row
' container; that view builds a fresh VNRETable for the document. When the main table sets up its
' children it constructs several child tables with itself as parent, and each child table's
' CreateView picks a view constructor from the runtime type of the parent row. Views turn table
' rows into row views through NewRow, and each RowType property names the type its factory
' produces.
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports System.Windows.Threading
Imports System.Collections.ObjectModel
Imports ObroFen.Data.Specialized.Interfaces

Namespace P6.VNRE
    ''' <summary>
    ''' The ModelDocument attribute tags the class with the key "P6.VNRE", and IGUIDataEnvironment
    ''' is satisfied through the Dispatcher property below.
    ''' </summary>
    <ModelDocument("P6.VNRE")>
    Public Class VNREDocument
        Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.VNREDocument
        Implements IGUIDataEnvironment

        ''' <summary>
        ''' Set once in the constructor and not reassigned anywhere in this class, so Dispatcher
        ''' returns the same object for the whole life of the document.
        ''' </summary>
        Private _Dispatcher As Dispatcher

#Region " Constructors "
        Public Sub New()
            MyBase.New
            ' The assignment happens after MyBase.New returns, so _Dispatcher is still Nothing
            ' while the base constructor runs, and a Dispatcher read at that point yields Nothing.
            _Dispatcher = GetDispatcher()
        End Sub
#End Region

#Region " GUI Interface "
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            ' Each call wraps this document in a new GUIMetadataEnvironment instead of reusing an
            ' earlier one.
            Return New GUIMetadataEnvironment(Me)
        End Function

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Goes through VNREView(document), which constructs a new VNRETable for this document,
            ' so each call yields a separate table and view pair.
            Return New VNREView(Me)
        End Function

        Public ReadOnly Property Dispatcher As Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return _Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
#End Region

    End Class

    Public Class VNREView
        Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.VNREView

        Public Sub New(document As VNREDocument)
            ' Each call builds its own VNRETable, so two views created through this constructor do
            ' not share a table.
            Me.New(New VNRETable(document))
        End Sub

        Public Sub New(mt As VNRETable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent-row constructors take a VNRE row or row view, for a view nested under another
        ''' VNRE record, and hand both arguments to the base unchanged.
        ''' </summary>
        Public Sub New(parentRow As VNRERowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As VNRETable.VNRERow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#Region " Interface(s) "
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
#End Region

#Region " Protected Overrides "
        ''' <summary>
        ''' CType throws InvalidCastException if innerRow is not a VNRETable.VNRERow, so only rows
        ''' from a VNRETable can be wrapped here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New VNRERowView(Me, CType(innerRow, VNRETable.VNRERow))
        End Function

        ''' <summary>
        ''' Must stay in step with NewRow above, which creates VNRERowView objects.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VNRERowView)
            End Get
        End Property
#End Region

#Region " InnerTable "
        Public Class VNRETable
            Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.VNREView.VNRETable

#Region " Constructors "
            ''' <summary>
            ''' This parameterless form serves Clone by giving InitClone a table that has no
            ''' document attached.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(document As VNREDocument)
                MyBase.New(document)
            End Sub
#End Region

#Region " Overrides "
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New VNRETable)
            End Function

            ''' <summary>
            ''' Constructs eight child tables in the order shown, each given this table as its
            ''' parent. Nothing else here touches them, so adding or removing a child table of VNRE
            ''' means adding or removing its constructor call in this method.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' ----- Childtables aus der Verteilung in den VNRE-Metadaten holen
                Dim intTable = New BV_TTYPELView.BV_TTYPELTable(Me)
                Dim fegruTable = New FEGRUView.FEGRUTable(Me)
                Dim namizberTable = New NAMIZBERView.NAMIZBERTable(Me)
                Dim wlberTable = New WLBERView.WLBERTable(Me)

                Dim amtazidTable = New AMTAZIDTable(Me)    ' Amtliche Datumsangaben
                Dim siderstable = New SIDERSBEZIDTable(Me)

                Dim usdataenidtable = New VNREView.USERDATAENIDBERTable(Me)
                Dim usdatazuidtable = New VNREView.USERDATZUIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Ignores both arguments and always returns a root VNREView over this table, so even
            ''' when parentRelation and parentRow are supplied, this path does not bind a VNRE view
            ''' to a parent row.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Return New VNREView(Me)
            End Function
#End Region

#Region " NewRow "
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VNRERow(Me))
            End Function

            ''' <summary>
            ''' Names VNRERow, the type NewRow creates, and the two must agree.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(VNRERow)
                End Get
            End Property
#End Region

#Region " InnerRow "
            Public Class VNRERow
                Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.VNREView.VNRETable.VNRERow

#Region " Constructors "
                Public Sub New(table As VNRETable)
                    MyBase.New(table)
                End Sub
#End Region

            End Class
#End Region

        End Class
#End Region

#Region " RowView "
        Public Class VNRERowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.VNREView.VNRERowView

#Region " Constructors "
            Public Sub New(container As VNREView, innerRow As VNRETable.VNRERow)
                MyBase.New(container, innerRow)
            End Sub
#End Region

        End Class
#End Region

    End Class

#Region " Childtable BV_TTYPEL "
    ''' <summary>
    ''' View for the BV_TTYPEL child of VNRE; unlike the FEGRU and NAMIZBER views, its row view also
    ''' carries a fixed list of selectable key/label items.
    ''' </summary>
    Public Class BV_TTYPELView
        Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView

        Public Sub New(mt As BV_TTYPELTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent may be a VNRE row or row view, or a BV_TTYPEL row or row view for nesting
        ''' under another BV_TTYPEL record, and CreateView picks among these four.
        ''' </summary>
        Public Sub New(parentRow As VNREView.VNRERowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As VNREView.VNRETable.VNRERow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As BV_TTYPELRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As BV_TTYPELTable.BV_TTYPELRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


#Region " Protected Overrides "
        ''' <summary>
        ''' This fails with InvalidCastException unless innerRow is a BV_TTYPELTable.BV_TTYPELRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BV_TTYPELRowView(Me, CType(innerRow, BV_TTYPELTable.BV_TTYPELRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_TTYPELRowView)
            End Get
        End Property
#End Region

#Region " InnerTable "
        Public Class BV_TTYPELTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.BV_TTYPELTable

#Region " Constructors "
            ''' <summary>
            ''' Clone uses this to build an empty table with no parent before handing it to
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(parentTable As VNREView.VNRETable)
                MyBase.New(parentTable)
            End Sub
#End Region

#Region " Overrides "
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New BV_TTYPELTable)
            End Function
#End Region

#Region "Create Childtabels"

            ''' <summary>
            ''' Constructs nine child tables, each with this table as parent. Their types come
            ''' directly from the base library, not from derived classes in this file, so none of
            ''' them picks up GUI overrides defined here.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' ---- Childtables aus der Verteilung in den VNRETTYPEL-Metadaten holen
                Dim ttypeltab = New PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.TTYPELTable(Me)
                Dim anlaktel = New PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.ANLAKTELTable(Me)
                Dim tidel = New PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.TIDELTable(Me)
                Dim sidel = New PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.SIDELTable(Me)
                Dim etidel = New PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.ETIDELTable(Me)
                Dim didel = New PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.DIDELTable(Me)
                Dim iidel = New PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.IIDELTable(Me)
                Dim rndel = New PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.RNDELTable(Me)
                Dim zdiffel = New PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.ZDIFFELTable(Me)

            End Sub
#End Region

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' The Nothing test comes first and yields a root view. For example, a VNRERow
                ' parent fails the row-view test, takes the third branch and returns a view bound
                ' to that row with parentRelation, while any unlisted type goes to the base
                ' CreateView.
                If parentRow Is Nothing Then
                    Return New BV_TTYPELView(Me)
                ElseIf TypeOf (parentRow) Is VNREView.VNRERowView Then
                    Return New BV_TTYPELView(DirectCast(parentRow, VNREView.VNRERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is VNREView.VNRETable.VNRERow Then
                    Return New BV_TTYPELView(DirectCast(parentRow, VNREView.VNRETable.VNRERow), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_TTYPELRowView Then
                    Return New BV_TTYPELView(DirectCast(parentRow, BV_TTYPELRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_TTYPELTable.BV_TTYPELRow Then
                    Return New BV_TTYPELView(DirectCast(parentRow, BV_TTYPELTable.BV_TTYPELRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#Region " NewRow "
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_TTYPELRow(Me))
            End Function
#End Region

#Region " innerRowType "
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_TTYPELRow)
                End Get
            End Property
#End Region

#Region " InnerRow "
            Public Class BV_TTYPELRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.BV_TTYPELTable.BV_TTYPELRow

#Region " Constructors "
                Public Sub New(table As BV_TTYPELTable)
                    MyBase.New(table)
                End Sub
#End Region

            End Class
#End Region

        End Class
#End Region

#Region " RowView "
        Public Class BV_TTYPELRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.BV_TTYPELView.BV_TTYPELRowView

#Region " Constructors "
            Public Sub New(container As BV_TTYPELView, innerRow As BV_TTYPELTable.BV_TTYPELRow)
                MyBase.New(container, innerRow)
            End Sub
#End Region

            ''' <summary>
            ''' Left as Nothing until VNRE_Feldbereiche is first read.
            ''' </summary>
            Private _vnre_Feldbereiche As ObservableCollection(Of INTERPREItem)
            ''' <summary>
            ''' Built lazily on first read and then cached, so each later read on the same row view
            ''' returns the same collection, including any changes callers have made to it. Every
            ''' row view holds its own list of four key/label pairs in fixed order, and because it
            ''' is an ObservableCollection, bound controls are notified of additions and removals.
            ''' </summary>
            Public ReadOnly Property VNRE_Feldbereiche As ObservableCollection(Of INTERPREItem)
                Get
                    If _vnre_Feldbereiche Is Nothing Then
                        _vnre_Feldbereiche = New ObservableCollection(Of INTERPREItem)
                        _vnre_Feldbereiche.Add(New INTERPREItem("", "kein"))
                        _vnre_Feldbereiche.Add(New INTERPREItem("A", "Amtliche Datumsangaben (C15)"))
                        _vnre_Feldbereiche.Add(New INTERPREItem("M", "Merkmalbez. Datumsangaben (C16)"))
                        _vnre_Feldbereiche.Add(New INTERPREItem("C", "Comboboxbez. Datumsangaben (C12)"))
                    End If
                    Return _vnre_Feldbereiche
                End Get
            End Property

            ''' <summary>
            ''' Read-only key/label pair used as an entry in VNRE_Feldbereiche, with both values
            ''' fixed by the constructor.
            ''' </summary>
            Public Class INTERPREItem
                ''' <summary>
                ''' The constructor overwrites these String.Empty initialisers, so PKEY and
                ''' BEZEICHNUNG return exactly what was passed, Nothing included.
                ''' </summary>
                Private _pkey As String = String.Empty
                Private _bezeichnung As String = String.Empty

#Region " Constructors "
                Public Sub New(pkey As String, bezeichnung As String)
                    _pkey = pkey
                    _bezeichnung = bezeichnung
                End Sub
#End Region

                Public ReadOnly Property PKEY As String
                    Get
                        Return _pkey
                    End Get
                End Property

                Public ReadOnly Property BEZEICHNUNG As String
                    Get
                        Return _bezeichnung
                    End Get
                End Property
            End Class
        End Class
#End Region

    End Class
#End Region

#Region " Childtable FEGRU "
    ''' <summary>
    ''' The FEGRU child view follows the same pattern as BV_TTYPEL, but its table does not override
    ''' CreateChildTables here and its row view adds no members.
    ''' </summary>
    Public Class FEGRUView
        Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.FEGRUView

#Region " Constructors "
        Public Sub New(mt As FEGRUTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The first two constructors take a VNRE parent and the other two a FEGRU parent for
        ''' nesting under another FEGRU record; all of them pass straight to the base.
        ''' </summary>
        Public Sub New(parentRow As VNREView.VNRERowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As VNREView.VNRETable.VNRERow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As FEGRURowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As FEGRUTable.FEGRURow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
#End Region
#Region " Protected Overrides "
        ''' <summary>
        ''' CType throws InvalidCastException unless innerRow is a FEGRUTable.FEGRURow, so this view
        ''' only wraps rows from its own table type.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FEGRURowView)
            End Get
        End Property
#End Region

#Region " InnerTable "
        Public Class FEGRUTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.FEGRUView.FEGRUTable

#Region " Constructors "
            ''' <summary>
            ''' Clone relies on this to create an empty, parentless table for InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(parentTable As VNREView.VNRETable)
                MyBase.New(parentTable)
            End Sub
#End Region

#Region " Overrides "
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New FEGRUTable)
            End Function
#End Region

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Example: a FEGRURowView parent fails the Nothing test and both VNRE tests,
                ' matches the fourth branch and returns a view nested under that row, while a row
                ' of another model's type reaches MyBase.CreateView.
                If parentRow Is Nothing Then
                    Return New FEGRUView(Me)
                ElseIf TypeOf (parentRow) Is VNREView.VNRERowView Then
                    Return New FEGRUView(DirectCast(parentRow, VNREView.VNRERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is VNREView.VNRETable.VNRERow Then
                    Return New FEGRUView(DirectCast(parentRow, VNREView.VNRETable.VNRERow), parentRelation)
                ElseIf TypeOf (parentRow) Is FEGRURowView Then
                    Return New FEGRUView(DirectCast(parentRow, FEGRURowView), parentRelation)
                ElseIf TypeOf (parentRow) Is FEGRUTable.FEGRURow Then
                    Return New FEGRUView(DirectCast(parentRow, FEGRUTable.FEGRURow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#Region " NewRow "
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FEGRURow(Me))
            End Function

            ''' <summary>
            ''' Names FEGRURow, the type NewRow creates; change both together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FEGRURow)
                End Get
            End Property
#End Region

#Region " InnerRow "
            Public Class FEGRURow
                Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.FEGRUView.FEGRUTable.FEGRURow

#Region " Constructors "
                Public Sub New(table As FEGRUTable)
                    MyBase.New(table)
                End Sub
#End Region

            End Class
#End Region

        End Class
#End Region

#Region " RowView "
        Public Class FEGRURowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.FEGRUView.FEGRURowView

#Region " Constructors "
            Public Sub New(container As FEGRUView, innerRow As FEGRUTable.FEGRURow)
                MyBase.New(container, innerRow)
            End Sub
#End Region

        End Class
#End Region

    End Class
#End Region

#Region " Childtable NAMIZBER "
    ''' <summary>
    ''' The NAMIZBER child view repeats the FEGRU structure for its own row types, with no
    ''' CreateChildTables override and nothing added to the row view.
    ''' </summary>
    Public Class NAMIZBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.NAMIZBERView

#Region " Constructors "
        ''' <summary>
        ''' Creates a root view over the table, which CreateView uses when no parent row is given.
        ''' </summary>
        Public Sub New(mt As NAMIZBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As VNREView.VNRERowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As VNREView.VNRETable.VNRERow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As NAMIZBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As NAMIZBERTable.NAMIZBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
#End Region
#Region " Protected Overrides "
        ''' <summary>
        ''' CType throws InvalidCastException unless innerRow is a NAMIZBERTable.NAMIZBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New NAMIZBERRowView(Me, CType(innerRow, NAMIZBERTable.NAMIZBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(NAMIZBERRowView)
            End Get
        End Property
#End Region

#Region " InnerTable "
        Public Class NAMIZBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.NAMIZBERView.NAMIZBERTable

#Region " Constructors "
            ''' <summary>
            ''' Lets Clone build an empty table without a parent and pass it to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(parentTable As VNREView.VNRETable)
                MyBase.New(parentTable)
            End Sub
#End Region

#Region " Overrides "
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New NAMIZBERTable)
            End Function
#End Region

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' Branches are checked top to bottom. For example, a NAMIZBERTable.NAMIZBERRow
                ' parent reaches the last branch only after failing the three earlier tests, and
                ' an unlisted type goes to the base CreateView.
                If parentRow Is Nothing Then
                    Return New NAMIZBERView(Me)
                ElseIf TypeOf (parentRow) Is VNREView.VNRERowView Then
                    Return New NAMIZBERView(DirectCast(parentRow, VNREView.VNRERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is VNREView.VNRETable.VNRERow Then
                    Return New NAMIZBERView(DirectCast(parentRow, VNREView.VNRETable.VNRERow), parentRelation)
                ElseIf TypeOf (parentRow) Is NAMIZBERRowView Then
                    Return New NAMIZBERView(DirectCast(parentRow, NAMIZBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is NAMIZBERTable.NAMIZBERRow Then
                    Return New NAMIZBERView(DirectCast(parentRow, NAMIZBERTable.NAMIZBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#Region " NewRow "
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New NAMIZBERRow(Me))
            End Function

            ''' <summary>
            ''' Must agree with NewRow, which creates NAMIZBERRow objects.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(NAMIZBERRow)
                End Get
            End Property
#End Region

#Region " InnerRow "
            Public Class NAMIZBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.NAMIZBERView.NAMIZBERTable.NAMIZBERRow

#Region " Constructors "
                Public Sub New(table As NAMIZBERTable)
                    MyBase.New(table)
                End Sub
#End Region

            End Class
#End Region

        End Class
#End Region

#Region " RowView "
        ''' <summary>
        ''' Adds nothing beyond its constructor, so all row behaviour comes from the base row view.
        ''' </summary>
        Public Class NAMIZBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.VNRE.NAMIZBERView.NAMIZBERRowView

#Region " Constructors "
            Public Sub New(container As NAMIZBERView, innerRow As NAMIZBERTable.NAMIZBERRow)
                MyBase.New(container, innerRow)
            End Sub
#End Region

        End Class
#End Region

    End Class
#End Region

End Namespace
