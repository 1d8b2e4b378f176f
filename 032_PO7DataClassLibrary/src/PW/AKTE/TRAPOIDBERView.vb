Namespace PW.AKTE

   ''' <summary>
   ''' View over TRAPOIDBER rows that hang below a P5AKTE record. Its four parent constructors, the
   ''' table's CreateView branches and both NewRow overrides must stay in step. Every parent kind
   ''' accepted here needs a branch in CreateView, and every row the view wraps must be the
   ''' TRAPOIDBERRow that the table builds.
   ''' </summary>
   Public Class TRAPOIDBERView
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.TRAPOIDBERView

   #Region "Standard extension for rowtypes above Level 1"

      ''' <summary>
      ''' Unscoped view over every row of the given table. CreateView picks this constructor when no
      ''' parent row is passed.
      ''' </summary>
      Public Sub New(ByVal mt As TRAPOIDBERView.TRAPOIDBERTable)
         MyBase.New(mt)
      End Sub
      ''' <summary>
      ''' This and the next three constructors scope the view to one parent row through the
      ''' relation. The parent may be the record itself, either as a row view or as a raw row, or it
      ''' may be another TRAPOIDBER row, which lets the table hang below itself.
      ''' </summary>
      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As TRAPOIDBERView.TRAPOIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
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

      ''' <summary>
      ''' Wraps each inner row of the table in a row view. DirectCast throws InvalidCastException
      ''' for any row that is not a TRAPOIDBERRow, so the view must only be fed rows of
      ''' TRAPOIDBERTable. Nothing passes through the cast unchanged and reaches the row view
      ''' constructor as Nothing.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
         Return New TRAPOIDBERRowView(Me, DirectCast(innerRow, TRAPOIDBERTable.TRAPOIDBERRow))
      End Function

      ''' <summary>
      ''' Returns the .NET Type of the Row-wrapper Classes the Rows inside the Container
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            ' Must name the class that NewRow above builds. A mismatch would let callers expect a
            ' row type this view never produces.
            Return GetType(TRAPOIDBERRowView)
         End Get
      End Property

   #End Region

   #Region "Partial sub classes for extendedView Data table"

      ''' <summary>
      ''' Table behind TRAPOIDBERView. It is created as a child of the P5AKTE table.
      ''' </summary>
      Public Class TRAPOIDBERTable
         Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.TRAPOIDBERView.TRAPOIDBERTable

      #Region "Standard extension for local tables"

       'nur für Designer
       Protected Sub New()
       End Sub

      ''' <summary>
      ''' Creates a new Instance of this table class as ChildTable of the selected parentTable. If you want
      ''' to create an independent instance, pass Nothing as parentTable.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
         ' The parent is only handed on here; how the link to it is kept is decided by the base
         ' constructor.
         MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' Builds an empty table of the same kind through the parameterless constructor, then copies
      ''' only the Expressions and ExtendedProperties collections. No rows are copied here, and no
      ''' parent table is passed to the new instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Dim tbl As ObroFen.Data.ModelTable = New TRAPOIDBERTable()
         Me.Expressions.CopyTo(tbl.Expressions)
         Me.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
         Return tbl
      End Function
      ''' <summary>
      ''' Chooses the view constructor by the runtime type of the parent row, and Nothing gives an
      ''' unscoped view over this table. Each DirectCast sits behind its own TypeOf test, so it
      ''' cannot fail. Any other parent type, such as a row of an unrelated table, is left to the
      ''' base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
         If parentRow Is Nothing Then
            Return New TRAPOIDBERView(Me)
         ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
            Return New TRAPOIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
         ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
            Return New TRAPOIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
         ElseIf TypeOf (parentRow) Is TRAPOIDBERView.TRAPOIDBERRowView Then
            Return New TRAPOIDBERView(DirectCast(parentRow, TRAPOIDBERView.TRAPOIDBERRowView), parentRelation)
         ElseIf TypeOf (parentRow) Is TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow Then
            Return New TRAPOIDBERView(DirectCast(parentRow, TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow), parentRelation)
         Else
            Return MyBase.CreateView(parentRelation, parentRow)
         End If
      End Function
      ''' <summary>
      ''' Every new row is built against this table and passed through InitRow before it is
      ''' returned. Rows made with New directly skip InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
         Return InitRow(New TRAPOIDBERTable.TRAPOIDBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            ' Reports the raw row type of the table, as distinct from the row view type that the
            ' view's own RowType reports.
            Return GetType(TRAPOIDBERTable.TRAPOIDBERRow)
         End Get
      End Property

      #End Region

      #Region "NestedClass for local table Rows"

         ''' <summary>
         ''' Row class of TRAPOIDBERTable. Its constructor only accepts that table from this
         ''' namespace.
         ''' </summary>
         Public Class TRAPOIDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow

            #Region "Standard extension for table Rows"

            Public Sub New(ByVal table As PO7DataClassLibrary.PW.AKTE.TRAPOIDBERView.TRAPOIDBERTable)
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
      Public Class TRAPOIDBERRowView
         Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.TRAPOIDBERView.TRAPOIDBERRowView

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
         Public Sub New(ByVal container As TRAPOIDBERView, ByVal innerRow As TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
            ' The container is the view that owns this wrapper, and innerRow is the table row that
            ' holds the data. The view's NewRow is the caller shown for this constructor.
            MyBase.New(container, innerRow)
         End Sub

      #End Region

      End Class

   #End Region

   End Class

   ''' <summary>
   ''' Same shape as TRAPOIDBERView, for UIDBEABER rows below a P5AKTE record. The parent kinds
   ''' accepted by the constructors, the CreateView branches and both NewRow overrides have to
   ''' match.
   ''' </summary>
   Public Class UIDBEABERView
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.UIDBEABERView

   #Region "Standard extension for rowtypes above Level 1"

      Public Sub New(ByVal mt As UIDBEABERView.UIDBEABERTable)
         MyBase.New(mt)
      End Sub
      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As UIDBEABERView.UIDBEABERRowView, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As UIDBEABERView.UIDBEABERTable.UIDBEABERRow, ByVal relation As ObroFen.Data.ModelRelation)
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
         ' Throws InvalidCastException for inner rows that are not UIDBEABERRow.
         Return New UIDBEABERRowView(Me, DirectCast(innerRow, UIDBEABERTable.UIDBEABERRow))
      End Function

      ''' <summary>
      ''' Returns the .NET Type of the Row-wrapper Classes the Rows inside the Container
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(UIDBEABERRowView)
         End Get
      End Property

   #End Region

   #Region "Partial sub classes for extendedView Data table"

      Public Class UIDBEABERTable
         Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.UIDBEABERView.UIDBEABERTable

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
      ''' Copies only Expressions and ExtendedProperties into a fresh table built without a parent.
      ''' Rows are not carried over.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Dim tbl As ObroFen.Data.ModelTable = New UIDBEABERTable()
         Me.Expressions.CopyTo(tbl.Expressions)
         Me.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
         Return tbl
      End Function
      ''' <summary>
      ''' Nothing yields an unscoped view, and the four known parent kinds each get a scoped view.
      ''' Anything else goes to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
         If parentRow Is Nothing Then
            Return New UIDBEABERView(Me)
         ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
            Return New UIDBEABERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
         ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
            Return New UIDBEABERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
         ElseIf TypeOf (parentRow) Is UIDBEABERView.UIDBEABERRowView Then
            Return New UIDBEABERView(DirectCast(parentRow, UIDBEABERView.UIDBEABERRowView), parentRelation)
         ElseIf TypeOf (parentRow) Is UIDBEABERView.UIDBEABERTable.UIDBEABERRow Then
            Return New UIDBEABERView(DirectCast(parentRow, UIDBEABERView.UIDBEABERTable.UIDBEABERRow), parentRelation)
         Else
            Return MyBase.CreateView(parentRelation, parentRow)
         End If
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
         ' InitRow runs on each row before it is returned, and rows made with New directly skip
         ' it.
         Return InitRow(New UIDBEABERTable.UIDBEABERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(UIDBEABERTable.UIDBEABERRow)
         End Get
      End Property

      #End Region

      #Region "NestedClass for local table Rows"

         Public Class UIDBEABERRow
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.UIDBEABERView.UIDBEABERTable.UIDBEABERRow

            #Region "Standard extension for table Rows"

            Public Sub New(ByVal table As PO7DataClassLibrary.PW.AKTE.UIDBEABERView.UIDBEABERTable)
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
      Public Class UIDBEABERRowView
         Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.UIDBEABERView.UIDBEABERRowView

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
         Public Sub New(ByVal container As UIDBEABERView, ByVal innerRow As UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
            MyBase.New(container, innerRow)
         End Sub

      #End Region

      End Class

   #End Region

   End Class

   ''' <summary>
   ''' Same shape as TRAPOIDBERView, for VIELZWIDBER rows below a P5AKTE record. When a parent kind
   ''' is added, the constructors, CreateView branches and NewRow overrides have to be changed
   ''' together.
   ''' </summary>
   Public Class VIELZWIDBERView
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.VIELZWIDBERView

   #Region "Standard extension for rowtypes above Level 1"

      Public Sub New(ByVal mt As VIELZWIDBERView.VIELZWIDBERTable)
         MyBase.New(mt)
      End Sub
      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As VIELZWIDBERView.VIELZWIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
         MyBase.New(parentRow, relation)
      End Sub
      Public Sub New(ByVal parentRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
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
         ' Throws InvalidCastException for inner rows that are not VIELZWIDBERRow.
         Return New VIELZWIDBERRowView(Me, DirectCast(innerRow, VIELZWIDBERTable.VIELZWIDBERRow))
      End Function

      ''' <summary>
      ''' Returns the .NET Type of the Row-wrapper Classes the Rows inside the Container
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(VIELZWIDBERRowView)
         End Get
      End Property

   #End Region

   #Region "Partial sub classes for extendedView Data table"

      Public Class VIELZWIDBERTable
         Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.VIELZWIDBERView.VIELZWIDBERTable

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
      ''' Schema-level copy of Expressions and ExtendedProperties only, with no rows and no parent
      ''' table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Dim tbl As ObroFen.Data.ModelTable = New VIELZWIDBERTable()
         Me.Expressions.CopyTo(tbl.Expressions)
         Me.ExtendedProperties.CopyTo(tbl.ExtendedProperties)
         Return tbl
      End Function
      ''' <summary>
      ''' Dispatches by parent row type; the base implementation handles any type not listed here.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
         If parentRow Is Nothing Then
            Return New VIELZWIDBERView(Me)
         ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
            Return New VIELZWIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
         ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
            Return New VIELZWIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
         ElseIf TypeOf (parentRow) Is VIELZWIDBERView.VIELZWIDBERRowView Then
            Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERView.VIELZWIDBERRowView), parentRelation)
         ElseIf TypeOf (parentRow) Is VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow Then
            Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
         Else
            Return MyBase.CreateView(parentRelation, parentRow)
         End If
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
         ' InitRow runs on each row before it is returned.
         Return InitRow(New VIELZWIDBERTable.VIELZWIDBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(VIELZWIDBERTable.VIELZWIDBERRow)
         End Get
      End Property

      #End Region

      #Region "NestedClass for local table Rows"

         Public Class VIELZWIDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow

            #Region "Standard extension for table Rows"

            Public Sub New(ByVal table As PO7DataClassLibrary.PW.AKTE.VIELZWIDBERView.VIELZWIDBERTable)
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
      Public Class VIELZWIDBERRowView
         Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.VIELZWIDBERView.VIELZWIDBERRowView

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
         Public Sub New(ByVal container As VIELZWIDBERView, ByVal innerRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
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
