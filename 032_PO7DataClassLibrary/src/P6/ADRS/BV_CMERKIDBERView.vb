' Binds rows of one table under the ADRS document to a GUI and gives each row view a list of key
' and text pairs for a combo box. The view wraps each table row in a row view through NewRow, and
' the table's CreateView picks the view constructor that matches the type of the parent row. When
' a row's BV_CMERKIDBER_IDDB changes, UpdateComboValues finds the matching row of the document's
' MdK096Akte table and fills ComboValues. The entries come either from that row's child value rows
' in the current language, or from a separate document whose rows are read as id and text columns.
' That separate document is requested through the LoadK096AkteFremdTab event, and the list is
' rebuilt once it reports Loaded.
Namespace P6.ADRS

  Public Class BV_CMERKIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_CMERKIDBERView

#Region "Constructors"
    ''' <summary>
    ''' CreateView uses this constructor when it is given no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_CMERKIDBERView.BV_CMERKIDBERTable)
      MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' These four parent-row overloads let CreateView pass a parent that is either a row view or a
    ''' raw table row, of the ADRS type or of this same type, together with the relation that links
    ''' it to this view.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_CMERKIDBERView.BV_CMERKIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
#End Region ' Constructors

#Region "TableModel Properties"
    ''' <summary>
    ''' True marks this view as usable for GUI binding.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
    ''' <summary>
    ''' Wraps the inner table row in this library's row view, so rows read through the view carry
    ''' ComboValues and the combo logic; the cast fails for any other row type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_CMERKIDBERView.BV_CMERKIDBERRowView(Me, CType(innerRow, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_CMERKIDBERView.BV_CMERKIDBERRowView)
      End Get
    End Property
#End Region ' TableModel Properties

    ''' <summary>
    ''' The table level, whose rows are what the row views wrap.
    ''' </summary>
    Public Class BV_CMERKIDBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_CMERKIDBERView.BV_CMERKIDBERTable

#Region "ModelTable Interface"
      ''' <summary>
      ''' Parameterless so Clone can build an empty instance and let InitClone fill it.
      ''' </summary>
      Protected Sub New()
      End Sub
      Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
        MyBase.New(parentTable)
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_CMERKIDBERView.BV_CMERKIDBERTable())
      End Function

#End Region ' ModelTable Interface

#Region "ModelTable Properties"
      ''' <summary>
      ''' The child tables are kept in locals that are never read, so any effect of this method
      ''' comes from their constructors, which receive this table.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim childTable0 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_CMERKIDBERView.CMERKIDBERTable(Me)
        Dim childTable1 As New PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_CMERKIDBERView.CMERKDTIDBERTable(Me)

      End Sub
      ''' <summary>
      ''' Chooses a view constructor by the runtime type of the parent row.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' With no parent row, the view is built straight over this table.
        If parentRow Is Nothing Then Return New BV_CMERKIDBERView(Me)
        If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New BV_CMERKIDBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
        If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New BV_CMERKIDBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        If TypeOf parentRow Is BV_CMERKIDBERView.BV_CMERKIDBERRowView Then Return New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERRowView), parentRelation)
        If TypeOf parentRow Is BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow Then Return New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow), parentRelation)
        ' A parent of any other type is left to the base class.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' InitRow finishes setting up the row, so callers get this library's row type rather than
      ''' the base one.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return MyBase.InitRow(New BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
        End Get
      End Property
#End Region ' ModelTable Properties

      Public Class BV_CMERKIDBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow

        Public Sub New(ByVal table As BV_CMERKIDBERView.BV_CMERKIDBERTable)
          MyBase.New(table)
        End Sub
      End Class

    End Class 'BV_CMERKIDBERTable

    ''' <summary>
    ''' A row view that, besides the base columns, keeps a combo list tied to the current
    ''' BV_CMERKIDBER_IDDB.
    ''' </summary>
    Public Class BV_CMERKIDBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_CMERKIDBERView.BV_CMERKIDBERRowView
      ''' <summary>
      ''' Shadows hides the base member of the same name, and the ComboValues property below returns
      ''' this collection instead. Because it is an ObservableCollection, bound controls see each
      ''' Clear and Add.
      ''' </summary>
      Private Shadows _ComboValues As New System.Collections.ObjectModel.ObservableCollection(Of KeyValuePair(Of String, String))
      Public Overloads ReadOnly Property ComboValues As System.Collections.ObjectModel.ObservableCollection(Of KeyValuePair(Of String, String))
        Get
          Return Me._ComboValues
        End Get
      End Property
      ''' <summary>
      ''' Holds the separate document once the LoadK096AkteFremdTab setter has run; until then it is
      ''' Nothing and the combo list cannot be filled from it.
      ''' </summary>
      Public MdK096AkteFremdTab As ObroFen.Data.Specialized.ModelDocument
      ''' <summary>
      ''' Raised with a context string and a setter; a handler is expected to call the setter with
      ''' the loaded document.
      ''' </summary>
      Public Event LoadK096AkteFremdTab(ByVal DataContext As String, ByVal setter As Action(Of ObroFen.Data.Specialized.ModelDocument))

#Region "Constructors"
      Public Sub New(ByVal container As BV_CMERKIDBERView, ByVal innerRow As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
        MyBase.New(container, innerRow)
      End Sub
#End Region ' Constructors

#Region "RowView Interface"
      ''' <summary>
      ''' The base handler runs first, so the new BV_CMERKIDBER_IDDB value is in place before the
      ''' list is rebuilt.
      ''' </summary>
      Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
        MyBase.OnPropertyChanged(e)
        If e.Column Is DirectCast(Me.View, BV_CMERKIDBERView)._BV_CMERKIDBER_IDDBColumn Then
          Me.UpdateComboValues()
        End If
      End Sub
#End Region ' RowView Interface

#Region "Combo"
      ''' <summary>
      ''' Handles the separate document's Loaded event only once: it rebuilds the list and then
      ''' detaches itself.
      ''' </summary>
      Private Sub MdK096AkteFremdTab_Loaded(ByVal sender As Object, ByVal e As ObroFen.Data.Specialized.ModelDocument.LoadEventArgs(Of ObroFen.Data.Specialized.ModelDocument))
        UpdateComboValues()
        RemoveHandler MdK096AkteFremdTab.Loaded, AddressOf MdK096AkteFremdTab_Loaded
      End Sub
      ''' <summary>
      ''' Rebuilds ComboValues for the current BV_CMERKIDBER_IDDB. The cast fails unless the view's
      ''' document is an ADRSDocument.
      ''' </summary>
      Public Sub UpdateComboValues()
        Dim mdK096Akte As ObroFen.Data.Specialized.ModelDocument = DirectCast(Me.View.Document, ADRSDocument).MdK096Akte
        Dim currentValue As String = Nothing
        ' The stored value is saved before the list is cleared and written back at the end. The
        ' early Return on the event path skips that write.
        If CMERKIDBER_VALUEDB IsNot Nothing Then currentValue = CMERKIDBER_VALUEDB

        Me._ComboValues.Clear()
        If mdK096Akte IsNot Nothing Then
          Dim tableK096 As ObroFen.Data.ModelTable = mdK096Akte.MainView.Table
          ' Looks up rows by the PKEY index using this row's BV_CMERKIDBER_IDDB; only the first
          ' match is used, and with no match the list stays empty.
          Dim rowsK096 As ObroFen.Data.Collections.ModelRowCollection = tableK096.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {tableK096.Columns("PKEY")}).Rows(BV_CMERKIDBER_IDDB)
          If rowsK096.Count > 0 Then
            Dim rowK096 As ObroFen.Data.ModelRow = rowsK096(0)
            ' When KEINEINTRAG is set, an entry with an empty key and the LEEREINTRAG text comes
            ' first, before any other entry.
            If CBool(rowK096("KEINEINTRAG")) Then
              Me._ComboValues.Add(New KeyValuePair(Of String, String)("", Convert.ToString(rowK096("LEEREINTRAG"))))
            End If
            ' FREMDTAB decides the source: rows of the separate document when set, or child rows
            ' of the looked-up row otherwise.
            If CBool(rowK096("FREMDTAB")) Then
              If Me.MdK096AkteFremdTab IsNot Nothing Then
                Dim tableK096Fremd As ObroFen.Data.ModelTable = MdK096AkteFremdTab.MainView.Table
                Dim idfeld As String = CStr(rowK096("IDFELD"))
                Dim bezfeld As String = CStr(rowK096("BEZFELD"))
                Dim whereklausel As String = CStr(rowK096("WHEREKLAUSEL"))
                Dim orderbyklausel As String = CStr(rowK096("ORDERBYKLAUSEL"))
                ' Column names are matched ignoring case; an unknown id column falls back to
                ' column 0.
                Dim colId As ObroFen.Data.ModelColumn = tableK096Fremd.Columns.FirstOrDefault(Function(col) col.Name.Equals(idfeld, StringComparison.InvariantCultureIgnoreCase))
                If colId Is Nothing Then
                  idfeld = tableK096Fremd.Columns(0).Name
                End If
                Dim colDis As ObroFen.Data.ModelColumn = tableK096Fremd.Columns.FirstOrDefault(Function(col) col.Name.Equals(bezfeld, StringComparison.InvariantCultureIgnoreCase))
                ' With no match, the last column's Name is used as the text field.
                If colDis Is Nothing Then
                  bezfeld = tableK096Fremd.Columns(tableK096Fremd.Columns.Count - 1).Name
                End If
                ' Every row of the separate table becomes one entry, keyed by the id column with
                ' the text column as its text.
                For Each rowFremd As ObroFen.Data.ModelRow In tableK096Fremd.Rows
                  Me._ComboValues.Add(New KeyValuePair(Of String, String)(CStr(rowFremd(idfeld)), If(bezfeld = Nothing, Nothing, CStr(rowFremd(bezfeld)))))
                Next
              Else
                ' Requests the document for context "P6." plus TABNAME. The setter stores it and
                ' hooks Loaded, so a later load runs this method again and then takes the branch
                ' above.
                RaiseEvent LoadK096AkteFremdTab(CStr("P6." & rowK096("TABNAME")), Sub(md As ObroFen.Data.Specialized.ModelDocument)
                                                                                    MdK096AkteFremdTab = md
                                                                                    AddHandler MdK096AkteFremdTab.Loaded, AddressOf MdK096AkteFremdTab_Loaded
                                                                                  End Sub)
                ' Leaves the list with at most the empty entry until the separate document loads.
                Return
              End If
            Else
              ' Each child value row becomes one entry, keyed by its IDDB.
              Dim relationKomboWerte As ObroFen.Data.ModelRelation = mdK096Akte.Relations("K096AKTE_BV_COMBOWERTBER")
              For i As Integer = 0 To rowK096.GetChildRows(relationKomboWerte).Count - 1
                Dim vKomboWert As ObroFen.Data.ModelRow = rowK096.GetChildRows(relationKomboWerte)(i)
                Dim tKomboWert As String = Nothing
                ' The language comes from CurrentMULId, or from the default culture's two-letter
                ' name when that is empty, and is turned into one char for comparison.
                Dim sprid As String = DirectCast(Me.View.Document, ADRSDocument).CurrentMULId
                If String.IsNullOrEmpty(sprid) Then sprid = ObroFen.Common.CommonFunctions.DefaultCultureInfo.TwoLetterISOLanguageName
                Dim lang As Char = ObroFen.Common.CommonFunctions.TwoLetterISOLanguageNameToLanguageChar(sprid)
                ' The char is compared in turn with the four language fields of the looked-up row,
                ' and the first that matches picks translation relation 01 to 04. For example, a
                ' match on RT_FIPASPRID2 reads VALUEDB from the COMBOWERTAUSL02BER child row.
                If lang = rowK096("RT_FIPASPRID1") Then
                  tKomboWert = CStr(vKomboWert.GetChildRows(vKomboWert.Table.Relations("BV_COMBOWERTBER_COMBOWERTAUSL01BER")).FirstOrDefault()?("VALUEDB"))
                ElseIf lang = rowK096("RT_FIPASPRID2") Then
                  tKomboWert = CStr(vKomboWert.GetChildRows(vKomboWert.Table.Relations("BV_COMBOWERTBER_COMBOWERTAUSL02BER")).FirstOrDefault()?("VALUEDB"))
                ElseIf lang = rowK096("RT_FIPASPRID3") Then
                  tKomboWert = CStr(vKomboWert.GetChildRows(vKomboWert.Table.Relations("BV_COMBOWERTBER_COMBOWERTAUSL03BER")).FirstOrDefault()?("VALUEDB"))
                ElseIf lang = rowK096("RT_FIPASPRID4") Then
                  tKomboWert = CStr(vKomboWert.GetChildRows(vKomboWert.Table.Relations("BV_COMBOWERTBER_COMBOWERTAUSL04BER")).FirstOrDefault()?("VALUEDB"))
                End If
                ' With no language match, or no text in the translation, the VALUEDB of the base
                ' child row is used.
                If String.IsNullOrEmpty(tKomboWert) Then
                  tKomboWert = CStr(vKomboWert.GetChildRows(vKomboWert.Table.Relations("BV_COMBOWERTBER_COMBOWERTBER")).FirstOrDefault()("VALUEDB"))
                End If
                Me._ComboValues.Add(New KeyValuePair(Of String, String)(CStr(vKomboWert("IDDB")), tKomboWert))
              Next
            End If
          End If
        End If
        ' The saved value is written back only when a value was saved before the rebuild.
        If currentValue IsNot Nothing Then CMERKIDBER_VALUEDB = currentValue
      End Sub
#End Region
    End Class 'BV_CMERKIDBERRowView
  End Class 'BV_CMERKIDBERView
End Namespace
