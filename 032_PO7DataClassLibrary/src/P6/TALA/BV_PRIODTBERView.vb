' Puts a view layer over BV_PRIODTBER rows using the ObroFen.Data model classes. It has a nested
' table, that table's row, and a row view that links each inner row to its view. The table sets up
' two child tables, clones itself through a protected empty constructor, and builds views for
' parent rows by runtime type checks. The view's NewRow wraps table rows in BV_PRIODTBERRowView
' objects. Both RowType properties name exactly the classes their NewRow methods return.
Imports ObroFen.Data

Namespace P6.TALA

  Public Class BV_PRIODTBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_PRIODTBERView

#Region ". c t o r s "
    ''' <summary>
    ''' Creates a top-level view over the table; CreateView uses it when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_PRIODTBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent can be a TALA row or a row of this view's own type, given either as a row view or
    ''' as a raw row; each form has its own overload so CreateView can pass it on without losing its
    ''' type.
    ''' </summary>
    Public Sub New(ByVal parentRow As TALAView.TALARowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TALAView.TALATable.TALARow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_PRIODTBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_PRIODTBERTable.BV_PRIODTBERRow, ByVal relation As ModelRelation)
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
      ' Only rows of BV_PRIODTBERTable pass the CType; any other row class raises
      ' InvalidCastException before a wrapper is built.
      Return New BV_PRIODTBERRowView(Me, CType(innerRow, BV_PRIODTBERTable.BV_PRIODTBERRow))
    End Function

    ''' <summary>
    ''' defines the RowView class for the View
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Has to name the class NewRow returns so type checks agree with the actual row objects.
        Return GetType(BV_PRIODTBERRowView)
      End Get
    End Property

#End Region  ' factory methods 

    Public Class BV_PRIODTBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_PRIODTBERView.BV_PRIODTBERTable

#Region ". c t o r s "
      ''' <summary>
      ''' Used by Clone to get a blank table; no parent table is passed, so the copy's state depends
      ''' on InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As TALAView.TALATable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable

        ' The new blank table goes to InitClone, which supplies the copied state.
        Return InitClone(New BV_PRIODTBERTable)


      End Function
#End Region ' c t o r s

#Region "create Child Tables"
      ''' <summary>
      ''' Both child tables receive this table as their constructor argument and are not stored
      ''' here, so that argument is their only connection to it in this method.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim x As Object
        x = New PRIOOPBERTable(Me)
        x = New PRIODTBERTable(Me)
      End Sub
#End Region ' CreateChildTables

#Region "Factory methods"

      Public Overrides Function CreateView( _
          ByVal parentRelation As ModelRelation, _
          ByVal parentRow As ModelRowBase) As ModelView


        ' A missing parent row means a top-level view, and parentRelation is then ignored.
        If parentRow Is Nothing Then
          Return New BV_PRIODTBERView(Me)

        ElseIf TypeOf parentRow Is TALAView.TALARowView Then
          Return New BV_PRIODTBERView( _
            CType(parentRow, TALAView.TALARowView), _
            parentRelation)

        ElseIf TypeOf parentRow Is TALAView.TALATable.TALARow Then
          Return New BV_PRIODTBERView( _
            CType(parentRow, TALAView.TALATable.TALARow), _
            parentRelation)

        ElseIf TypeOf parentRow Is BV_PRIODTBERView.BV_PRIODTBERRowView Then
          Return New BV_PRIODTBERView( _
            CType(parentRow, BV_PRIODTBERView.BV_PRIODTBERRowView), _
            parentRelation)

        ElseIf TypeOf parentRow Is BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow Then
          Return New BV_PRIODTBERView( _
            CType(parentRow, BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow), _
            parentRelation)

        End If

        ' Parent rows of any other class go on unchanged to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is created for this table and then handed to InitRow before it is returned.
        Return InitRow(New BV_PRIODTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' Mirrors the class NewRow creates.
          Return GetType(BV_PRIODTBERRow)
        End Get
      End Property
#End Region  ' factory methods 

      ''' <summary>
      ''' Defines nothing beyond its base; it gives both NewRow methods a concrete class for this
      ''' table.
      ''' </summary>
      Public Class BV_PRIODTBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_PRIODTBERView.BV_PRIODTBERTable.BV_PRIODTBERRow

#Region ". c t o r s "
        Public Sub New(ByVal table As BV_PRIODTBERTable)
          MyBase.New(table)
        End Sub

#End Region ' .ctors

      End Class ' row

    End Class ' table

#Region "rowView definition "

    Public Class BV_PRIODTBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.TALA.BV_PRIODTBERView.BV_PRIODTBERRowView

#Region ". c t o r s "
      ''' <summary>
      ''' Pairs the owning view with the table row whose data this wrapper shows.
      ''' </summary>
      Public Sub New(ByVal container As BV_PRIODTBERView, ByVal innerRow As BV_PRIODTBERTable.BV_PRIODTBERRow)
        MyBase.New(container, innerRow)
      End Sub

#End Region ' .ctors

    End Class ' BV_PRIODTBERRowView
#End Region

  End Class ' BV_PRIODTBERView
End Namespace
