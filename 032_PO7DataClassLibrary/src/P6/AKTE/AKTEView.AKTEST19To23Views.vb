' Five concrete view families, each binding a base view type from PO7DataClassLibrary.BaseTypes to
' the concrete table, row and row view classes declared beside it, so the data framework builds
' these subclasses rather than the base ones. A table creates its rows through NewRow and InitRow,
' and builds views through CreateView, which picks a constructor by the runtime type of the parent
' row. A view then wraps each inner row it receives in its matching row view through
' NewRow(innerRow). The AKTEST20 row view also keeps a list of key and text pairs for a combo box.
' It rebuilds that list from the row's columns, from tables of the owning AKTEDocument or from a
' language-keyed packed string, whenever one of seven columns changes.
Namespace P6.AKTE

#Region "Local Classes"
    ''' <summary>
    ''' Concrete view over AKTEST19ST01 rows. Unlike the four views below, its parent rows come from
    ''' AKTEST19View or from this same view's own table, not from AKTEView.
    ''' </summary>
    Public Class AKTEST19ST01View
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST19ST01View

        ''' <summary>
        ''' Builds a view over the table with no parent row to filter by; CreateView takes this path
        ''' when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST19ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent constructors accept both the row view form and the raw row form of each
        ''' possible parent, so CreateView can pass its parent on without converting it first.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST19View.AKTEST19RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST19View.AKTEST19Table.AKTEST19Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST19ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST19ST01Table.AKTEST19ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' A constant True, so every instance reports itself usable from the GUI whatever its
        ''' state.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row in the row view class declared below and ties it to this view.
        ''' DirectCast throws InvalidCastException if the row belongs to any other table type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AKTEST19ST01RowView(Me, DirectCast(innerRow, AKTEST19ST01Table.AKTEST19ST01Row))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow(innerRow) creates, so code that inspects RowType
        ''' sees the concrete row view.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST19ST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Concrete table whose rows are AKTEST19ST01Row; it is attached under an AKTEST19 table
        ''' through the public constructor.
        ''' </summary>
        Public Class AKTEST19ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST19ST01View.AKTEST19ST01Table

            ''' <summary>
            ''' Parameterless and protected so that Clone can create an empty instance without a
            ''' parent table; outside code must use the constructor that takes a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As AKTEST19View.AKTEST19Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Hands a fresh instance of this concrete class to InitClone, so the clone keeps the
            ''' subclass and its overrides instead of falling back to the base table type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST19ST01Table())
            End Function

            ''' <summary>
            ''' Tests the parent's runtime type in order and calls the view constructor with that
            ''' exact type. For example, an AKTEST19RowView parent matches the first ElseIf and
            ''' gives a view tied to that row through parentRelation. A parent of any other type
            ''' falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST19ST01View(Me)
                ElseIf TypeOf parentRow Is AKTEST19View.AKTEST19RowView Then
                    Return New AKTEST19ST01View(CType(parentRow, AKTEST19View.AKTEST19RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST19View.AKTEST19Table.AKTEST19Row Then
                    Return New AKTEST19ST01View(CType(parentRow, AKTEST19View.AKTEST19Table.AKTEST19Row), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST19ST01RowView Then
                    Return New AKTEST19ST01View(CType(parentRow, AKTEST19ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST19ST01Table.AKTEST19ST01Row Then
                    Return New AKTEST19ST01View(CType(parentRow, AKTEST19ST01Table.AKTEST19ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates the concrete row type and passes it through InitRow, so new rows are
            ''' AKTEST19ST01Row and not the base row class.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTEST19ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST19ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Concrete row type; it only forwards its table to the base row.
            ''' </summary>
            Public Class AKTEST19ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST19ST01View.AKTEST19ST01Table.AKTEST19ST01Row

                Public Sub New(ByVal table As AKTEST19ST01Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view type that NewRow(innerRow) of AKTEST19ST01View produces; it forwards its
        ''' container and inner row to the base row view.
        ''' </summary>
        Public Class AKTEST19ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST19ST01View.AKTEST19ST01RowView

            Public Sub New(ByVal container As AKTEST19ST01View, ByVal innerRow As AKTEST19ST01Table.AKTEST19ST01Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class


    ''' <summary>
    ''' Concrete view over AKTEST20 rows under an AKTE parent row. Its row view adds the combo value
    ''' list maintained below.
    ''' </summary>
    Public Class AKTEST20View
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST20View

        Public Sub New(ByVal mt As AKTEST20Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST20RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST20Table.AKTEST20Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AKTEST20RowView(Me, DirectCast(innerRow, AKTEST20Table.AKTEST20Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST20RowView)
            End Get
        End Property

        Public Class AKTEST20Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST20View.AKTEST20Table

            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Attaches the table under an AKTE table; the protected constructor above it is kept
            ''' for Clone.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST20Table())
            End Function

            ''' <summary>
            ''' Builds the CMERKID child table with this table as its parent. The local variable is
            ''' not used afterwards, so any link to this table comes from passing Me to that
            ''' constructor.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim newtable As AKTEST20View.CMERKIDTable = New AKTEST20View.CMERKIDTable(Me)
            End Sub

            ''' <summary>
            ''' Same dispatch as the other tables here: Nothing gives a view over the whole table,
            ''' the two AKTE forms and this view's own two row forms get matching constructors, and
            ''' anything else goes to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST20View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST20View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST20View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST20RowView Then
                    Return New AKTEST20View(CType(parentRow, AKTEST20RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST20Table.AKTEST20Row Then
                    Return New AKTEST20View(CType(parentRow, AKTEST20Table.AKTEST20Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTEST20Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST20Row)
                End Get
            End Property

            Public Class AKTEST20Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST20View.AKTEST20Table.AKTEST20Row

                Public Sub New(ByVal table As AKTEST20Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view for AKTEST20 rows. Besides the base columns it exposes ComboValues, rebuilt by
        ''' UpdateComboValues whenever certain CMERKID columns change, and a ListData collection.
        ''' </summary>
        Public Class AKTEST20RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST20View.AKTEST20RowView
            Private _ToolTiptext As String
            ''' <summary>
            ''' Created once with the field and never replaced, only cleared and refilled, so a
            ''' binding to ComboValues keeps the same instance and receives the collection's change
            ''' notifications.
            ''' </summary>
            Private _ComboValues As ObjectModel.ObservableCollection(Of KeyValuePair(Of String, String)) = New ObjectModel.ObservableCollection(Of KeyValuePair(Of String, String))
            Private _ListData As ObjectModel.ObservableCollection(Of DataRow)
            ' (a System.Windows.Controls.DataGrid; held as Object, so that the row view's type loads where there is no WPF, as on Mono)
            Private dgListData As Object

            Public Sub New(ByVal container As AKTEST20View, ByVal innerRow As AKTEST20Table.AKTEST20Row)
                MyBase.New(container, innerRow)
                ' ListData starts as an empty collection for each row view; the setter can later
                ' replace it.
                ListData = New ObjectModel.ObservableCollection(Of DataRow)
            End Sub

            Public ReadOnly Property ToolTiptext As String
                Get
                    Return _ToolTiptext
                End Get
            End Property
            ''' <summary>
            ''' Read-only access to the shared list built by UpdateComboValues; each entry holds a
            ''' key and a display text.
            ''' </summary>
            Public ReadOnly Property ComboValues As ObjectModel.ObservableCollection(Of KeyValuePair(Of String, String))
                Get
                    Return _ComboValues
                End Get
            End Property
            ''' <summary>
            ''' Calls the base first so its handling runs before the list is rebuilt. Only the seven
            ''' columns tested below trigger a rebuild; the other columns read by UpdateComboValues,
            ''' VALUE13 to VALUE16, do not trigger one by themselves.
            ''' </summary>
            Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)

                MyBase.OnPropertyChanged(e)

                ' Compares column objects by reference against the parent view's column
                ' properties, so the test depends on View being an AKTEST20View.
                If e.Column Is DirectCast(View, AKTEST20View).CMERKID_VALUEDBColumn _
                    OrElse e.Column Is DirectCast(View, AKTEST20View).CMERKID_VALUE1Column _
                    OrElse e.Column Is DirectCast(View, AKTEST20View).CMERKID_VALUE2Column _
                    OrElse e.Column Is DirectCast(View, AKTEST20View).CMERKID_VALUE3Column _
                    OrElse e.Column Is DirectCast(View, AKTEST20View).CMERKID_VALUE4Column _
                    OrElse e.Column Is DirectCast(View, AKTEST20View).CMERKID_VALUE5Column _
                    OrElse e.Column Is DirectCast(View, AKTEST20View).CMERKID_VALUE6Column Then
                    UpdateComboValues()
                End If

            End Sub
            Public Property ListData As ObjectModel.ObservableCollection(Of DataRow)
                Get
                    Return _ListData
                End Get
                Set(value As ObjectModel.ObservableCollection(Of DataRow))
                    _ListData = value
                End Set
            End Property
            ''' <summary>
            ''' Fills the combo list one of two ways. If VALUE3 and VALUE4 are both non-empty,
            ''' VALUE2 names a table of the document whose rows supply the pairs. Otherwise, if any
            ''' of VALUE2 or VALUE13 to VALUE16 is set, the value chosen by the document's culture
            ''' is parsed as a packed list. If neither case holds, the list stays empty.
            ''' </summary>
            Public Sub UpdateComboValues()
                'sonst wird das combobinding auf newitemplaceholder zurückgesetzt
                Dim s As String = AKTEST20_CMERKVALUE
                _ComboValues.Clear()
                Dim rowview As AKTEST20RowView = Me
                ' Reaches the document through the parent row's table; both DirectCasts throw
                ' InvalidCastException if the table or its document is of another type.
                Dim x As ObroFen.Data.Specialized.ModelTable = DirectCast(ParentRow.Table, ObroFen.Data.Specialized.ModelTable)
                Dim doc As AKTEDocument = DirectCast(x.Document, AKTEDocument)
                ' The firm number indexes the environment lookup in the second branch, and the
                ' culture string chooses which language entry is used.
                Dim fi As Int32 = doc.Firm
                Dim currentculture As String = doc.CurrentCulture
                ' IsNullOrEmpty here treats empty strings as missing, while the ElseIf below only
                ' tests for Nothing, so an empty VALUE2 still enters the second branch.
                If Not String.IsNullOrEmpty(rowview.CMERKID_VALUE3) AndAlso Not String.IsNullOrEmpty(rowview.CMERKID_VALUE4) Then
                    Dim searchtable As ObroFen.Data.ModelTable = DirectCast(x, ObroFen.Data.ModelTable)
                    Dim sea As ObroFen.Data.ModelRowBase
                    Dim dt As String = rowview.CMERKID_VALUE2
                    If searchtable IsNot Nothing Then
                        ' Looks up a table by the name held in VALUE2; if no table is found, the
                        ' list stays empty.
                        Dim tar As ObroFen.Data.ModelTable = doc.Tables.Value(dt)
                        If tar IsNot Nothing Then
                            For Each sea In tar.Rows
                                ' Uses the row's first column as the key and its second as the
                                ' display text; CStr throws InvalidCastException for a value that
                                ' cannot be converted to a string.
                                _ComboValues.Add(New KeyValuePair(Of String, String)(CStr(sea.Item(0)), CStr(sea.Item(1))))
                            Next
                        End If
                    End If
                ElseIf Not rowview.CMERKID_VALUE2 Is Nothing OrElse Not rowview.CMERKID_VALUE13 Is Nothing OrElse
                  Not rowview.CMERKID_VALUE14 Is Nothing OrElse Not rowview.CMERKID_VALUE15 Is Nothing OrElse
                  Not rowview.CMERKID_VALUE16 Is Nothing Then
                    ' Maps each language code from the firm's environment entry to the column
                    ' holding that language's packed list: SPRSLEL01 to VALUE2, and SPRSLEL02 to
                    ' SPRSLEL05 to VALUE13 to VALUE16.
                    Dim niveautable As Dictionary(Of String, String) = New Dictionary(Of String, String)
                    ' Dictionary.Add throws ArgumentException if two of the five codes are equal,
                    ' and ArgumentNullException if a code is Nothing, so the five codes must be
                    ' distinct and set.
                    niveautable.Add(PO7DataClassLibrary.ValidationSupport.VlHlp.Environment.K000(fi).SPRSLEL01, rowview.CMERKID_VALUE2)
                    niveautable.Add(PO7DataClassLibrary.ValidationSupport.VlHlp.Environment.K000(fi).SPRSLEL02, rowview.CMERKID_VALUE13)
                    niveautable.Add(PO7DataClassLibrary.ValidationSupport.VlHlp.Environment.K000(fi).SPRSLEL03, rowview.CMERKID_VALUE14)
                    niveautable.Add(PO7DataClassLibrary.ValidationSupport.VlHlp.Environment.K000(fi).SPRSLEL04, rowview.CMERKID_VALUE15)
                    niveautable.Add(PO7DataClassLibrary.ValidationSupport.VlHlp.Environment.K000(fi).SPRSLEL05, rowview.CMERKID_VALUE16)
                    ' Only two cultures are handled: de-DE reads the entry keyed "D" and en-GB the
                    ' entry keyed "E". For any other culture, or a missing key, the list stays
                    ' empty.
                    If currentculture = "de-DE" Then
                        If niveautable.ContainsKey("D") Then
                            AddKullerItemsToComboBox(niveautable.Item("D"))
                        End If
                    ElseIf currentculture = "en-GB" Then
                        If niveautable.ContainsKey("E") Then
                            AddKullerItemsToComboBox(niveautable.Item("E"))
                        End If
                    End If
                End If
                ' Runs after both branches, including when nothing was added, so the saved value
                ' is always written back.
                AKTEST20_CMERKVALUE = s
            End Sub

            ''' <summary>
            ''' Splits a packed string on the separator "¤" and turns each piece into a pair whose
            ''' first three characters, with spaces removed, are the key and whose remainder is the
            ''' text. For example "A1 First¤B2 Second" gives ("A1", "First") and ("B2", "Second").
            ''' </summary>
            Private Sub AddKullerItemsToComboBox(ByVal cmerkidber As String)

                ' A missing value for the chosen language adds nothing, leaving the list cleared.
                If cmerkidber Is Nothing Then Exit Sub
                Dim liste() As String
                Dim p0 As String = "¤"
                ' RemoveEmptyEntries drops empty pieces, so doubled or trailing separators add no
                ' blank entries.
                liste = cmerkidber.Split(New String() {p0}, StringSplitOptions.RemoveEmptyEntries)
                Dim x As String
                For Each x In liste
                    ' Each piece must be at least three characters long, or Substring throws
                    ' ArgumentOutOfRangeException. Removing the spaces lets a key shorter than
                    ' three characters, padded with spaces, come out as just its characters.
                    Dim n As String = x.Substring(0, 3).Replace(" ", "")
                    ' Keeps everything after the first three characters unchanged, including any
                    ' leading spaces.
                    Dim v As String = x.Remove(0, 3)
                    _ComboValues.Add(New KeyValuePair(Of String, String)(n, v))
                Next

            End Sub
        End Class
    End Class


    ''' <summary>
    ''' Concrete view over AKTEST21 rows under an AKTE parent row; it follows the same pattern as
    ''' the views above and adds no row view behaviour.
    ''' </summary>
    Public Class AKTEST21View
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST21View

        Public Sub New(ByVal mt As AKTEST21Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST21RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST21Table.AKTEST21Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AKTEST21RowView(Me, DirectCast(innerRow, AKTEST21Table.AKTEST21Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST21RowView)
            End Get
        End Property

        Public Class AKTEST21Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST21View.AKTEST21Table

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST21Table())
            End Function

            ''' <summary>
            ''' Builds the BMERKID child table with this table as parent; as in AKTEST20, the local
            ''' is not used afterwards.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim newtable As AKTEST21View.BMERKIDTable = New AKTEST21View.BMERKIDTable(Me)
            End Sub

            ''' <summary>
            ''' Dispatches on the parent's runtime type exactly as the AKTEST20 table does, with
            ''' this view's own row types as the last two cases.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST21View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST21View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST21View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST21RowView Then
                    Return New AKTEST21View(CType(parentRow, AKTEST21RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST21Table.AKTEST21Row Then
                    Return New AKTEST21View(CType(parentRow, AKTEST21Table.AKTEST21Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTEST21Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST21Row)
                End Get
            End Property

            Public Class AKTEST21Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST21View.AKTEST21Table.AKTEST21Row

                Public Sub New(ByVal table As AKTEST21Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view produced by AKTEST21View.NewRow(innerRow); it only forwards its arguments to
        ''' the base.
        ''' </summary>
        Public Class AKTEST21RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST21View.AKTEST21RowView

            Public Sub New(ByVal container As AKTEST21View, ByVal innerRow As AKTEST21Table.AKTEST21Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Concrete view over AKTEST22 rows under an AKTE parent row. Unlike the AKTEST20, AKTEST21 and
    ''' AKTEST23 tables, its table does not override CreateChildTables.
    ''' </summary>
    Public Class AKTEST22View
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST22View

        Public Sub New(ByVal mt As AKTEST22Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST22RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST22Table.AKTEST22Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Same wrapping as the other views, so an inner row of another type throws
        ''' InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AKTEST22RowView(Me, DirectCast(innerRow, AKTEST22Table.AKTEST22Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST22RowView)
            End Get
        End Property

        Public Class AKTEST22Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST22View.AKTEST22Table

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The protected parameterless constructor exists for this call, which hands the new
            ''' instance to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST22Table())
            End Function

            ''' <summary>
            ''' Nothing gives a view over the whole table, the AKTE and AKTEST22 row forms get
            ''' matching constructors, and any other parent type goes to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST22View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST22View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST22View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST22RowView Then
                    Return New AKTEST22View(CType(parentRow, AKTEST22RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST22Table.AKTEST22Row Then
                    Return New AKTEST22View(CType(parentRow, AKTEST22Table.AKTEST22Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTEST22Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST22Row)
                End Get
            End Property

            Public Class AKTEST22Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST22View.AKTEST22Table.AKTEST22Row

                Public Sub New(ByVal table As AKTEST22Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view produced by AKTEST22View.NewRow(innerRow); it only forwards its arguments to
        ''' the base.
        ''' </summary>
        Public Class AKTEST22RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST22View.AKTEST22RowView

            Public Sub New(ByVal container As AKTEST22View, ByVal innerRow As AKTEST22Table.AKTEST22Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Concrete view over AKTEST23 rows under an AKTE parent row; it follows the same pattern and
    ''' adds a MENGEID child table.
    ''' </summary>
    Public Class AKTEST23View
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST23View

        Public Sub New(ByVal mt As AKTEST23Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST23RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As AKTEST23Table.AKTEST23Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AKTEST23RowView(Me, DirectCast(innerRow, AKTEST23Table.AKTEST23Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST23RowView)
            End Get
        End Property

        Public Class AKTEST23Table
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST23View.AKTEST23Table

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST23Table())
            End Function

            ''' <summary>
            ''' Builds the MENGEID child table with this table as parent; the local is not used
            ''' afterwards.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim newtable As AKTEST23View.MENGEIDTable = New AKTEST23View.MENGEIDTable(Me)
            End Sub

            ''' <summary>
            ''' Dispatches on the parent's runtime type the same way as the other tables, falling
            ''' back to the base for unlisted types.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST23View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST23View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST23View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST23RowView Then
                    Return New AKTEST23View(CType(parentRow, AKTEST23RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST23Table.AKTEST23Row Then
                    Return New AKTEST23View(CType(parentRow, AKTEST23Table.AKTEST23Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates the concrete row and runs it through InitRow, matching the type that RowType
            ''' reports below.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTEST23Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST23Row)
                End Get
            End Property

            Public Class AKTEST23Row
                Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST23View.AKTEST23Table.AKTEST23Row

                Public Sub New(ByVal table As AKTEST23Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view produced by AKTEST23View.NewRow(innerRow); it only forwards its container and
        ''' inner row to the base.
        ''' </summary>
        Public Class AKTEST23RowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST23View.AKTEST23RowView

            Public Sub New(ByVal container As AKTEST23View, ByVal innerRow As AKTEST23Table.AKTEST23Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
#End Region

End Namespace
