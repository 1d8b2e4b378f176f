' Defines typed model classes for two child tables of the EFAB table, FEGRU and FLATRATEIDBER,
' each built as a triple: a table that owns raw rows, a view that exposes them, and a row view
' that wraps one raw row. A table is created with its EFABTable parent. When a view is requested,
' the table's CreateView picks a view constructor from the runtime type of the parent row. The
' view's NewRow then wraps each inner row in the matching row view. Both triples have the same
' shape and differ only in the types they name, so edits to one need mirroring in the other.
Imports ObroFen
Imports ObroFen.Data

Namespace P6.EFAB

   ''' <summary>
   ''' View over FEGRU rows, covering either the whole table or the rows reached from one parent row
   ''' through a relation.
   ''' </summary>
   Public Class FEGRUView

      Inherits PO7DataClassLibrary.BaseTypes.P6.EFAB.FEGRUView

      ''' <summary>
      ''' Root view over the whole table; the CType is an upcast that selects the base constructor
      ''' overload for the base table type.
      ''' </summary>
      Public Sub New(ByVal mt As FEGRUTable)

         MyBase.New(CType(mt, BaseTypes.P6.EFAB.FEGRUView.FEGRUTable))

      End Sub

      ''' <summary>
      ''' A parent EFAB row can arrive as a row view or as a raw row, and both overloads forward it
      ''' with the relation to the matching base constructor.
      ''' </summary>
      Public Sub New(ByVal parentRow As EFABView.EFABRowView, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.EFAB.EFABView.EFABRowView), relation)

      End Sub

      Public Sub New(ByVal parentRow As EFABView.EFABTable.EFABRow, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.EFAB.EFABView.EFABTable.EFABRow), relation)

      End Sub

      ''' <summary>
      ''' A FEGRU row may itself be the parent, so the relation here leads from this table back to
      ''' itself.
      ''' </summary>
      Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.EFAB.FEGRUView.FEGRURowView), relation)

      End Sub

      Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.EFAB.FEGRUView.FEGRUTable.FEGRURow), relation)

      End Sub

      Public Overrides ReadOnly Property IsGUICompatible As Boolean
         Get
            Return True
         End Get
      End Property

      ''' <summary>
      ''' Called by the base view for each inner row it exposes. The cast requires a FEGRURow, which
      ''' FEGRUTable.NewRow produces; any other row type throws InvalidCastException.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

         Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))

      End Function

      ''' <summary>
      ''' Must name the type NewRow builds, so change both together.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
         Get
            Return GetType(FEGRURowView)
         End Get
      End Property


      '
      ' ======================================================================================================================================================================================
      '
      Public Class FEGRUTable

         Inherits PO7DataClassLibrary.BaseTypes.P6.EFAB.FEGRUView.FEGRUTable

         ''' <summary>
         ''' Clone below uses this to get an instance without a parent table.
         ''' </summary>
         Protected Sub New()
            ' für Serialisierung o.ä. - nur zur Vervollständigung
         End Sub

         Public Sub New(ByVal parentTable As EFABView.EFABTable)

            MyBase.New(parentTable)

         End Sub

         ''' <summary>
         ''' Creates the empty instance here, so the clone has the derived type, then hands it to
         ''' the base InitClone and returns that result.
         ''' </summary>
         Public Overrides Function Clone() As Data.ModelTable

            Return MyBase.InitClone(New FEGRUTable())

         End Function

         ''' <summary>
         ''' Checks run in order and the first match wins. Nothing gives a root view over all rows,
         ''' and an EFAB row view or raw row gives a view filtered by parentRelation. A FEGRU row
         ''' view or raw row does the same with this table as parent, and any other type falls
         ''' through to the base.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView

            If parentRow Is Nothing Then
               Return New FEGRUView(Me)
            ElseIf TypeOf parentRow Is EFABView.EFABRowView Then
               Return New FEGRUView(CType(parentRow, EFABView.EFABRowView), parentRelation)
            ElseIf TypeOf parentRow Is EFABView.EFABTable.EFABRow Then
               Return New FEGRUView(CType(parentRow, EFABView.EFABTable.EFABRow), parentRelation)

            ElseIf TypeOf parentRow Is FEGRURowView Then
               Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
            ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
               Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)

            Else
               Return MyBase.CreateView(parentRelation, parentRow)
            End If

         End Function

         ''' <summary>
         ''' The typed row goes through the base InitRow, so callers receive a FEGRURow that the
         ''' view's NewRow cast accepts.
         ''' </summary>
         Public Overrides Function NewRow() As Data.ModelRowBase

            Return MyBase.InitRow(New FEGRURow(Me))

         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(FEGRURow)
            End Get
         End Property

         Public Class FEGRURow

            Inherits PO7DataClassLibrary.BaseTypes.P6.EFAB.FEGRUView.FEGRUTable.FEGRURow

            Public Sub New(ByVal table As FEGRUTable)

               MyBase.New(table)

            End Sub

         End Class

      End Class

      ''' <summary>
      ''' Pairs the owning FEGRUView with one FEGRURow; in this file it is created only by
      ''' FEGRUView.NewRow.
      ''' </summary>
      Public Class FEGRURowView

         Inherits PO7DataClassLibrary.BaseTypes.P6.EFAB.FEGRUView.FEGRURowView

         Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUView.FEGRUTable.FEGRURow)
            MyBase.New(container, innerRow)
         End Sub

      End Class

   End Class

   ''' <summary>
   ''' Same structure as FEGRUView above, for the FLATRATEIDBER table; the constructors, the casts
   ''' and the CreateView dispatch order match one to one.
   ''' </summary>
   Public Class FLATRATEIDBERView

      Inherits PO7DataClassLibrary.BaseTypes.P6.EFAB.FLATRATEIDBERView

      Public Sub New(ByVal mt As FLATRATEIDBERTable)

         MyBase.New(CType(mt, BaseTypes.P6.EFAB.FLATRATEIDBERView.FLATRATEIDBERTable))

      End Sub

      Public Sub New(ByVal parentRow As EFABView.EFABRowView, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.EFAB.EFABView.EFABRowView), relation)

      End Sub

      Public Sub New(ByVal parentRow As EFABView.EFABTable.EFABRow, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.EFAB.EFABView.EFABTable.EFABRow), relation)

      End Sub

      Public Sub New(ByVal parentRow As FLATRATEIDBERRowView, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.EFAB.FLATRATEIDBERView.FLATRATEIDBERRowView), relation)

      End Sub

      Public Sub New(ByVal parentRow As FLATRATEIDBERTable.FLATRATEIDBERRow, ByVal relation As Data.ModelRelation)

         MyBase.New(CType(parentRow, BaseTypes.P6.EFAB.FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow), relation)

      End Sub

      Public Overrides ReadOnly Property IsGUICompatible As Boolean
         Get
            Return True
         End Get
      End Property

      ''' <summary>
      ''' The inner row must be a FLATRATEIDBERRow, or the cast throws.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

         Return New FLATRATEIDBERRowView(Me, CType(innerRow, FLATRATEIDBERTable.FLATRATEIDBERRow))

      End Function

      Public Overrides ReadOnly Property RowType As System.Type
         Get
            Return GetType(FLATRATEIDBERRowView)
         End Get
      End Property


      '
      ' ======================================================================================================================================================================================
      '
      Public Class FLATRATEIDBERTable

         Inherits PO7DataClassLibrary.BaseTypes.P6.EFAB.FLATRATEIDBERView.FLATRATEIDBERTable

         Protected Sub New()
            ' für Serialisierung o.ä. - nur zur Vervollständigung
         End Sub

         ''' <summary>
         ''' The only public constructor; it needs the EFAB table as parent.
         ''' </summary>
         Public Sub New(ByVal parentTable As EFABView.EFABTable)

            MyBase.New(parentTable)

         End Sub

         Public Overrides Function Clone() As Data.ModelTable

            Return MyBase.InitClone(New FLATRATEIDBERTable())

         End Function

         ''' <summary>
         ''' Same dispatch as FEGRUTable.CreateView: Nothing yields the root view, EFAB or
         ''' FLATRATEIDBER rows and row views yield a relation-based view, and anything else goes to
         ''' the base.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView

            If parentRow Is Nothing Then
               Return New FLATRATEIDBERView(Me)
            ElseIf TypeOf parentRow Is EFABView.EFABRowView Then
               Return New FLATRATEIDBERView(CType(parentRow, EFABView.EFABRowView), parentRelation)
            ElseIf TypeOf parentRow Is EFABView.EFABTable.EFABRow Then
               Return New FLATRATEIDBERView(CType(parentRow, EFABView.EFABTable.EFABRow), parentRelation)

            ElseIf TypeOf parentRow Is FLATRATEIDBERRowView Then
               Return New FLATRATEIDBERView(CType(parentRow, FLATRATEIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is FLATRATEIDBERTable.FLATRATEIDBERRow Then
               Return New FLATRATEIDBERView(CType(parentRow, FLATRATEIDBERTable.FLATRATEIDBERRow), parentRelation)

            Else
               Return MyBase.CreateView(parentRelation, parentRow)
            End If

         End Function

         Public Overrides Function NewRow() As Data.ModelRowBase

            Return MyBase.InitRow(New FLATRATEIDBERRow(Me))

         End Function

         Public Overrides ReadOnly Property RowType As System.Type
            Get
               Return GetType(FLATRATEIDBERRow)
            End Get
         End Property

         Public Class FLATRATEIDBERRow

            Inherits PO7DataClassLibrary.BaseTypes.P6.EFAB.FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow

            Public Sub New(ByVal table As FLATRATEIDBERTable)

               MyBase.New(table)

            End Sub

         End Class

      End Class

      ''' <summary>
      ''' Wraps one FLATRATEIDBERRow inside its FLATRATEIDBERView container.
      ''' </summary>
      Public Class FLATRATEIDBERRowView

         Inherits PO7DataClassLibrary.BaseTypes.P6.EFAB.FLATRATEIDBERView.FLATRATEIDBERRowView

         Public Sub New(ByVal container As FLATRATEIDBERView, ByVal innerRow As FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow)
            MyBase.New(container, innerRow)
         End Sub

      End Class

   End Class

End Namespace
