' P5AKTEDocument is the entry point. Its constructor captures a dispatcher, and
' CreateMainRowContainer returns a P5AKTEView, which builds a P5AKTETable for the document. That
' table's CreateChildTables constructs its child tables. Some come from nested derived classes,
' such as ADRSIDBERView and BMERKIDBERView here, and others come straight from the base types.
' Each derived child view follows one pattern: the table's CreateView picks a constructor by the
' parent row's runtime type, the table's NewRow creates and initialises rows, and the view's
' NewRow wraps them in row views. The document and every view report IsGUICompatible as True.
Imports ObroFen.Data.Attributes
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace PW.AKTEFHGIIS

    ''' <summary>
    ''' <para>Document class for the Database: PW.AKTE</para>
    ''' <para>MapPriority: 3</para>
    ''' </summary>
    <ObroFen.ComponentModel.ModelDocumentAttribute("PW.AKTE")>
    Public Class P5AKTEDocument
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEDocument
        Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment
        ''' <summary>
        ''' Set only in the constructor and never reassigned, so the Dispatcher property returns the
        ''' same object for the document's whole life.
        ''' </summary>
        Private _Dispatcher As System.Windows.Threading.Dispatcher
        Public Sub New()
            ' Stored once here so the Dispatcher property can return it without calling
            ' GetDispatcher again.
            _Dispatcher = ModelDocument.GetDispatcher()
        End Sub
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            ' The metadata environment is the GUI variant, built around this document.
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Each call builds a new P5AKTEView. Its document constructor creates a fresh
            ' P5AKTETable, so no table is shared between calls.
            Return New P5AKTEView(Me)
        End Function
        ''' <summary>
        ''' Satisfies IGUIDataEnvironment.Dispatcher by returning the field captured at
        ''' construction.
        ''' </summary>
        Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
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

    ''' <summary>
    ''' <para>Diese Klass enthält die Daten zur Ausgabe ins Toolbar Datensätze anlegen</para>
    ''' <para>  Table: T01_AKTEView</para>
    ''' <para>RowType=P5AKTERow</para>
    ''' </summary>
    Public Class P5AKTEView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView

        Public Sub New(document As P5AKTEDocument)
            ' Chains to the table constructor, so a view built from a document always gets a table
            ' of its own.
            Me.New(New P5AKTETable(document))
        End Sub
        
        ''' <summary>
        ''' Default constructor
        ''' </summary>
        ''' <param name="mt">the table to use for this view.</param>
        Public Sub New(mt As P5AKTETable)
            ' Wraps an existing P5AKTE table as a top-level view.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Specialized constructor listing all 'one' parents for childviews</summary> 
        ''' <param name="parentRow">The parent RowView that owns this childview</param>
        ''' <param name="relation">Relation to the parent View used to create this childview</param>
        Public Sub New(parentRow As P5AKTERowView, relation As ObroFen.Data.ModelRelation)
            ' Child-view form with a P5AKTE row view as parent. The table's CreateView below never
            ' calls it.
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As P5AKTETable.P5AKTERow, relation As ObroFen.Data.ModelRelation)
            ' Variant for a bare P5AKTE table row.
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Wraps each P5AKTERow in a P5AKTERowView. The cast throws for rows of any other type.
            Return New P5AKTERowView(Me, CType(innerRow, P5AKTETable.P5AKTERow))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(P5AKTERowView)
            End Get
    End Property
        
    ''' <summary>
    ''' Shadows replaces the base nested table, so P5AKTETable in this namespace means this derived
    ''' class.
    ''' </summary>
    Public Shadows Class P5AKTETable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable

            ''' <summary>
            ''' Used by Clone to make a table with no document.
            ''' </summary>
            Protected Sub New()
            End Sub            
            Public Sub New(document As P5AKTEDocument)

                ' The document is passed to the base unchanged.
                MyBase.New(document)
            End Sub            
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

            ' The clone has no document; it gets only the expressions and extended properties
            ' copied below.
            Dim cln As ObroFen.Data.ModelTable = New P5AKTEView.P5AKTETable()
                MyBase.Expressions.CopyTo(cln.Expressions)
                MyBase.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)

                Return cln
            End Function
            
            Protected Overrides Sub CreateChildTables()
                ' Each local is assigned and never read, so only the constructor calls matter, and
                ' each receives this table as its parent. Entries written with the full base-type
                ' path, such as VGARTTable, use the base table classes directly rather than a
                ' nested derived class.
                Dim tmp_BV_SENIOAZBERTable As New BV_SENIOAZBERView.BV_SENIOAZBERTable(Me)
                Dim tmp_BV_PRIOAZBERTable As New BV_PRIOAZBERView.BV_PRIOAZBERTable(Me)
                Dim tmp_BV_AMTAZIDBERTable As New BV_AMTAZIDBERView.BV_AMTAZIDBERTable(Me)
                Dim tmp_BV_BENLNDBERTable As New BV_BENLNDBERView.BV_BENLNDBERTable(Me)
                Dim tmp_BV_VARFLDIDBERTable As New BV_VARFLDIDBERView.BV_VARFLDIDBERTable(Me)
                Dim tmp_BV_BDMERKIDBERTable As New BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
                Dim tmp_BV_ADRSBERTable As New BV_ADRSBERView.BV_ADRSBERTable(Me)
                Dim tmp_BV_CMERKIDBERTable As New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
                Dim tmp_BV_ERFBERTable As New BV_ERFBERView.BV_ERFBERTable(Me)
                Dim tmp_BV_ERGGERICHTBERTable As New BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable(Me)
                Dim tmp_BV_KLASSMRBERTable As New BV_KLASSMRBERView.BV_KLASSMRBERTable(Me)
                Dim tmp_BV_BETRAGIDBERTable As New BV_BETRAGIDBERView.BV_BETRAGIDBERTable(Me)
                Dim tmp_BV_VERWEIIDBERTable As New BV_VERWEIIDBERView.BV_VERWEIIDBERTable(Me)
                Dim tmp_BV_HISTIDBERTable As New BV_HISTIDBERView.BV_HISTIDBERTable(Me)
                Dim tmp_BV_RT_TAXLITYPBERTable As New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable(Me)
                Dim tmp_UIDBEABERTable As New UIDBEABERView.UIDBEABERTable(Me)
                ' ADRSIDBERTable here and BMERKIDBERTable a few lines down are the derived classes
                ' defined later in this namespace.
                Dim tmp_ADRSIDBERTable As New ADRSIDBERView.ADRSIDBERTable(Me)
                Dim tmp_FEGRUTable As New FEGRUView.FEGRUTable(Me)
                Dim tmp_C01TEXTEIDBERTable As New C01TEXTEIDBERView.C01TEXTEIDBERTable(Me)
                Dim tmp_BMERKIDBERTable As New BMERKIDBERView.BMERKIDBERTable(Me)
                Dim tmp_MENGEIDBERTable As New MENGEIDBERView.MENGEIDBERTable(Me)
                Dim tmp_KLASSPTBERTable As New KLASSPTBERView.KLASSPTBERTable(Me)
                Dim tmp_TRAPOIDBERTable As New TRAPOIDBERView.TRAPOIDBERTable(Me)
                Dim tmp_VGARTTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.VGARTTable(Me)
                Dim tmp_NAMEAGANIDTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.NAMEAGANIDTable(Me)
                Dim tmp_STATUSSACHTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.STATUSSACHTable(Me)
                Dim tmp_STATUSAKTTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.STATUSAKTTable(Me)
                Dim tmp_ERFVIELZW1IDTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.ERFVIELZW1IDTable(Me)
                Dim tmp_ERFVIELZW2IDTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.ERFVIELZW2IDTable(Me)
                Dim tmp_STATUSTXTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.STATUSTXTable(Me)
                ' The only derived-class entry in this run of base-type tables.
                Dim tmp_VIELZWIDBERTable As New VIELZWIDBERView.VIELZWIDBERTable(Me)
                Dim tmp_STATUSTXIDTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.STATUSTXIDTable(Me)
                Dim tmp_LANDSLTable As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.LANDSLTable(Me)
                Dim tmp_AKTEEX01Table As New PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.AKTEEX01Table(Me)
            End Sub      
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Ignores both arguments and always returns a new top-level P5AKTEView over this
            ' table. Unlike the child tables, it never builds a view under a parent row.
            Return New P5AKTEView(Me)
        End Function
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' The row is built for this table and returned through InitRow.
            Return MyBase.InitRow(New P5AKTERow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Matches the row class created by NewRow.
                Return GetType(P5AKTERow)
            End Get
        End Property
        
        ''' <summary>
        ''' Table row class with only a constructor; the child views accept it as a parent.
        ''' </summary>
        Public Shadows Class P5AKTERow
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTETable.P5AKTERow

            Public Sub New(table As P5AKTEView.P5AKTETable)
                MyBase.New(table)
            End Sub


            End Class
        End Class
        
        ''' <summary>
        ''' Row view class that the child views in this namespace accept as a parent.
        ''' </summary>
        Public Shadows Class P5AKTERowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.P5AKTEView.P5AKTERowView

        Public Sub New(container As P5AKTEView, innerRow As P5AKTEView.P5AKTETable.P5AKTERow)
                ' The container view and inner row go to the base unchanged.
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class

    ''' <summary>
    ''' <para>Diese Klasse enthält die Adresse zur Anzeige im Paket-Detail.</para>
    ''' <para>  Table: ADRS_ID_BERView</para>
    ''' <para>Beschreibung: Adresse </para>
    ''' <para>RowType=ADRSIDBERRow</para>
    ''' </summary>
    Public Class ADRSIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.ADRSIDBERView

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        ''' <param name="mt">the table to use for this view.</param>
        Public Sub New(mt As ADRSIDBERTable)
            ' Top-level address view used when CreateView gets no parent row.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Specialized constructor listing all 'one' parents for childviews for  ADRS_ID_BERView</summary> 
        ''' <param name="parentRow">The parent RowView that owns this childview</param>
        ''' <param name="relation">Relation to the parent View used to create this childview</param>
        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ObroFen.Data.ModelRelation)
            ' Child view under a P5AKTE row view, linked through the relation.
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ObroFen.Data.ModelRelation)
            ' Same, for an unwrapped P5AKTE table row.
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As ADRSIDBERRowView, relation As ObroFen.Data.ModelRelation)
            ' Self-parented case: an ADRSIDBER row view owns a child view of its own kind.
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As ADRSIDBERTable.ADRSIDBERRow, relation As ObroFen.Data.ModelRelation)
            ' Self-parented case with the bare ADRSIDBER table row.
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Casts to ADRSIDBERRow, so a row from any other table throws InvalidCastException.
            Return New ADRSIDBERRowView(Me, CType(innerRow, ADRSIDBERTable.ADRSIDBERRow))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Kept equal to the class NewRow(innerRow) creates.
                Return GetType(ADRSIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Hides the base nested table so that this view's references bind here.
        ''' </summary>
        Public Shadows Class ADRSIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.ADRSIDBERView.ADRSIDBERTable

            ''' <summary>
            ''' No parent table; only Clone calls it in the shown code.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As P5AKTEView.P5AKTETable)
                ' The parent P5AKTE table goes to the base unchanged.
                MyBase.New(parentTable)
            End Sub



            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Produces a parentless copy holding only expressions and extended properties; the
                ' base Clone is skipped.
                Dim cln As ObroFen.Data.ModelTable = New ADRSIDBERView.ADRSIDBERTable()
                MyBase.Expressions.CopyTo(cln.Expressions)
                MyBase.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
                Return cln
            End Function

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Tests run in order: Nothing, P5AKTE row view, P5AKTE row, own row view, own row.
                ' For example, a bare ADRSIDBERRow fails the first four tests and takes the last
                ' branch.
                Dim view As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    view = New ADRSIDBERView(Me)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
                    view = New ADRSIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    view = New ADRSIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf (parentRow) Is ADRSIDBERRowView Then
                    view = New ADRSIDBERView(CType(parentRow, ADRSIDBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is ADRSIDBERTable.ADRSIDBERRow Then
                    view = New ADRSIDBERView(CType(parentRow, ADRSIDBERTable.ADRSIDBERRow), parentRelation)
                Else
                    ' Other parent types are left to the base, so no case is lost.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' New rows pass through InitRow before being returned.
                Return MyBase.InitRow(New ADRSIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must match the class NewRow instantiates.
                    Return GetType(ADRSIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Row class adding nothing beyond its constructor.
            ''' </summary>
            Public Shadows Class ADRSIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow

                Public Sub New(table As ADRSIDBERView.ADRSIDBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view wrapping an ADRSIDBERRow.
        ''' </summary>
        Public Shadows Class ADRSIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.ADRSIDBERView.ADRSIDBERRowView

            Public Sub New(container As ADRSIDBERView, innerRow As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class

    ''' <summary>
    ''' <para>Diese Klasse enthält einen zugeordnen Bestandsmerkmal Eintrag zu einem Feld.</para>
    ''' <para>  Table: BV_MERK_ID_BER</para>
    ''' <para>Beschreibung: BV Bestandsmerkmal </para>
    ''' <para>RowType=BMERKIDBERRow</para>
    ''' </summary>
    Public Class BMERKIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BMERKIDBERView

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        ''' <param name="mt">the table to use for this view.</param>
        Public Sub New(mt As BMERKIDBERTable)
            ' Top-level view for a BMERKIDBER table with no parent row.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Specialized constructor listing all 'one' parents for childviews for  BV_MERK_ID_BER</summary> 
        ''' <param name="parentRow">The parent RowView that owns this childview</param>
        ''' <param name="relation">Relation to the parent View used to create this childview</param>
        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ObroFen.Data.ModelRelation)
            ' Child view whose parent is a P5AKTE row view.
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ObroFen.Data.ModelRelation)
            ' Variant for a bare P5AKTE table row.
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As BMERKIDBERRowView, relation As ObroFen.Data.ModelRelation)
            ' Allows a BMERKIDBER row view to parent a view of its own kind.
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As BMERKIDBERTable.BMERKIDBERRow, relation As ObroFen.Data.ModelRelation)
            ' Same, for the unwrapped BMERKIDBER table row.
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' The cast throws InvalidCastException for rows not created by BMERKIDBERTable.
            Return New BMERKIDBERRowView(Me, CType(innerRow, BMERKIDBERTable.BMERKIDBERRow))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BMERKIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Shadows makes BMERKIDBERTable in this view mean the derived table.
        ''' </summary>
        Public Shadows Class BMERKIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BMERKIDBERView.BMERKIDBERTable

            ''' <summary>
            ''' Parentless constructor that Clone relies on.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As P5AKTEView.P5AKTETable)
                MyBase.New(parentTable)
            End Sub



            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Only the definition is copied: expressions and extended properties, no rows.
                Dim cln As ObroFen.Data.ModelTable = New BMERKIDBERView.BMERKIDBERTable()
                MyBase.Expressions.CopyTo(cln.Expressions)
                MyBase.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
                Return cln
            End Function

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With parentRow Nothing, parentRelation is unused and a top-level view results.
                ' Any of the four known parent types yields a child view bound through
                ' parentRelation.
                Dim view As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    view = New BMERKIDBERView(Me)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
                    view = New BMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    view = New BMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf (parentRow) Is BMERKIDBERRowView Then
                    view = New BMERKIDBERView(CType(parentRow, BMERKIDBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BMERKIDBERTable.BMERKIDBERRow Then
                    view = New BMERKIDBERView(CType(parentRow, BMERKIDBERTable.BMERKIDBERRow), parentRelation)
                Else
                    ' Unknown parent types go to the base CreateView.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is created for this table, then handed to InitRow.
                Return MyBase.InitRow(New BMERKIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Names the row class created by NewRow.
                    Return GetType(BMERKIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Row class with only a constructor.
            ''' </summary>
            Public Shadows Class BMERKIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow

                Public Sub New(table As BMERKIDBERView.BMERKIDBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Shadows Class BMERKIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHGIIS.BMERKIDBERView.BMERKIDBERRowView

            ''' <summary>
            ''' Binds the row view to its container view and the BMERKIDBER row it wraps.
            ''' </summary>
            Public Sub New(container As BMERKIDBERView, innerRow As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                MyBase.New(container, innerRow)
            End Sub


        End Class
    End Class
End Namespace
