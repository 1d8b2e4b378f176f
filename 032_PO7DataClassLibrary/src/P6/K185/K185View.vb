' Models the K185 data set and its child set K185ST01, and adds a year filter over the holiday
' rows. Each K185RowView keeps a selected year that starts at the current year. On every read,
' FilteredST01List builds Holiday objects for that year from the K185_K185ST01 detail view,
' ordered by date. K185ST01View subscribes to its own rows collection in InitClass and calls
' UpdateFilterList on its parent K185RowView when a change touches the selected year, so that
' bindings re-read the list. Dispose removes that subscription, and setting SelectedYear raises
' the same notification.
Imports ObroFen.Data

Namespace P6.K185

#Region "K185View Class"
    Public Class K185View
        Inherits BaseTypes.P6.K185.K185View
#Region "Constructors"
        Public Sub New(ByVal document As K185Document)
            Me.New(New K185Table(document))
        End Sub
        Public Sub New(ByVal mt As K185Table)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As K185RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As K185Table.K185Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New K185RowView(Me, DirectCast(innerRow, K185Table.K185Row))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K185RowView)
            End Get
        End Property
#Region "K185Table Class"
        Public Class K185Table
            Inherits BaseTypes.P6.K185.K185View.K185Table
#Region "Constructors"
            Protected Sub New()
            End Sub
            Public Sub New(ByVal document As K185Document)
                MyBase.New(document)
            End Sub
#End Region
            Public Overrides Function Clone() As ModelTable
                Return InitClone((New K185Table))
            End Function
            ''' <summary>
            ''' Builds five child tables with this table as parent, among them the K185ST01Table
            ''' whose rows carry the holiday date and name.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim ts As K185ST01View.K185ST01Table = New K185ST01View.K185ST01Table(Me)
                Dim tu As KOSTNRTable = New KOSTNRTable(Me)
                Dim tv As LANDTable = New LANDTable(Me)
                Dim tw As K185View.USERDATAENIDBERTable = _
                    New K185View.USERDATAENIDBERTable(Me)
                Dim tx As K185View.USERDATZUIDBERTable = New K185View.USERDATZUIDBERTable( _
                    Me)
            End Sub
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New K185View(Me)
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow((New K185Row(Me)))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(K185Row)
                End Get
            End Property
#Region "K185Row Class"
            Public Class K185Row
                Inherits BaseTypes.P6.K185.K185View.K185Table.K185Row
#Region "Constructors"
                Public Sub New(ByVal table As K185Table)
                    MyBase.New(table)
                End Sub
#End Region
            End Class
#End Region
        End Class
#End Region

#Region "K185RowView Class"
        Public Class K185RowView
            Inherits BaseTypes.P6.K185.K185View.K185RowView

            ''' <summary>
            ''' The year that FilteredST01List filters on. It starts at the current calendar year
            ''' from DateTime.Today when the row view is constructed, and each row view keeps its
            ''' own value.
            ''' </summary>
            Private _selectedYear As Integer

            Public Sub New(ByVal container As K185View, ByVal innerRow As K185View.K185Table.K185Row)
                MyBase.New(container, innerRow)
                _selectedYear = DateTime.Today.Year
            End Sub

            ''' <summary>
            ''' The setter does not compare old and new values, so assigning the same year still
            ''' raises the notification. The notification is raised for FilteredST01List only.
            ''' </summary>
            Public Property SelectedYear As Integer
                Get
                    Return _selectedYear
                End Get
                Set(value As Integer)
                    _selectedYear = value
                    OnPropertyChanged("FilteredST01List")
                End Set
            End Property

            ''' <summary>
            ''' Returns Nothing when the detail view has no rows at all, but an empty list when rows
            ''' exist and none fall in SelectedYear. A new list is built on each read. Example: with
            ''' SelectedYear set to year Y and rows dated in Y and Y+1, only the rows in Y come
            ''' back, earliest first.
            ''' </summary>
            Public ReadOnly Property FilteredST01List As List(Of Holiday)
                Get
                    If DetailView.Item("K185_K185ST01").Rows.Count > 0 Then
                        Dim l As List(Of Holiday) = New List(Of Holiday)
                        ' The sort key puts the year first with two-digit month and day, so string
                        ' order matches date order for four-digit years, and the time of day plays
                        ' no part in it. The typed range variable casts each row to
                        ' K185ST01RowView.
                        Dim listOfHolidays As List(Of K185ST01View.K185ST01RowView) = (From item As K185ST01View.K185ST01RowView In DetailView.Item("K185_K185ST01").Rows Order By item.K185ST01_HOLIDAY.ToString("yyyy/MM/dd") Where item.K185ST01_HOLIDAY.Year = SelectedYear Select item).ToList()
                        For Each hol In listOfHolidays
                            ' Each Holiday copies the date and name as they are now and keeps the
                            ' source row view for reaching back to the row.
                            l.Add(New Holiday(hol.K185ST01_HOLIDAY, hol.K185ST01_NAME, hol))
                        Next
                        Return l
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Raises the same notification as the SelectedYear setter without changing the year,
            ''' and the K185ST01View rows handler calls it.
            ''' </summary>
            Public Sub UpdateFilterList()
                OnPropertyChanged("FilteredST01List")
            End Sub

        End Class
#End Region
    End Class
#End Region

#Region "K185ST01View Class"
    Public Class K185ST01View
        Inherits BaseTypes.P6.K185.K185ST01View

        ''' <summary>
        ''' The parent-row constructors match the types that K185ST01Table.CreateView dispatches on.
        ''' </summary>
        Public Sub New(ByVal mt As K185ST01Table)
            MyBase.New(mt)
        End Sub
        Public Sub New(ByVal parentRow As K185View.K185RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As K185View.K185Table.K185Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As K185ST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As K185ST01Table.K185ST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New K185ST01RowView(Me, DirectCast(innerRow, K185ST01Table.K185ST01Row))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K185ST01RowView)
            End Get
        End Property
        ''' <summary>
        ''' Removing before adding keeps at most one subscription if InitClass runs more than once
        ''' on the same collection. The fresh delegate still matches an earlier one because
        ''' delegates to the same method on the same instance compare equal.
        ''' </summary>
        Protected Overrides Sub InitClass(ByVal populateColumns As Boolean, ByVal rowState As System.Data.DataViewRowState)
            Dim h As System.Collections.Specialized.NotifyCollectionChangedEventHandler = New System.Collections.Specialized.NotifyCollectionChangedEventHandler(AddressOf RowsCollectionChangedHandler)
            MyBase.InitClass(populateColumns, rowState)
            RemoveHandler _rows.CollectionChanged, h
            AddHandler _rows.CollectionChanged, h
        End Sub
        Private Sub RowsCollectionChangedHandler(ByVal sender As Object, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            ' A view with no parent row leaves pr as Nothing and nothing is refreshed, while a
            ' parent of another type makes CType throw.
            Dim pr As K185View.K185RowView = CType(Me.ParentRow, K185View.K185RowView)
            If pr Is Nothing Then
                Return
            End If
            ' For a removal the affected row is in OldItems, otherwise in NewItems. Only the first
            ' item of the change is inspected. A change without items, such as a reset, always
            ' rebuilds the list.
            Dim items As System.Collections.IList = If(e.Action = System.Collections.Specialized.NotifyCollectionChangedAction.Remove, e.OldItems, e.NewItems)
            If items Is Nothing OrElse items.Count = 0 Then
                pr.UpdateFilterList()
                Return
            End If
            Dim st01Row As K185ST01RowView = DirectCast(items(0), K185ST01RowView)
            ' Example: with SelectedYear set to Y, adding or removing a row whose holiday falls in
            ' Y refreshes the list, while a row dated in any other year raises no notification.
            If pr.SelectedYear = st01Row.K185ST01_HOLIDAY.Year Then
                pr.UpdateFilterList()
            End If
        End Sub
        ''' <summary>
        ''' Detaches the handler only on an explicit dispose with an existing rows collection, and
        ''' it does so before the base disposal runs. The new delegate matches the one added in
        ''' InitClass.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _rows IsNot Nothing Then
                RemoveHandler _rows.CollectionChanged, New System.Collections.Specialized.NotifyCollectionChangedEventHandler(AddressOf RowsCollectionChangedHandler)
            End If
            MyBase.Dispose(disposing)
        End Sub
#Region "K185ST01Table Class"
        Public Class K185ST01Table
            Inherits BaseTypes.P6.K185.K185ST01View.K185ST01Table
#Region "Constructors"
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As K185View.K185Table)
                MyBase.New(parentTable)
            End Sub
#End Region
            Public Overrides Function Clone() As ModelTable
                Return InitClone((New K185ST01Table))
            End Function
            ''' <summary>
            ''' Dispatches on the runtime type of the parent row in the order shown. With no parent
            ''' row the relation is ignored and a whole-table view results, and parent types not
            ''' listed go to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New K185ST01View(Me)
                ElseIf TypeOf parentRow Is K185View.K185RowView Then
                    Return New K185ST01View(DirectCast(parentRow, K185View.K185RowView), parentRelation)
                ElseIf TypeOf parentRow Is K185View.K185Table.K185Row Then
                    Return New K185ST01View(DirectCast(parentRow, K185View.K185Table.K185Row), parentRelation)
                ElseIf TypeOf parentRow Is K185ST01View.K185ST01RowView Then
                    Return New K185ST01View(DirectCast(parentRow, K185ST01View.K185ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is K185ST01View.K185ST01Table.K185ST01Row Then
                    Return New K185ST01View(DirectCast(parentRow, K185ST01View.K185ST01Table.K185ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow((New K185ST01Row(Me)))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(K185ST01Row)
                End Get
            End Property
#Region "K185ST01Row Class"
            Public Class K185ST01Row
                Inherits BaseTypes.P6.K185.K185ST01View.K185ST01Table.K185ST01Row
#Region "Constructors"
                Public Sub New(ByVal table As K185ST01Table)
                    MyBase.New(table)
                End Sub
#End Region
            End Class
#End Region
        End Class
#End Region

#Region "K185ST01RowView Class"
        Public Class K185ST01RowView
            Inherits BaseTypes.P6.K185.K185ST01View.K185ST01RowView
            Public Sub New(ByVal container As K185ST01View, ByVal innerRow As K185ST01View.K185ST01Table.K185ST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
#End Region
    End Class
#End Region

    ''' <summary>
    ''' Read-only pairing of a holiday date and name with its source row view. Values are copied in
    ''' the constructor, so later edits to the row appear only once FilteredST01List is read again.
    ''' </summary>
    Public Class Holiday

        Private _day As DateTime
        Private _description As String
        Private _orRowView As K185ST01View.K185ST01RowView

        Public Sub New(d As DateTime, des As String, orRow As K185ST01View.K185ST01RowView)
            _day = d
            _description = des
            _orRowView = orRow
        End Sub

        Public ReadOnly Property Day As DateTime
            Get
                Return _day
            End Get
        End Property

        Public ReadOnly Property Description As String
            Get
                Return _description
            End Get
        End Property

        Public ReadOnly Property OriginalRowView As K185ST01View.K185ST01RowView
            Get
                Return _orRowView
            End Get
        End Property

        ''' <summary>
        ''' Full month name of Day in the current culture, derived on each read from the stored
        ''' date.
        ''' </summary>
        Public ReadOnly Property Month As String
            Get
                Return Day.ToString("MMMM")
            End Get
        End Property

    End Class

End Namespace
