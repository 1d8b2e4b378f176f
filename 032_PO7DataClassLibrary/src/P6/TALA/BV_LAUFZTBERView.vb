' Puts a view layer over BV_LAUFZTBER rows using the ObroFen.Data model classes. It holds a nested
' table type, that table's row type, and a row-view type that pairs each inner row with its owning
' view. The table builds its five child tables, clones itself through a protected empty
' constructor, and picks a view constructor from the runtime type of a parent row. The view wraps
' each inner row in a BV_LAUFZTBERRowView. Each RowType property names the same class that its
' matching NewRow creates.
Imports ObroFen.Data

Namespace P6.TALA

  Public Class BV_LAUFZTBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_LAUFZTBERView

#Region ". c t o r s "
    ''' <summary>
    ''' Root view over a whole table with no parent row; CreateView calls this overload when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_LAUFZTBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads take either the row-view wrapper or the raw row, of a TALA row
    ''' or of this view's own row type, so a view can sit below a TALA row or below a row of its own
    ''' kind.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_LAUFZTBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_LAUFZTBERTable.BV_LAUFZTBERRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region ' c t o r s 

#Region "IsGUICompatible"
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        ' replace with your custom code and remove  "Overrides" 
        ' if you want to customize
        Return True
      End Get
    End Property
#End Region ' IsCompatible

#Region "factory methods"

    ''' <summary>
    ''' create a RowView from ModelRow
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' CType throws InvalidCastException for any other row class, so only rows of
      ' BV_LAUFZTBERTable may reach this method; a Nothing innerRow is not rejected here.
      Return New BV_LAUFZTBERRowView(Me, CType(innerRow, BV_LAUFZTBERTable.BV_LAUFZTBERRow))
    End Function

    ''' <summary>
    ''' defines the RowView class for the View
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Must stay the class that NewRow builds, so anything reading this type matches the
        ' objects it receives.
        Return GetType(BV_LAUFZTBERRowView)
      End Get
    End Property

#End Region  ' factory methods 

    Public Class BV_LAUFZTBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_LAUFZTBERView.BV_LAUFZTBERTable

#Region ". c t o r s "
      ''' <summary>
      ''' Kept protected and empty so Clone can create a blank instance; it calls no parent-table
      ''' constructor, so what the copy carries over is up to InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As TALAView.TALATable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable

        ' The copy logic lives in InitClone; this override only supplies a new object of the right
        ' class.
        Return InitClone(New BV_LAUFZTBERTable)


      End Function
#End Region ' c t o r s

#Region "create Child Tables"
      ''' <summary>
      ''' No child table is stored in a field here, so passing Me to each child constructor is the
      ''' only link this method makes.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim x As Object
        x = New LFBASDATIDBERTable(Me)
        x = New LFZTEINHBERTable(Me)
        x = New LFRNDSLBERTable(Me)
        x = New LFPRIOBERTable(Me)
        x = New LAUFZTBERTable(Me)
      End Sub
#End Region ' CreateChildTables

#Region "Factory methods"

      Public Overrides Function CreateView( _
          ByVal parentRelation As ModelRelation, _
          ByVal parentRow As ModelRowBase) As ModelView


        ' A Nothing parent yields a top-level view, and parentRelation is ignored in that case.
        If parentRow Is Nothing Then
          Return New BV_LAUFZTBERView(Me)

        ElseIf TypeOf parentRow Is TALAView.TALARowView Then
          Return New BV_LAUFZTBERView( _
            CType(parentRow, TALAView.TALARowView), _
            parentRelation)

        ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
          Return New BV_LAUFZTBERView( _
            CType(parentRow, TALAView.TALATable.TALARow), _
            parentRelation)

        ElseIf TypeOf parentRow Is BV_LAUFZTBERView.BV_LAUFZTBERRowView Then
          Return New BV_LAUFZTBERView( _
            CType(parentRow, BV_LAUFZTBERView.BV_LAUFZTBERRowView), _
            parentRelation)

        ElseIf TypeOf parentRow Is BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow Then
          Return New BV_LAUFZTBERView( _
            CType(parentRow, BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow), _
            parentRelation)

        End If

        ' Any other parent type, such as a row of an unrelated table, goes unchanged to the base
        ' implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is bound to this table before InitRow prepares it, and it is returned typed only
        ' as ModelRowBase.
        Return InitRow(New BV_LAUFZTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_LAUFZTBERRow)
        End Get
      End Property
#End Region  ' factory methods 

      ''' <summary>
      ''' Adds nothing to its base, but gives both NewRow methods a concrete class to create and to
      ''' cast to.
      ''' </summary>
      Public Class BV_LAUFZTBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_LAUFZTBERView.BV_LAUFZTBERTable.BV_LAUFZTBERRow

#Region ". c t o r s "
        Public Sub New(ByVal table As BV_LAUFZTBERTable)
          MyBase.New(table)
        End Sub

#End Region ' .ctors

      End Class ' row

    End Class ' table

#Region "rowView definition "

    Public Class BV_LAUFZTBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_LAUFZTBERView.BV_LAUFZTBERRowView

#Region ". c t o r s "
      ''' <summary>
      ''' The container is the view that owns this wrapper, and innerRow is the table row whose data
      ''' it exposes.
      ''' </summary>
      Public Sub New(ByVal container As BV_LAUFZTBERView, ByVal innerRow As BV_LAUFZTBERTable.BV_LAUFZTBERRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region ' .ctors

    End Class ' BV_LAUFZTBERRowView
#End Region

  End Class ' BV_LAUFZTBERView
End Namespace
