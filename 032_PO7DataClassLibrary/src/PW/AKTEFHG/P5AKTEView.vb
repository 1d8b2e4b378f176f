Namespace PW.AKTEFHG

   ''' <summary>
   ''' View over the main P5AKTE table of a P5AKTEDocument. Unlike the child views, it accepts no
   ''' parent row from another table: its only parents are P5AKTE rows.
   ''' </summary>
   Public Class P5AKTEView
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.P5AKTEView

   #Region "Standard extension for the main table"

      ''' <summary>
      ''' Creates a new P5AKTETable for the document on every call, so two views built this way do
      ''' not share a table.
      ''' </summary>
      Public Sub New(ByVal document As P5AKTEDocument)
         Me.New(New P5AKTETable(document))
      End Sub

   #End Region

   #Region "Standard extension for rowtypes above Level 1"

      Public Sub New(ByVal mt As P5AKTEView.P5AKTETable)
         MyBase.New(mt)
      End Sub
      ''' <summary>
      ''' Scopes the view to one P5AKTE parent row through the relation. This and the next
      ''' constructor cover the only parent kinds this view takes.
      ''' </summary>
      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub

      ''' <summary>
      ''' Return True if this view represents a GUI Data Object (A View hat allows element access 
      ''' by Logical ElementIds instead of technical Field Names)
      ''' </summary>
      Public Overrides ReadOnly Property IsGUICompatible() As Boolean
         Get
            Return True
         End Get
      End Property

      Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
         ' Throws InvalidCastException for inner rows that are not P5AKTERow.
         Return New P5AKTERowView(Me, DirectCast(innerRow, P5AKTETable.P5AKTERow))
      End Function

      ''' <summary>
      ''' Returns the .NET Type of the Row-wrapper Classes the Rows inside the Container
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(P5AKTERowView)
         End Get
      End Property

   #End Region

   #Region "Partial sub classes for extendedView Data table"

      ''' <summary>
      ''' Main table of the document. It is passed as parent to every child table built in
      ''' CreateChildTables.
      ''' </summary>
      Public Class P5AKTETable
         Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.P5AKTEView.P5AKTETable

      #Region "Standard extension for local tables"

       'nur für Designer
       Protected Sub New()
       End Sub

      ''' <summary>
      ''' Creates a new Instance of this table class as ChildTable of the selected parentTable. If you want
      ''' to create an independent instance, pass Nothing as parentTable.
      ''' </summary>
      Public Sub New(ByVal document As P5AKTEDocument)
         ' Bound to a document rather than to a parent table, which makes this the top table of
         ' the record.
         MyBase.New(document)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         ' Copies Expressions and ExtendedProperties only. No rows are copied, and the copy is not
         ' bound to a document here.
         Dim tbl As ObroFen.Data.ModelTable = New P5AKTETable()
         Me.Expressions.CopyTo(tbl.Expressions)
         Me.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
         Return tbl
      End Function
         ''' <summary>
         ''' Builds the 34 child tables, tbl0 to tbl33, each with this table as parent. Only the
         ''' constructor calls take effect here, so any link between a child and this table has to
         ''' be made inside each child constructor. A sub-table not listed here is never created by
         ''' this method, so adding a sub-table to the record means adding its constructor call
         ''' here.
         ''' </summary>
         Protected Overrides Sub CreateChildTables()
            Dim tbl0 As BV_SENIOAZBERView.BV_SENIOAZBERTable = New BV_SENIOAZBERView.BV_SENIOAZBERTable(Me)
            Dim tbl1 As BV_PRIOAZBERView.BV_PRIOAZBERTable = New BV_PRIOAZBERView.BV_PRIOAZBERTable(Me)
            Dim tbl2 As BV_AMTAZIDBERView.BV_AMTAZIDBERTable = New BV_AMTAZIDBERView.BV_AMTAZIDBERTable(Me)
            Dim tbl3 As BV_BENLNDBERView.BV_BENLNDBERTable = New BV_BENLNDBERView.BV_BENLNDBERTable(Me)
            Dim tbl4 As BV_VARFLDIDBERView.BV_VARFLDIDBERTable = New BV_VARFLDIDBERView.BV_VARFLDIDBERTable(Me)
            Dim tbl5 As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = New BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
            Dim tbl6 As BV_ADRSBERView.BV_ADRSBERTable = New BV_ADRSBERView.BV_ADRSBERTable(Me)
            Dim tbl7 As BV_CMERKIDBERView.BV_CMERKIDBERTable = New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
            Dim tbl8 As BV_ERFBERView.BV_ERFBERTable = New BV_ERFBERView.BV_ERFBERTable(Me)
            Dim tbl9 As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable = New BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable(Me)
            Dim tbl10 As BV_KLASSMRBERView.BV_KLASSMRBERTable = New BV_KLASSMRBERView.BV_KLASSMRBERTable(Me)
            Dim tbl11 As BV_BETRAGIDBERView.BV_BETRAGIDBERTable = New BV_BETRAGIDBERView.BV_BETRAGIDBERTable(Me)
            Dim tbl12 As BV_VERWEIIDBERView.BV_VERWEIIDBERTable = New BV_VERWEIIDBERView.BV_VERWEIIDBERTable(Me)
            Dim tbl13 As BV_HISTIDBERView.BV_HISTIDBERTable = New BV_HISTIDBERView.BV_HISTIDBERTable(Me)
            Dim tbl14 As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable = New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable(Me)
            Dim tbl15 As UIDBEABERView.UIDBEABERTable = New UIDBEABERView.UIDBEABERTable(Me)
            Dim tbl16 As ADRSIDBERView.ADRSIDBERTable = New ADRSIDBERView.ADRSIDBERTable(Me)
            Dim tbl17 As FEGRUView.FEGRUTable = New FEGRUView.FEGRUTable(Me)
            Dim tbl18 As C01TEXTEIDBERView.C01TEXTEIDBERTable = New C01TEXTEIDBERView.C01TEXTEIDBERTable(Me)
            Dim tbl19 As BMERKIDBERView.BMERKIDBERTable = New BMERKIDBERView.BMERKIDBERTable(Me)
            Dim tbl20 As MENGEIDBERView.MENGEIDBERTable = New MENGEIDBERView.MENGEIDBERTable(Me)
            Dim tbl21 As KLASSPTBERView.KLASSPTBERTable = New KLASSPTBERView.KLASSPTBERTable(Me)
            Dim tbl22 As TRAPOIDBERView.TRAPOIDBERTable = New TRAPOIDBERView.TRAPOIDBERTable(Me)
            Dim tbl23 As VGARTTable = New VGARTTable(Me)
            Dim tbl24 As NAMEAGANIDTable = New NAMEAGANIDTable(Me)
            Dim tbl25 As STATUSSACHTable = New STATUSSACHTable(Me)
            Dim tbl26 As STATUSAKTTable = New STATUSAKTTable(Me)
            Dim tbl27 As ERFVIELZW1IDTable = New ERFVIELZW1IDTable(Me)
            Dim tbl28 As ERFVIELZW2IDTable = New ERFVIELZW2IDTable(Me)
            Dim tbl29 As STATUSTXTable = New STATUSTXTable(Me)
            Dim tbl30 As VIELZWIDBERView.VIELZWIDBERTable = New VIELZWIDBERView.VIELZWIDBERTable(Me)
            Dim tbl31 As STATUSTXIDTable = New STATUSTXIDTable(Me)
            Dim tbl32 As LANDSLTable = New LANDSLTable(Me)
            Dim tbl33 As AKTEEX01Table = New AKTEEX01Table(Me)
         End Sub
         ''' <summary>
         ''' Always returns an unscoped view over this whole table and ignores parentRelation and
         ''' parentRow. The child tables, by contrast, scope their views by parent row.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New P5AKTEView(Me)
         End Function
         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' InitRow runs on each new row before it is returned; rows made with New directly skip
            ' it.
            Return Me.InitRow(New P5AKTETable.P5AKTERow(Me))
         End Function
         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(P5AKTETable.P5AKTERow)
            End Get
         End Property

      #End Region

      #Region "NestedClass for local table Rows"

         ''' <summary>
         ''' Row class of P5AKTETable. Its constructor only accepts that table from this namespace.
         ''' </summary>
         Public Class P5AKTERow
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.P5AKTEView.P5AKTETable.P5AKTERow

            #Region "Standard extension for table Rows"

            Public Sub New(ByVal table As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTETable)
               MyBase.New(table)
            End Sub

            #End Region

         End Class

      #End Region

    End Class

   #End Region

   #Region "Partial subclasses per join between multiple extendedView tables"

   #End Region

   #Region "Partial sub classes for extendedView Data table Rows"

      Public Class P5AKTERowView
         Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.P5AKTEView.P5AKTERowView

      #Region "Standard extension for Views that are not a join table but contain a r_n1 relation with one of the underlying tables"

         ''' <summary>
         ''' Initializes a new <see cref="Views.View_01" langword="View_01" /> instance based on a counter-part <see cref="Tables.T_01" langword="T_01" /> table instance..
         ''' </summary>
         ''' <param name="container">
         '''     The view container the Row will be added to.
         ''' </param>
         ''' <param name="innerRow">
         '''     The internally represented <see cref="Tables.T_01.T_01Row" langword="T_01Row" /> contained in the base table that caries this row's data.
         ''' </param>
         Public Sub New(ByVal container As P5AKTEView, ByVal innerRow As P5AKTEView.P5AKTETable.P5AKTERow)
            ' The container is the owning P5AKTEView, and innerRow is the table row that holds the
            ' data.
            MyBase.New(container, innerRow)
         End Sub

      #End Region

      End Class

   #End Region

   End Class

   ''' <summary>
   ''' View over ADRSIDBER rows below a P5AKTE record. The parent kinds accepted by the
   ''' constructors, the CreateView branches and both NewRow overrides have to be kept in step.
   ''' </summary>
   Public Class ADRSIDBERView
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.ADRSIDBERView

   #Region "Standard extension for rowtypes above Level 1"

      Public Sub New(ByVal mt As ADRSIDBERView.ADRSIDBERTable)
         MyBase.New(mt)
      End Sub
      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As ADRSIDBERView.ADRSIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub

      ''' <summary>
      ''' Return True if this view represents a GUI Data Object (A View hat allows element access 
      ''' by Logical ElementIds instead of technical Field Names)
      ''' </summary>
      Public Overrides ReadOnly Property IsGUICompatible() As Boolean
         Get
            Return True
         End Get
      End Property

      Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
         ' Throws InvalidCastException for inner rows that are not ADRSIDBERRow.
         Return New ADRSIDBERRowView(Me, DirectCast(innerRow, ADRSIDBERTable.ADRSIDBERRow))
      End Function

      ''' <summary>
      ''' Returns the .NET Type of the Row-wrapper Classes the Rows inside the Container
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(ADRSIDBERRowView)
         End Get
      End Property

   #End Region

   #Region "Partial sub classes for extendedView Data table"

      Public Class ADRSIDBERTable
         Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.ADRSIDBERView.ADRSIDBERTable

      #Region "Standard extension for local tables"

       'nur für Designer
       Protected Sub New()
       End Sub

      ''' <summary>
      ''' Creates a new Instance of this table class as ChildTable of the selected parentTable. If you want
      ''' to create an independent instance, pass Nothing as parentTable.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
         MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' Copies Expressions and ExtendedProperties only, into a table built without a parent, and
      ''' carries no rows over.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Dim tbl As ObroFen.Data.ModelTable = New ADRSIDBERTable()
         Me.Expressions.CopyTo(tbl.Expressions)
         Me.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
         Return tbl
      End Function
      ''' <summary>
      ''' Nothing yields an unscoped view, and the four known parent kinds get a scoped view. Each
      ''' cast is guarded by its own TypeOf test, and any other type goes to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
         If parentRow Is Nothing Then
            Return New ADRSIDBERView(Me)
         ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
            Return New ADRSIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
         ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
            Return New ADRSIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
         ElseIf TypeOf (parentRow) Is ADRSIDBERView.ADRSIDBERRowView Then
            Return New ADRSIDBERView(DirectCast(parentRow, ADRSIDBERView.ADRSIDBERRowView), parentRelation)
         ElseIf TypeOf (parentRow) Is ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow Then
            Return New ADRSIDBERView(DirectCast(parentRow, ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow), parentRelation)
         Else
            Return MyBase.CreateView(parentRelation, parentRow)
         End If
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
         ' InitRow runs on each row before it is returned.
         Return InitRow(New ADRSIDBERTable.ADRSIDBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(ADRSIDBERTable.ADRSIDBERRow)
         End Get
      End Property

      #End Region

      #Region "NestedClass for local table Rows"

         Public Class ADRSIDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow

            #Region "Standard extension for table Rows"

            Public Sub New(ByVal table As PO7DataClassLibrary.PW.AKTEFHG.ADRSIDBERView.ADRSIDBERTable)
               MyBase.New(table)
            End Sub

            #End Region

         End Class

      #End Region

    End Class

   #End Region

   #Region "Partial subclasses per join between multiple extendedView tables"

   #End Region

   #Region "Partial sub classes for extendedView Data table Rows"

      ''' <summary>
      ''' "A row of the view acts in our relational model as the ""join table"" for the n:n-relaion. We generate for the join
      ''' tables of type R_1_n type 1 (2-table-join) the elements from the 1-side table as funtional-dependent (readonly) Elements 
      ''' on the view row to allow fast access to the elements of this table from the view row. To allow access to elements of the 
      ''' second table of the join, you have to access this table by code (join the views) as it may be a view too.
      ''' (T[R_1_1_id]n:m==1:1--R_1_1_id-->V)).[RemoteElementIdOfThisTable-->R_1_1_id]"
      ''' 
      ''' </summary>
      Public Class ADRSIDBERRowView
         Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.ADRSIDBERView.ADRSIDBERRowView

      #Region "Standard extension for Views that are not a join table but contain a r_n1 relation with one of the underlying tables"

         ''' <summary>
         ''' Initializes a new <see cref="Views.View_01" langword="View_01" /> instance based on a counter-part <see cref="Tables.T_01" langword="T_01" /> table instance..
         ''' </summary>
         ''' <param name="container">
         '''     The view container the Row will be added to.
         ''' </param>
         ''' <param name="innerRow">
         '''     The internally represented <see cref="Tables.T_01.T_01Row" langword="T_01Row" /> contained in the base table that caries this row's data.
         ''' </param>
         Public Sub New(ByVal container As ADRSIDBERView, ByVal innerRow As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow)
            MyBase.New(container, innerRow)
         End Sub

      #End Region

      End Class

   #End Region

   End Class

   #Region "Auxillary classes for managing joins between this and other view classes on specific fields"

   #End Region

   #Region "Template contents for per class auxillary Functions"

   #End Region

End Namespace
