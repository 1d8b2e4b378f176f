' Puts a view layer over BV_LZYBER rows using the ObroFen.Data model classes, with nested table,
' row and row-view types. The table creates its seven child tables. It copies itself through a
' protected parameterless constructor. It turns a parent row into a view by testing the row's
' runtime type against four known classes. The view wraps inner rows in BV_LZYBERRowView objects.
' The RowType properties on the view and on the table each report the class their NewRow method
' returns.
Imports ObroFen.Data

Namespace P6.TALA

  Public Class BV_LZYBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_LZYBERView

#Region ". c t o r s "
    ''' <summary>
    ''' Root-level view over the whole table; CreateView uses this overload when no parent row is
    ''' given.
    ''' </summary>
    Public Sub New(ByVal mt As BV_LZYBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads accept a TALA row or a row of this view's own type, each either as
    ''' a row view or as a raw row, so the same view can nest under either parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_LZYBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_LZYBERTable.BV_LZYBERRow, ByVal relation As ModelRelation)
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
      ' The cast fails with InvalidCastException unless innerRow comes from a BV_LZYBERTable, so
      ' rows of other tables cannot be wrapped by this view.
      Return New BV_LZYBERRowView(Me, CType(innerRow, BV_LZYBERTable.BV_LZYBERRow))
    End Function

    ''' <summary>
    ''' defines the RowView class for the View
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Must match the class NewRow creates, or code checking this type would disagree with the
        ' rows it is given.
        Return GetType(BV_LZYBERRowView)
      End Get
    End Property

#End Region  ' factory methods 

    Public Class BV_LZYBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_LZYBERView.BV_LZYBERTable

#Region ". c t o r s "
      ''' <summary>
      ''' Protected and empty so that Clone can create a blank instance; because it skips the
      ''' parent-table constructor, any state on the copy comes from InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As TALAView.TALATable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable

        ' Copying is delegated to InitClone; this override only supplies a new object of the
        ' correct class.
        Return InitClone(New BV_LZYBERTable)


      End Function
#End Region ' c t o r s

#Region "create Child Tables"
      ''' <summary>
      ''' Seven child tables are constructed, each with this table as its argument; none is kept in
      ''' a field, so that argument is the only link made here.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim x As Object
        x = New LZYBERTable(Me)
        x = New LZYALGOBERTable(Me)
        x = New LZYBASTGBERTable(Me)
        x = New LZYNLZYBERTable(Me)
        x = New LZYZTDIFFBERTable(Me)
        x = New LZYZTEINHBERTable(Me)
        x = New FRTINDIABERTable(Me)
      End Sub
#End Region ' CreateChildTables

#Region "Factory methods"

      Public Overrides Function CreateView( _
          ByVal parentRelation As ModelRelation, _
          ByVal parentRow As ModelRowBase) As ModelView


        ' With no parent row a top-level view is returned and parentRelation is not used.
        If parentRow Is Nothing Then
          Return New BV_LZYBERView(Me)

        ElseIf TypeOf parentRow Is TALAView.TALARowView Then
          Return New BV_LZYBERView( _
            CType(parentRow, TALAView.TALARowView), _
            parentRelation)

        ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
          Return New BV_LZYBERView( _
            CType(parentRow, TALAView.TALATable.TALARow), _
            parentRelation)

        ElseIf TypeOf parentRow Is BV_LZYBERView.BV_LZYBERRowView Then
          Return New BV_LZYBERView( _
            CType(parentRow, BV_LZYBERView.BV_LZYBERRowView), _
            parentRelation)

        ElseIf TypeOf parentRow Is BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow Then
          Return New BV_LZYBERView( _
            CType(parentRow, BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow), _
            parentRelation)

        End If

        ' Parent rows of any other class go untouched to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The new row belongs to this table before InitRow prepares it for the caller.
        Return InitRow(New BV_LZYBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' Kept in step with the class NewRow builds.
          Return GetType(BV_LZYBERRow)
        End Get
      End Property
#End Region  ' factory methods 

      ''' <summary>
      ''' Declares no members of its own; it is the concrete class both NewRow methods create or
      ''' cast to.
      ''' </summary>
      Public Class BV_LZYBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_LZYBERView.BV_LZYBERTable.BV_LZYBERRow

#Region ". c t o r s "
        Public Sub New(ByVal table As BV_LZYBERTable)
          MyBase.New(table)
        End Sub

#End Region ' .ctors

      End Class ' row

    End Class ' table

#Region "rowView definition "

    Public Class BV_LZYBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_LZYBERView.BV_LZYBERRowView

#Region ". c t o r s "
      ''' <summary>
      ''' Joins the owning view with the table row whose values this wrapper exposes.
      ''' </summary>
      Public Sub New(ByVal container As BV_LZYBERView, ByVal innerRow As BV_LZYBERTable.BV_LZYBERRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region ' .ctors

    End Class ' BV_LZYBERRowView
#End Region

  End Class ' BV_LZYBERView
End Namespace
