' Typed UZ view, table and row classes follow the same pattern as the CONTEXT sub view, with one
' addition: each UZRowView carries MainKey and SubKey values derived from its UZ_VALUEDB column.
' The view's AddRow lets the base add the row first and then fills both keys. It splits the value
' in two only when the parent row's BEZDATSEG is "W" and the value is longer than 20 characters.
' The keys are fields of the row view, not columns of the inner UZRow, so they get values only
' when a row passes through this view's AddRow.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.P6.POEG

Namespace P6.POEG

  ''' <summary>
  ''' A view (sub view) for table UZ.
  ''' </summary>
  Public Class UZView
    Inherits BaseTypes.P6.POEG.UZView


    Public Sub New(ByVal mt As UZTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' These overloads cover every parent type UZTable.CreateView dispatches on: a POEG row view, a
    ''' POEG table row, a UZ row view and a UZ table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As POEGView.POEGRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As POEGView.POEGTable.POEGRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As UZRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As UZTable.UZRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
		
	' designtime created subclass: Typed ModelView / RowView


    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless the inner row is a UZRow; UZTable.NewRow
    ''' produces exactly that type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New UZRowView(Me, DirectCast(innerRow, UZTable.UZRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(UZRowView)
      End Get
    End Property


    ''' <summary>
    '''  The base (table) class for class UZView. 
    ''' </summary>
    Public Class UZTable
      Inherits BaseTypes.P6.POEG.UZView.UZTable


      ''' <summary>
      ''' Clone relies on this constructor to create a copy without passing a parent table.
      ''' </summary>
      Protected Sub New()
        'bewusst leer, Dispose!!!
      End Sub

      Public Sub New(ByVal parentTable As POEGView.POEGTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        'Return new instance with column structure only
        Return InitClone(New UZTable)
      End Function

      ''' <summary>
      ''' Row views are checked before table rows. Unknown parent types go to the base. A Nothing
      ''' parent returns a top-level UZView over this table and ignores parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New UZView(Me)
        ElseIf TypeOf parentRow Is POEGView.POEGRowView Then
          Return New UZView(DirectCast(parentRow, POEGView.POEGRowView), parentRelation)
        ElseIf TypeOf parentRow Is POEGView.POEGTable.POEGRow Then
          Return New UZView(DirectCast(parentRow, POEGView.POEGTable.POEGRow), parentRelation)
        ElseIf TypeOf parentRow Is UZRowView Then
          Return New UZView(DirectCast(parentRow, UZRowView), parentRelation)
        ElseIf TypeOf parentRow Is UZTable.UZRow Then
          Return New UZView(DirectCast(parentRow, UZTable.UZRow), parentRelation)
        Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
      End Function


      ''' <summary>
      ''' Returning a typed UZRow here keeps the cast in the view's NewRow valid.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New UZRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(UZRow)
        End Get
      End Property


      ''' <summary>
      '''  A typed table row. 
      ''' </summary>
      Public Class UZRow
        Inherits BaseTypes.P6.POEG.UZView.UZTable.UZRow


        Public Sub New(ByVal table As UZTable)
          MyBase.New(table)
        End Sub

      End Class
    End Class
    ''' <summary>
    ''' A typed view row. 
    ''' </summary>
    Public Class UZRowView
      Inherits BaseTypes.P6.POEG.UZView.UZRowView


      Public Sub New(ByVal container As UZView, ByVal innerRow As UZTable.UZRow)
        MyBase.New(container, innerRow)
      End Sub

      ''' <summary>UZ_VALUEDB extened part</summary>
      Public _MainKey As String = String.Empty
      Public Property MainKey() As String
        Get
          Return _MainKey
        End Get
        Set(ByVal value As String)
          _MainKey = value
          OnPropertyChanged("MainKey", "", value)
        End Set
      End Property

      ''' <summary>UZ_VALUEDB extened part</summary>
      Public _SubKey As String = String.Empty
      Public Property SubKey() As String
        Get
          Return _SubKey
        End Get
        Set(ByVal value As String)
          _SubKey = value
          OnPropertyChanged("SubKey", "", value)
        End Set
      End Property
    End Class

    ''' <summary>
    ''' The base AddRow runs first, and its return value is passed back unchanged after the keys are
    ''' set. The row must be a UZRowView, or DirectCast throws InvalidCastException. It must also
    ''' have a parent row, because BEZDATSEG is read from it.
    ''' </summary>
    Public Overrides Function AddRow(row As ModelRowBase) As Integer
      Dim ret As Integer = MyBase.AddRow(row)
      Dim rowview As UZRowView = DirectCast(row, UZRowView)
      ' Example with BEZDATSEG "W": a 25-character value of "ABC", 17 spaces and then "XY   "
      ' gives MainKey "ABC" and SubKey "XY". A value of exactly 20 characters, or any parent whose
      ' BEZDATSEG is not "W", takes the Else branch.
      If rowview.ParentRow.Item("BEZDATSEG") = "W" AndAlso rowview.UZ_VALUEDB.Length > 20 Then
        rowview.MainKey = rowview.UZ_VALUEDB.Substring(0, 20).Trim
        rowview.SubKey = rowview.UZ_VALUEDB.Substring(20).Trim
      Else
        ' The whole value is copied without trimming, and SubKey is not touched.
        rowview.MainKey = rowview.UZ_VALUEDB
      End If
      Return ret
    End Function
  End Class
End Namespace
