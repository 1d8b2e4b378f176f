' Puts a view layer over BV_TAXBMERKIDBER rows using the ObroFen.Data model classes, with a nested
' table, its row, and a row-view wrapper. The table constructs three child tables and copies
' itself through a protected empty constructor. It chooses among the view's parent-row
' constructors by testing a parent row's runtime type. The view converts each inner row into a
' BV_TAXBMERKIDBERRowView tied to itself. On both the view and the table, RowType reports the same
' class that the neighbouring NewRow returns, so the two have to change together.
Imports ObroFen.Data

Namespace P6.TALA

  Public Class BV_TAXBMERKIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_TAXBMERKIDBERView

#Region ". c t o r s "
    ''' <summary>
    ''' Top-level view over a table; CreateView calls it when no parent row exists.
    ''' </summary>
    Public Sub New(ByVal mt As BV_TAXBMERKIDBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent may be a TALA row or one of this view's own rows, each accepted either as a row
    ''' view or as a raw row, so the view can nest under both kinds of parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_TAXBMERKIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow, ByVal relation As ModelRelation)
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
      ' InvalidCastException is raised for rows that are not BV_TAXBMERKIDBERRow, so only rows of
      ' the matching table can become row views here.
      Return New BV_TAXBMERKIDBERRowView(Me, CType(innerRow, BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow))
    End Function

    ''' <summary>
    ''' defines the RowView class for the View
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Must stay equal to the class NewRow returns, or callers relying on this type would be
        ' misled.
        Return GetType(BV_TAXBMERKIDBERRowView)
      End Get
    End Property

#End Region  ' factory methods 

    Public Class BV_TAXBMERKIDBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable

#Region ". c t o r s "
      ''' <summary>
      ''' Gives Clone an empty instance without a parent table; what the copy ends up with is set by
      ''' InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As TALAView.TALATable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable

        ' Copying happens in InitClone; this line only provides a fresh object of this class.
        Return InitClone(New BV_TAXBMERKIDBERTable)


      End Function
#End Region ' c t o r s

#Region "create Child Tables"
      ''' <summary>
      ''' The three child tables are each built with this table as their argument and are not kept
      ''' in fields, so that argument is the only tie made here.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim x As Object
        x = New TAXBMERKIDBERTable(Me)
        x = New ADRSFKTIDBERTable(Me)
        x = New BRIEFARTIDBERTable(Me)
      End Sub
#End Region ' CreateChildTables

#Region "Factory methods"

      Public Overrides Function CreateView( _
          ByVal parentRelation As ModelRelation, _
          ByVal parentRow As ModelRowBase) As ModelView


        ' Without a parent row the result is a top-level view, and parentRelation goes unused.
        If parentRow Is Nothing Then
          Return New BV_TAXBMERKIDBERView(Me)

        ElseIf TypeOf parentRow Is TALAView.TALARowView Then
          Return New BV_TAXBMERKIDBERView( _
            CType(parentRow, TALAView.TALARowView), _
            parentRelation)

        ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
          Return New BV_TAXBMERKIDBERView( _
            CType(parentRow, TALAView.TALATable.TALARow), _
            parentRelation)

        ElseIf TypeOf parentRow Is BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERRowView Then
          Return New BV_TAXBMERKIDBERView( _
            CType(parentRow, BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERRowView), _
            parentRelation)

        ElseIf TypeOf parentRow Is BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow Then
          Return New BV_TAXBMERKIDBERView( _
            CType(parentRow, BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow), _
            parentRelation)

        End If

        ' Any parent row outside these four classes is passed unchanged to the base
        ' implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' A row tied to this table is created and prepared by InitRow before the caller gets it.
        Return InitRow(New BV_TAXBMERKIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' Matches the class NewRow builds.
          Return GetType(BV_TAXBMERKIDBERRow)
        End Get
      End Property
#End Region  ' factory methods 

      ''' <summary>
      ''' Adds no members; it is the concrete row class that the table creates and the view casts
      ''' to.
      ''' </summary>
      Public Class BV_TAXBMERKIDBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow

#Region ". c t o r s "
        Public Sub New(ByVal table As BV_TAXBMERKIDBERTable)
          MyBase.New(table)
        End Sub

#End Region ' .ctors

      End Class ' row

    End Class ' table

#Region "rowView definition "

    Public Class BV_TAXBMERKIDBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_TAXBMERKIDBERView.BV_TAXBMERKIDBERRowView

#Region ". c t o r s "
      ''' <summary>
      ''' Links the owning view with the underlying table row that this wrapper presents.
      ''' </summary>
      Public Sub New(ByVal container As BV_TAXBMERKIDBERView, ByVal innerRow As BV_TAXBMERKIDBERTable.BV_TAXBMERKIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region ' .ctors

    End Class ' BV_TAXBMERKIDBERRowView
#End Region

  End Class ' BV_TAXBMERKIDBERView
End Namespace
