' Builds a GUI-capable layer of document, view, table and row types over the base types in
' BaseTypes.P6.K033. K033Document creates its main row container as a K033View, which builds a
' fresh K033Table for the document. That table's CreateChildTables constructs its child tables,
' two of which, BV_STORTRGAUSBER and BV_STORTRGEINBER, are derived here with their own child
' tables. Each table's NewRow and Clone return the derived row and table types, and each view's
' NewRow wraps those rows in the matching row-view class. The two BV tables' CreateView choose a
' view constructor by the runtime type of the parent row.
Imports ObroFen
Imports ObroFen.ComponentModel

Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces


Namespace P6.K033

    ''' <summary>
    ''' The ModelDocument attribute carries the key "P6.K033"; beyond its base document, this class
    ''' adds a dispatcher and overrides that return the GUI-side types below.
    ''' </summary>
    <ModelDocument("P6.K033")>
    Public Class K033Document
        Inherits BaseTypes.P6.K033.K033Document
        Implements IGUIDataEnvironment


        ''' <summary>
        ''' In Visual Basic, instance field initializers run after MyBase.New returns, so this value
        ''' is still Nothing while the base constructor runs; code reached from that constructor
        ''' cannot rely on Dispatcher.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher = Data.Specialized.ModelDocument.GetDispatcher
        ''' <summary>
        ''' The backing field is never reassigned, so each document returns for its whole lifetime
        ''' the dispatcher captured when it was built.
        ''' </summary>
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
        ''' <summary>
        ''' Each call builds a new GUIMetadataEnvironment bound to this document; no shared instance
        ''' is kept.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As Global.ObroFen.Data.Specialized.Interfaces.IDataEnvironment
            Return New GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Returning K033View here makes the main container's rows the derived K033Row and
        ''' K033RowView types below, since that view's document constructor creates a new K033Table.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As Data.ModelRowContainer

            Return New K033View(Me)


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

    ''' <summary>
    ''' Presents K033Table rows as K033RowView objects; its constructors make either a top-level
    ''' view from a document or table, or a child view under a parent row given as a row view or as
    ''' a raw row.
    ''' </summary>
    Public Class K033View
        Inherits BaseTypes.P6.K033.K033View

#Region "Public constructors"

        ''' <summary>
        ''' Chains to the table constructor, so each view built from a document gets its own new
        ''' K033Table rather than sharing one.
        ''' </summary>
        Public Sub New(ByVal document As K033Document)
            Me.New(New K033Table(document))
        End Sub

        Public Sub New(ByVal mt As K033Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K033RowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K033Table.K033Row, ByVal relation As Data.ModelRelation)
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

        ''' <summary>
        ''' DirectCast throws InvalidCastException unless the inner row is a K033Row; rows from
        ''' K033Table.NewRow meet this, because that method creates K033Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

            Return New K033RowView(Me, DirectCast(innerRow, K033View.K033Table.K033Row))

        End Function

        ''' <summary>
        ''' Must name the class that NewRow actually returns, so the two stay in step if either
        ''' changes.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K033View.K033RowView)
            End Get
        End Property
#End Region

#Region "Public classes"

        Public Class K033Table
            Inherits BaseTypes.P6.K033.K033View.K033Table

#Region "Protected constructors"

            ''' <summary>
            ''' Creates a table without a document; Clone uses this overload.
            ''' </summary>
            Protected Sub New()

                MyBase.New()
            End Sub

            Public Sub New(ByVal document As K033Document)

                MyBase.New(document)
            End Sub
#End Region


#Region "MustOverride"
            ''' <summary>
            ''' Clone starts from the parameterless constructor, so the new table is created without
            ''' a document, and InitClone receives that blank table and returns the clone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New K033Table())
            End Function

            ''' <summary>
            ''' The locals are never read again; handing Me to each constructor is the only step in
            ''' this method that ties a child table to this table.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()


                ' The two BV tables are built from the derived classes in this file, so they carry
                ' the CreateView and NewRow overrides below; the other six come straight from
                ' BaseTypes.
                Dim t_BV_STORTRGAUSBER As New BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable(Me)

                Dim t_BV_STORTRGEINBER As New BV_STORTRGEINBERView.BV_STORTRGEINBERTable(Me)

                Dim t_BEHÖRDE As New BaseTypes.P6.K033.K033View.BEHÖRDETable(Me)
                Dim t_KLASSE As New BaseTypes.P6.K033.K033View.KLASSETable(Me)
                Dim t_KOSTAUSWERT As New BaseTypes.P6.K033.K033View.KOSTAUSWERTTable(Me)
                Dim t_UMSATZ As New BaseTypes.P6.K033.K033View.UMSATZTable(Me)
                Dim t_USERDATAENIDBER As New BaseTypes.P6.K033.K033View.USERDATAENIDBERTable(Me)
                Dim t_USERDATZUIDBER As New BaseTypes.P6.K033.K033View.USERDATZUIDBERTable(Me)
            End Sub
#End Region

#Region "Overrides of ModelTable"
            ''' <summary>
            ''' Ignores both parentRelation and parentRow and always returns a new top-level
            ''' K033View over this table, even when a parent row is passed.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New K033View(Me)
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase

                ' Builds the derived K033Row and passes it through InitRow, whose result is what
                ' callers get.
                Return InitRow(New K033Row(Me))

            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(K033View.K033Table.K033Row)
                End Get
            End Property


#End Region

#Region "Public classes"
            Public Class K033Row

                Inherits BaseTypes.P6.K033.K033View.K033Table.K033Row
#Region "Public constructors"
                Public Sub New(ByVal table As K033View.K033Table)

                    MyBase.New(table)
                End Sub
#End Region

            End Class

#End Region
        End Class

        Public Class K033RowView
            Inherits BaseTypes.P6.K033.K033View.K033RowView
#Region "Public Constructors"
            ''' <summary>
            ''' Pairs one K033Row with the K033View that contains it; the view's NewRow is what
            ''' calls this.
            ''' </summary>
            Public Sub New(ByVal container As K033View, ByVal innerRow As K033View.K033Table.K033Row)
                MyBase.New(container, innerRow)

            End Sub
#End Region

        End Class


#End Region

    End Class
    ''' <summary>
    ''' Presents BV_STORTRGAUSBER rows as BV_STORTRGAUSBERRowView objects, either as a top-level
    ''' view over a table or as a child view under a parent row.
    ''' </summary>
    Public Class BV_STORTRGAUSBERView
        Inherits BaseTypes.P6.K033.BV_STORTRGAUSBERView

#Region "Public constructors"
        ''' <summary>
        ''' Constructor.
        ''' </summary>
        ''' <param name="mt">Master table.</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal mt As BV_STORTRGAUSBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent overloads take a K033 row or a row of this same view, each in row-view
        ''' or raw-row form, so CreateView can pass any of those four parent kinds straight through
        ''' with its relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As K033View.K033RowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K033View.K033Table.K033Row, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_STORTRGAUSBERRowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow, ByVal relation As Data.ModelRelation)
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

        ''' <summary>
        ''' DirectCast throws InvalidCastException unless the inner row is a BV_STORTRGAUSBERRow,
        ''' which is the type this file's table NewRow creates.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

            Return New BV_STORTRGAUSBERRowView(Me, DirectCast(innerRow, BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow))

        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_STORTRGAUSBERView.BV_STORTRGAUSBERRowView)
            End Get
        End Property
#End Region

#Region "Public classes"
        ''' <summary>
        ''' Represents the SQL view "BV_STORTRGAUSBER".
        ''' </summary>
        ''' <remarks></remarks>
        Public Class BV_STORTRGAUSBERTable
            Inherits BaseTypes.P6.K033.BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable

#Region "Protected constructors"
            ''' <summary>
            ''' Used by Clone to get a table with no parent table.
            ''' </summary>
            Protected Sub New()

                MyBase.New()
            End Sub
            ''' <summary>
            ''' The K033Table passed here is the one whose CreateChildTables constructs this table
            ''' with Me.
            ''' </summary>
            Public Sub New(ByVal parentTable As K033View.K033Table)

                MyBase.New(parentTable)
            End Sub
#End Region

#Region "MustOverride"
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New BV_STORTRGAUSBERTable())
            End Function

            ''' <summary>
            ''' As in K033Table, each child table is only constructed with Me; the locals are not
            ''' used afterwards.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()


                Dim t_STORTRGAUSBER As New BaseTypes.P6.K033.BV_STORTRGAUSBERView.STORTRGAUSBERTable(Me)
                Dim t_VGRU12RGAUSBER As New PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGAUSBERView.VGRU12RGAUSBERTable(Me)
                Dim t_KTOIDRGAUSBER As New PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGAUSBERView.KTOIDRGAUSBERTable(Me)
                Dim t_KTONRRGAUSBER As New PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGAUSBERView.KTONRRGAUSBERTable(Me)
                Dim t_KSTNRRGAUSBER As New PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGAUSBERView.KSTNRRGAUSBERTable(Me)

            End Sub
#End Region

#Region "Overrides of ModelTable"

            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row the relation is ignored and the result is a top-level view
                ' over this table.
                If Not parentRow Is Nothing Then
                    ' Row-view types are tested before raw-row types; for example, a K033RowView
                    ' parent leads to the constructor taking a K033RowView together with
                    ' parentRelation.
                    If TypeOf parentRow Is K033View.K033RowView Then
                        Return New BV_STORTRGAUSBERView(DirectCast(parentRow, K033View.K033RowView), parentRelation)
                    ElseIf TypeOf parentRow Is K033View.K033Table.K033Row Then
                        Return New BV_STORTRGAUSBERView(DirectCast(parentRow, K033View.K033Table.K033Row), parentRelation)

                    ElseIf TypeOf parentRow Is BV_STORTRGAUSBERView.BV_STORTRGAUSBERRowView Then
                        Return New BV_STORTRGAUSBERView(DirectCast(parentRow, BV_STORTRGAUSBERView.BV_STORTRGAUSBERRowView), parentRelation)
                    ElseIf TypeOf parentRow Is BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow Then
                        Return New BV_STORTRGAUSBERView(DirectCast(parentRow, BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow), parentRelation)

                    End If
                Else
                    Return New BV_STORTRGAUSBERView(Me)
                End If
                ' Only a parent row of none of the four tested types gets here, and then the base
                ' class builds the view.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            Public Overrides Function NewRow() As Data.ModelRowBase

                ' Builds the derived BV_STORTRGAUSBERRow so that the view's DirectCast in NewRow
                ' succeeds.
                Return InitRow(New BV_STORTRGAUSBERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow)
                End Get
            End Property

#End Region

#Region "Public classes"
            Public Class BV_STORTRGAUSBERRow
                Inherits BaseTypes.P6.K033.BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow
#Region "Public constructors"
                Public Sub New(ByVal table As BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable)

                    MyBase.New(table)

                End Sub
#End Region
            End Class
#End Region
        End Class

        ''' <summary>
        ''' Represents the DataView for "BV_STORTRGAUSBER" rows.
        ''' </summary>
        ''' <remarks></remarks>
        Public Class BV_STORTRGAUSBERRowView
            Inherits BaseTypes.P6.K033.BV_STORTRGAUSBERView.BV_STORTRGAUSBERRowView

#Region "Public Constructors"
            ''' <summary>
            ''' Pairs one BV_STORTRGAUSBERRow with its containing view; BV_STORTRGAUSBERView.NewRow
            ''' is what calls this.
            ''' </summary>
            Public Sub New(ByVal container As BV_STORTRGAUSBERView, ByVal innerRow As BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow)
                MyBase.New(container, innerRow)

            End Sub
#End Region

#Region "Public Properties"
#End Region

#Region "Public Methods"
#End Region
        End Class
#End Region

    End Class
    ''' <summary>
    ''' Grid implementation for "BV_STORTRGEINBER" rows.
    ''' </summary>
    ''' <remarks></remarks>
    Public Class BV_STORTRGEINBERView
        Inherits BaseTypes.P6.K033.BV_STORTRGEINBERView

#Region "Public constructors"
        ''' <summary>
        ''' Constructor.
        ''' </summary>
        ''' <param name="mt">Master table.</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal mt As BV_STORTRGEINBERTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As K033View.K033RowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K033View.K033Table.K033Row, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_STORTRGEINBERRowView, ByVal relation As Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_STORTRGEINBERTable.BV_STORTRGEINBERRow, ByVal relation As Data.ModelRelation)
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

        ''' <summary>
        ''' Same pattern as BV_STORTRGAUSBERView: DirectCast throws unless the inner row is a
        ''' BV_STORTRGEINBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

            Return New BV_STORTRGEINBERRowView(Me, DirectCast(innerRow, BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow))

        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_STORTRGEINBERView.BV_STORTRGEINBERRowView)
            End Get
        End Property
#End Region

#Region "Public classes"
        ''' <summary>
        ''' Represents the SQL view "BV_STORTRGEINBER".
        ''' </summary>
        ''' <remarks></remarks>
        Public Class BV_STORTRGEINBERTable
            Inherits BaseTypes.P6.K033.BV_STORTRGEINBERView.BV_STORTRGEINBERTable

#Region "Protected constructors"
            Protected Sub New()

                MyBase.New()
            End Sub
            ''' <summary>
            ''' Takes the K033Table whose CreateChildTables constructs this table with Me.
            ''' </summary>
            Public Sub New(ByVal parentTable As K033View.K033Table)

                MyBase.New(parentTable)
            End Sub
#End Region

#Region "MustOverride"
            Public Overrides Function Clone() As Data.ModelTable
                ' Built from the protected parameterless constructor, so the copy starts without a
                ' parent table before InitClone.
                Return InitClone(New BV_STORTRGEINBERTable())
            End Function

            ''' <summary>
            ''' Mirrors the BV_STORTRGAUSBER table, constructing the five EINBER child tables with
            ''' Me and not keeping the locals.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()


                Dim t_STORTRGEINBER As New BaseTypes.P6.K033.BV_STORTRGEINBERView.STORTRGEINBERTable(Me)
                Dim t_VGRU12RGEINBER As New PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGEINBERView.VGRU12RGEINBERTable(Me)
                Dim t_KTOIDRGEINBER As New PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGEINBERView.KTOIDRGEINBERTable(Me)
                Dim t_KTONRRGEINBER As New PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGEINBERView.KTONRRGEINBERTable(Me)
                Dim t_KSTNRRGEINBER As New PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGEINBERView.KSTNRRGEINBERTable(Me)

            End Sub
#End Region

#Region "Overrides of ModelTable"

            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' Same dispatch as the AUSBER table: with no parent row the result is a top-level
                ' view, otherwise the four known parent types are tested with row views first.
                If Not parentRow Is Nothing Then
                    If TypeOf parentRow Is K033View.K033RowView Then
                        Return New BV_STORTRGEINBERView(DirectCast(parentRow, K033View.K033RowView), parentRelation)
                    ElseIf TypeOf parentRow Is K033View.K033Table.K033Row Then
                        Return New BV_STORTRGEINBERView(DirectCast(parentRow, K033View.K033Table.K033Row), parentRelation)

                    ElseIf TypeOf parentRow Is BV_STORTRGEINBERView.BV_STORTRGEINBERRowView Then
                        Return New BV_STORTRGEINBERView(DirectCast(parentRow, BV_STORTRGEINBERView.BV_STORTRGEINBERRowView), parentRelation)
                    ElseIf TypeOf parentRow Is BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow Then
                        Return New BV_STORTRGEINBERView(DirectCast(parentRow, BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow), parentRelation)

                    End If
                Else
                    Return New BV_STORTRGEINBERView(Me)
                End If
                ' Reached only for a parent row of none of the four tested types; the base class
                ' then builds the view.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            Public Overrides Function NewRow() As Data.ModelRowBase

                ' Creates the derived BV_STORTRGEINBERRow, matching the cast in
                ' BV_STORTRGEINBERView.NewRow and the RowType below.
                Return InitRow(New BV_STORTRGEINBERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow)
                End Get
            End Property

#End Region

#Region "Public classes"
            Public Class BV_STORTRGEINBERRow
                Inherits BaseTypes.P6.K033.BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow
#Region "Public constructors"
                Public Sub New(ByVal table As BV_STORTRGEINBERView.BV_STORTRGEINBERTable)

                    MyBase.New(table)

                End Sub
#End Region
            End Class
#End Region
        End Class

        ''' <summary>
        ''' Represents the DataView for "BV_STORTRGEINBER" rows.
        ''' </summary>
        ''' <remarks></remarks>
        Public Class BV_STORTRGEINBERRowView
            Inherits BaseTypes.P6.K033.BV_STORTRGEINBERView.BV_STORTRGEINBERRowView

#Region "Public Constructors"
            ''' <summary>
            ''' Pairs one BV_STORTRGEINBERRow with its containing view; the view's NewRow is what
            ''' calls this.
            ''' </summary>
            Public Sub New(ByVal container As BV_STORTRGEINBERView, ByVal innerRow As BV_STORTRGEINBERView.BV_STORTRGEINBERTable.BV_STORTRGEINBERRow)
                MyBase.New(container, innerRow)

            End Sub
#End Region

#Region "Public Properties"
#End Region

#Region "Public Methods"
#End Region
        End Class
#End Region

    End Class
End Namespace
