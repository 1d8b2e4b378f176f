' Customizes the generated base view, table and row types for the DOCLST01ST01 level, whose rows
' sit under a DOCLST01 row that itself sits under a DOCL row. The table builds rows and picks a
' view constructor from the parent row's runtime type, and the view wraps each raw table row in a
' row view. Adding, inserting or deleting a row through the view can reset the grandparent DOCL
' row's DOCL_ISTRAINED flag. When a row's path value changes, the row view asks its parent
' DOCLST01 row view on a thread-pool thread whether the file exists.
Imports ObroFen.Data
Imports ObroFen.Data.ComponentModel
Imports BaseDOCL = PO7DataClassLibrary.BaseTypes.P6.DOCL

Namespace P6.DOCL

  Public Class DOCLST01ST01View
    Inherits BaseDOCL.DOCLST01ST01View

    ''' <summary>
    ''' Root view over a whole table, which CreateView uses when no parent row is passed.
    ''' </summary>
    Public Sub New(ByVal mt As DOCLST01ST01Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads take a DOCLST01 or a DOCLST01ST01 parent, either as a row view
    ''' or as a raw table row; CreateView chooses among them by runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLST01View.DOCLST01RowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOCLST01View.DOCLST01Table.DOCLST01Row,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOCLST01ST01View.DOCLST01ST01RowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Wraps a raw table row in this level's row view; the cast throws if innerRow comes from
    ''' another table type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New DOCLST01ST01View.DOCLST01ST01RowView(Me, CType(innerRow, DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(DOCLST01ST01View.DOCLST01ST01RowView)
      End Get
    End Property

    ''' <summary>
    ''' The row is marked only after the base call has added it, and the index returned by the base
    ''' is passed back unchanged.
    ''' </summary>
    Public Overrides Function AddRow(row As ModelRowBase) As Integer
      Dim r As Integer = MyBase.AddRow(row)
      MarkForTraining(row)
      Return r
    End Function

    Public Overrides Sub InsertRow(row As ModelRowBase, insertAt As Integer)
      MyBase.InsertRow(row, insertAt)
      ' Inserted rows get the same flags as appended ones.
      MarkForTraining(row)
    End Sub

    ''' <summary>
    ''' Only rows whose RowState is Added are touched. The casts require the row's parent to be a
    ''' DOCLST01 row view whose own parent is a DOCL row view, or they throw. Example: a freshly
    ''' appended row is Added, so its grandparent's DOCL_ISTRAINED becomes 0 and the row's
    ''' DOCLST01ST01_USE4TRAIN becomes 1.
    ''' </summary>
    Private Sub MarkForTraining(row As ModelRowBase)
      If row.RowState = DataRowState.Added Then
        Dim v = CType(row, DOCLST01ST01View.DOCLST01ST01RowView)
        CType(CType(v.ParentRowView, DOCLST01View.DOCLST01RowView).ParentRowView, DOCLView.DOCLRowView).DOCL_ISTRAINED = 0
        v.DOCLST01ST01_USE4TRAIN = 1
      End If
    End Sub

    Public Class DOCLST01ST01Table
      Inherits BaseDOCL.DOCLST01ST01View.DOCLST01ST01Table

      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As DOCLST01View.DOCLST01Table)
        MyBase.New(parentTable)
      End Sub


      ''' <summary>
      ''' The copy starts as an empty instance from the protected parameterless constructor, and
      ''' InitClone fills it from this table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New DOCLST01ST01View.DOCLST01ST01Table)
      End Function

      ''' <summary>
      ''' Builds the PATH child table with this table as its parent; the local is not read again.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim pathTable As New DOCLST01ST01View.PATHTable(Me)
      End Sub

      ''' <summary>
      ''' Checks run in order: a missing parent row gives a root view, DOCLST01 then DOCLST01ST01
      ''' parents select their matching constructor, and any other type goes to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                           ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New DOCLST01ST01View(Me)

        ElseIf TypeOf parentRow Is DOCLST01View.DOCLST01RowView Then
          Return New DOCLST01ST01View(CType(parentRow, DOCLST01View.DOCLST01RowView), parentRelation)

        ElseIf TypeOf parentRow Is DOCLST01View.DOCLST01Table.DOCLST01Row Then
          Return New DOCLST01ST01View(CType(parentRow, DOCLST01View.DOCLST01Table.DOCLST01Row), parentRelation)

        ElseIf TypeOf parentRow Is DOCLST01ST01View.DOCLST01ST01RowView Then
          Return New DOCLST01ST01View(CType(parentRow, DOCLST01ST01View.DOCLST01ST01RowView), parentRelation)

        ElseIf TypeOf parentRow Is DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row Then
          Return New DOCLST01ST01View(CType(parentRow, DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row), parentRelation)

        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row)
        End Get
      End Property

      Public Class DOCLST01ST01Row
        Inherits BaseDOCL.DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row

        Public Sub New(ByVal table As DOCLST01ST01View.DOCLST01ST01Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Public Class DOCLST01ST01RowView
      Inherits BaseDOCL.DOCLST01ST01View.DOCLST01ST01RowView

      '04.09.2020/PP-4.0 Unterstützung für Anzeige eines Icons falls Datei im File System nicht gefunden wird.
      Private _syncObject As New Object
      ''' <summary>
      ''' Backing value for FileExists, written by the setter and by the background check; it stays
      ''' False until one of them runs.
      ''' </summary>
      Private _fileExists As Boolean = False

      Public Sub New(ByVal container As DOCLST01ST01View,
                     ByVal innerRow As DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row)
        MyBase.New(container, innerRow)
      End Sub

      Public Property FileExists As Boolean
        Get
          Return _fileExists
        End Get
        Set(value As Boolean)
          _fileExists = value
          ' The event gives the old value as the negation of the new one, so it fires even when
          ' the same value is assigned again.
          OnPropertyChanged("FileExists", Not value, value)
        End Set
      End Property

      Protected Overrides Sub OnPropertyChanged(ByVal e As PropertyChangedEventArgs)
        MyBase.OnPropertyChanged(e)
        ' The base notification runs first, and only a change to the PATH_VALUEDB column starts a
        ' new file check; the DirectCast throws if the containing view is not a DOCLST01ST01View.
        If e.Column Is DirectCast(View, DOCLST01ST01View)._PATH_VALUEDBColumn Then
          RefreshFileStatus()
        End If
      End Sub

      Public Overrides Sub Delete()
        MyBase.Delete()
        ' The flag is reset only if the base delete left the row in the Deleted state and the
        ' grandparent DOCL row is in edit mode.
        If Me.RowState = DataRowState.Deleted Then
          Dim r = DirectCast(DirectCast(ParentRowView, DOCLST01View.DOCLST01RowView).ParentRowView, DOCLView.DOCLRowView)
          If r.InEditMode Then
            r.DOCL_ISTRAINED = 0
          End If
        End If
      End Sub

      Private Sub RefreshFileStatus()
        ' Both parent levels must exist, otherwise no check runs. Because the lookup is queued on
        ' the thread pool, this method returns before the answer is known, and the answer is
        ' written under the lock straight to the backing field rather than through the FileExists
        ' setter.
        If ParentRowView IsNot Nothing AndAlso ParentRowView.ParentRowView IsNot Nothing Then
          Dim parentRow = DirectCast(ParentRowView, DOCLST01View.DOCLST01RowView)
          Dim operation As Threading.WaitCallback = Sub(state As Object)
                                                      SyncLock _syncObject
                                                        _fileExists = parentRow.FileExists(Me)
                                                      End SyncLock
                                                    End Sub
          Global.System.Threading.ThreadPool.QueueUserWorkItem(operation)
        End If
      End Sub

    End Class

  End Class

End Namespace
