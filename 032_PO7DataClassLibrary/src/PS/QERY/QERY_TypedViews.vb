' Typed document, view, table and row classes cover the QERY document, its nested QERYST01 entries
' and their FILT children, each overriding the base factories so tables create typed rows and
' views wrap them in typed row views. The table tree runs QERYTable, then QERYST01Table, then
' FILTTable, then FILT_VALUEST00Table, built through CreateChildTables. CreateView picks a view
' constructor from the runtime type of the parent row. QERYST01 rows relate to each other through
' a GUID to PARENTGUID self relation. Row views use the document's Context and IsReadOnly to
' decide when help texts appear, and refresh them when the document raises ReadOnlyChanged.
' Caption texts stored as XML fragments are exposed as extra bindable properties.
Option Explicit On
Option Infer Off
Option Strict On

Imports PatConstants
Imports ObroFen.ComponentModel
Imports Csv5File
Imports ObroFen.Data.Specialized.Interfaces
Imports System.Windows
Imports System.ComponentModel

Namespace PS.QERY
  ''' <summary>
  ''' QERYST01View and its row views compare Document.Context against PS.QERYADMIN to switch
  ''' behaviour between these contexts.
  ''' </summary>
  <ModelDocumentAttribute("PS.QERY")> _
  <ModelDocumentAttribute("PS.QERYADMIN")> _
  <ModelDocumentAttribute("PS.QERYADMIN")> _
  Public Class QERYDocument
    Inherits BaseTypes.PS.QERY.QERYDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
      Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function

    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
      ' The main row container is a top-level QERYView, which creates its own QERYTable for this
      ' document.
      Return New QERYView(Me)
    End Function
    ''' <summary>
    ''' Field initialisers run during construction before the rest of the constructor body, so
    ''' GetDispatcher is called before ApartmentState is set to STA.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher = GetDispatcher()
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher
      Get
        Return _Dispatcher
      End Get
    End Property
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property
    Public Sub New()
      MyBase.ApartmentState = System.Threading.ApartmentState.STA
    End Sub
    ''' <summary>
    ''' Row views that have already read their Document property are subscribed and re-announce
    ''' their help text properties. Call this after IsReadOnly changes, because their getters read
    ''' IsReadOnly again when notified.
    ''' </summary>
    Public Sub DoReadOnlyChanged()
      RaiseEvent ReadOnlyChanged(Me, EventArgs.Empty)
    End Sub
    Public Event ReadOnlyChanged(ByVal sender As Object, ByVal e As EventArgs)
  End Class
  Public Class QERYView
    Inherits BaseTypes.PS.QERY.QERYView

    Public Sub New(ByVal document As QERYDocument)
      Me.New(New QERYTable(document))
    End Sub
    Public Sub New(ByVal mt As QERYTable)
      MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As QERYRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QERYTable.QERYRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' Wraps the inner table row in a typed row view; a row of another type makes the cast throw
      ' InvalidCastException.
      Return New QERYRowView(Me, CType(innerRow, QERYTable.QERYRow))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(QERYRowView)
      End Get
    End Property

    Public Class QERYTable
      Inherits BaseTypes.PS.QERY.QERYView.QERYTable

      Protected Sub New()
        MyBase.New()
      End Sub
      Public Sub New(ByVal document As QERYDocument)
        MyBase.New(document)
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone copies this table into the empty instance from the protected constructor.
        Return MyBase.InitClone(New QERYTable())
      End Function
      Protected Overrides Sub CreateChildTables()
        ' Child tables are attached by constructing them with this table as parent, and the locals
        ' are not read afterwards. QERYST01Table in turn adds FILTTable, which adds
        ' FILT_VALUEST00Table.
        Dim DummyQERYST01 As New QERYST01View.QERYST01Table(Me)
        Dim DummyQERYST02 As New QERYST02View.QERYST02Table(Me)
        Dim Dummy09 As New QERYView.USERDATAENIDBERTable(Me)
        Dim DummyUser As New QERYView.USERDATZUIDBERTable(Me)
        Dim DummyContext As New BaseTypes.PS.QERY.QERYView.CONTEXTTable(Me)
        Dim DummyListTypeList As New BaseTypes.PS.QERY.QERYView.LISTBILDTable(Me)
        Dim DummyUserId As New BaseTypes.PS.QERY.QERYView.USERIDTable(Me)
      End Sub
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' Both arguments are ignored, so the result is always a top-level view over this table.
        Return New QERYView(Me)
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New QERYRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(QERYRow)
        End Get
      End Property

      Public Class QERYRow
        Inherits BaseTypes.PS.QERY.QERYView.QERYTable.QERYRow
        Public Sub New(ByVal table As QERYTable)
          MyBase.New(table)
        End Sub
        Protected Overrides Function CreateSelfRelationView(ByVal selfRelation As ObroFen.Data.ModelRelation) As ObroFen.Data.ModelView
          ' Chooses the view type from the relation's child table: a QERYTable child gets a
          ' QERYView and a QERYST01Table child gets a QERYST01View. Any other child table falls
          ' back to the base, and a missing relation gives Nothing.
          If (selfRelation Is Nothing) Then
            Return Nothing
          ElseIf TypeOf selfRelation.ChildTable Is QERYTable Then
            Return New QERYView(Me, selfRelation)
          ElseIf TypeOf selfRelation.ChildTable Is QERYST01View.QERYST01Table Then
            Return New QERYST01View(Me, selfRelation)
          Else
            Return MyBase.CreateSelfRelationView(selfRelation)
          End If
        End Function

      End Class
    End Class

    Public Class QERYRowView
      Inherits BaseTypes.PS.QERY.QERYView.QERYRowView
      Public Sub New(ByVal container As QERYView, ByVal innerRow As QERYTable.QERYRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class
  Public Class QERYST01View
    Inherits BaseTypes.PS.QERY.QERYST01View

    Public Sub New(ByVal mt As QERYST01Table)
      MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As QERYView.QERYRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QERYView.QERYTable.QERYRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QERYST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QERYST01Table.QERYST01Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New QERYST01RowView(Me, CType(innerRow, QERYST01Table.QERYST01Row))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(QERYST01RowView)
      End Get
    End Property
    Public Sub LoadedHandler(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Loaded
      ' Outside PS.QERYADMIN, each row whose own QERYST01_EXAMPLE or QERYST01_HINT is empty takes
      ' the non-empty EXAMPLE or HINT value. In the admin context the own fields stay empty, which
      ' is the condition EXAMPLE_HELPTEXT and HINT_HELPTEXT need to show the inherited text.
      If MyBase.Document.Context <> "PS.QERYADMIN" Then
        For Each row As QERYST01RowView In MyBase.Rows
          ' Example: with QERYST01_EXAMPLE empty and EXAMPLE = "A", QERYST01_EXAMPLE becomes "A";
          ' if QERYST01_EXAMPLE already holds "B", it keeps "B".
          If String.IsNullOrEmpty(row.QERYST01_EXAMPLE) AndAlso Not String.IsNullOrEmpty(row.EXAMPLE) Then
            row.QERYST01_EXAMPLE = row.EXAMPLE
          End If
          If String.IsNullOrEmpty(row.QERYST01_HINT) AndAlso Not String.IsNullOrEmpty(row.HINT) Then
            row.QERYST01_HINT = row.HINT
          End If
        Next
      End If
    End Sub
    Protected Overrides Function CreateRowCollection() As ObroFen.Data.Collections.ModelRowCollection
      Return New ObroFen.Data.ModelView.SelfRelationModelRowViewCollection(Me)
    End Function

    Public Class QERYST01Table
      Inherits BaseTypes.PS.QERY.QERYST01View.QERYST01Table

      Protected Sub New()
        MyBase.New()
      End Sub
      Public Sub New(ByVal parentTable As QERYView.QERYTable)
        MyBase.New(parentTable)
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New QERYST01Table())
      End Function
      Protected Overrides Sub CreateChildTables()
        Dim DummyFILT As New FILTView.FILTTable(Me)
      End Sub
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' Dispatches on the parent row's runtime type to the matching constructor overload. With
        ' no parent row the view covers the whole table, and unknown parent types go to the base
        ' implementation. Row views are tested before the table rows they wrap.
        If parentRow Is Nothing Then
          Return New QERYST01View(Me)
        ElseIf TypeOf parentRow Is QERYView.QERYRowView Then
          Return New QERYST01View(CType(parentRow, QERYView.QERYRowView), parentRelation)
        ElseIf TypeOf parentRow Is QERYView.QERYTable.QERYRow Then
          Return New QERYST01View(CType(parentRow, QERYView.QERYTable.QERYRow), parentRelation)
        ElseIf TypeOf parentRow Is QERYST01RowView Then
          Return New QERYST01View(CType(parentRow, QERYST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is QERYST01Table.QERYST01Row Then
          Return New QERYST01View(CType(parentRow, QERYST01Table.QERYST01Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New QERYST01Row(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(QERYST01Row)
        End Get
      End Property
      ''' <summary>
      ''' Name of the relation that links QERYST01 rows to other QERYST01 rows.
      ''' </summary>
      Friend Const csSelfRelation As String = "QERYST01_QERYST01"
      Protected Overrides Sub InitClass()
        ' The base initialisation runs first. The relation then links this table's GUID column to
        ' the QERYST01 PARENTGUID column, so a row whose PARENTGUID equals another row's GUID is
        ' related to that row.
        MyBase.InitClass()
        MyBase.CreateRelation(csSelfRelation, MyBase.Columns.Column("GUID"), MyBase.Column("QERYST01", "PARENTGUID"), False)
      End Sub

      Public Class QERYST01Row
        Inherits BaseTypes.PS.QERY.QERYST01View.QERYST01Table.QERYST01Row
        Public Sub New(ByVal table As QERYST01Table)
          MyBase.New(table)
        End Sub
        Protected Overrides Function CreateSelfRelationView(ByVal selfRelation As ObroFen.Data.ModelRelation) As ObroFen.Data.ModelView
          ' Only self relations whose child table is a QERYST01Table get a QERYST01View built from
          ' this row. Other relations go to the base, and Nothing yields Nothing.
          If (selfRelation Is Nothing) Then
            Return Nothing
          ElseIf TypeOf selfRelation.ChildTable Is QERYST01View.QERYST01Table Then
            Return New QERYST01View(Me, selfRelation)
          Else
            Return MyBase.CreateSelfRelationView(selfRelation)
          End If
        End Function
        Public Interface IObserver
          Inherits ObroFen.Data.ModelRow.IObserver
          ''' <summary>
          ''' Callback for a property change whose value is a QERYST01View; QERYST01RowView
          ''' implements it and re-raises the change.
          ''' </summary>
          Sub OnChildQeryST01ViewChanged(ByVal sender As QERYST01View.QERYST01Table.QERYST01Row, ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of QERYST01View))
        End Interface

      End Class
    End Class

    Public Class QERYST01RowView
      Inherits BaseTypes.PS.QERY.QERYST01View.QERYST01RowView
      Implements QERYST01View.QERYST01Table.QERYST01Row.IObserver
      Public Sub New(ByVal container As QERYST01View, ByVal innerRow As QERYST01Table.QERYST01Row)
        MyBase.New(container, innerRow)
      End Sub

      ''' <summary>
      ''' This field is assigned only on the first read of Document. As a result, ReadOnlyChanged
      ''' reaches only row views whose Document was read at least once, for instance by a help text
      ''' getter.
      ''' </summary>
      Private WithEvents _doc As QERYDocument
      Private Sub ReadOnlyChangedHandler(ByVal sender As Object, ByVal e As EventArgs) Handles _doc.ReadOnlyChanged
        ' The old value is passed as an empty string. The new value comes from the getters, which
        ' evaluate IsReadOnly and Context again.
        OnPropertyChanged(Of String)("HINT_HELPTEXT", "", HINT_HELPTEXT)
        OnPropertyChanged(Of String)("EXAMPLE_HELPTEXT", "", EXAMPLE_HELPTEXT)
      End Sub
      Private ReadOnly Property Document As QERYDocument
        Get
          If _doc Is Nothing Then
            ' Cached from the owning QERYST01View's document; DirectCast throws if that document
            ' is not a QERYDocument.
            _doc = DirectCast(CType(Me.View, QERYST01View).Document, QERYDocument)
          End If
          Return _doc
        End Get
      End Property

      Public ReadOnly Property EXAMPLE_HELPTEXT As String
        Get
          ' Returns the inherited EXAMPLE only in a read-only PS.QERYADMIN document when the row's
          ' own example is empty; otherwise it returns Nothing.
          If (Document.IsReadOnly AndAlso Document.Context = "PS.QERYADMIN" AndAlso String.IsNullOrEmpty(Me.QERYST01_EXAMPLE)) Then
            Return EXAMPLE
          Else
            Return Nothing
          End If
        End Get
      End Property
      Public ReadOnly Property HINT_HELPTEXT As String
        Get
          ' Applies only in a read-only PS.QERYADMIN document. A non-empty own QERYST01_HINT gives
          ' Nothing; otherwise HINT is parsed as XAML for a FlowDocument, and that document's Tag
          ' is returned as text.
          If (Document.IsReadOnly AndAlso Document.Context = "PS.QERYADMIN") Then
            Dim html As String = Me.QERYST01_HINT
            If String.IsNullOrEmpty(html) Then
              html = HINT
            Else
              Return Nothing
            End If
            If Not String.IsNullOrEmpty(html) Then
              Try
                ' Example: a HINT holding a FlowDocument element with Tag="Tip" returns "Tip".
                ' Text that does not parse, or a root that is not a FlowDocument, lands in the
                ' Catch and yields Nothing.
                Return CStr(CType(Windows.Markup.XamlReader.Parse(html), Windows.Documents.FlowDocument).Tag)
              Catch ex As Exception
                'nop
              End Try
              Return Nothing
            End If
          End If
          Return Nothing
        End Get
      End Property


      Public ReadOnly Property FiltIsRestricted As Boolean
        Get
          ' True when the row reached through the container's FilterNameColumn has a non-zero
          ' RowConstraints value.
          Return (GetRow(CType(MyBase.Container, QERYST01View).FilterNameColumn).RowConstraints <> 0)
        End Get
      End Property
      Private Sub QERYST01View_QERYST01Row_IObserver_OnChildQeryST01ViewChanged(ByVal sender As QERYST01View.QERYST01Table.QERYST01Row, ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of QERYST01View)) Implements QERYST01View.QERYST01Table.QERYST01Row.IObserver.OnChildQeryST01ViewChanged
        ' Re-raises the child's change from this row view, using event arguments copied for the
        ' sender row.
        Me.OnPropertyChanged(e.Copy(sender))
      End Sub
      Protected Overrides Function GetProperties(ByVal attributes() As Attribute) As PropertyDescriptorCollection
        ' CaptionBer holds XML elements without a single root; wrapping them in an xml element
        ' makes them loadable. Each top-level element then becomes an extra property named after
        ' it. Example: "<de>A</de><en>B</en>" adds properties de and en with values A and B. An
        ' item of Nothing gives "<xml></xml>" and no extra properties, and malformed text makes
        ' LoadXml throw.
        Dim pdc As PropertyDescriptorCollection = MyBase.GetProperties(attributes)
        Dim xmlString As String = CStr(Me.Item("CaptionBer"))
        Dim xml As System.Xml.XmlDocument = New System.Xml.XmlDocument()
        xml.LoadXml("<xml>" & xmlString & "</xml>")
        For Each node As System.Xml.XmlNode In xml.SelectNodes("/xml/*")
          ' All descriptors from one call share one XmlDocument, so a write through one descriptor
          ' is seen by the others and by the serialized CaptionBer.
          pdc.Add(New CaptionBerDescriptor(node.Name, Me, xml))
        Next
        Return pdc
      End Function

      Public Class CaptionBerDescriptor
        Inherits PropertyDescriptor
        ''' <summary>
        ''' The component arguments of GetValue and SetValue are ignored: reads use _xml and writes
        ''' go to this row.
        ''' </summary>
        Private _row As QERYST01RowView = Nothing
        Private _xml As System.Xml.XmlDocument = Nothing
        Public Sub New(ByVal name As String, ByVal row As QERYST01RowView, ByVal xml As System.Xml.XmlDocument)
          MyBase.New(name, Nothing)
          _row = row
          _xml = xml
        End Sub
        Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
          Return False
        End Function
        Public Overrides ReadOnly Property ComponentType() As System.Type
          Get
            Return GetType(Object)
          End Get
        End Property
        Public Overrides Function GetValue(ByVal component As Object) As Object
          ' Returns the inner text of the first element with this name found anywhere in the
          ' shared document.
          Return _xml.SelectSingleNode("//" & MyBase.Name).InnerText
        End Function
        Public Overrides ReadOnly Property IsReadOnly() As Boolean
          Get
            Return False
          End Get
        End Property
        Public Overrides ReadOnly Property PropertyType() As System.Type
          Get
            Return GetType(String)
          End Get
        End Property
        Public Overrides Sub ResetValue(ByVal component As Object)
        End Sub
        Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
          ' Nothing is stored as empty text. The element text is updated in the shared document,
          ' then the whole document is serialized, the xml wrapper tags are stripped, and the
          ' result is written back to the row's CaptionBer item.
          If value Is Nothing Then
            value = ""
          End If
          _xml.SelectSingleNode("//" & MyBase.Name).InnerText = value.ToString()
          _row.Item("CaptionBer") = _xml.OuterXml.Replace("<xml>", "").Replace("</xml>", "")
        End Sub
        Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
          Return False
        End Function
      End Class
    End Class
  End Class
  Public Class FILTView
    Inherits BaseTypes.PS.QERY.FILTView

    Public Sub New(ByVal mt As FILTTable)
      MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As QERYST01View.QERYST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As QERYST01View.QERYST01Table.QERYST01Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FILTView.FILTRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FILTView.FILTTable.FILTRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New FILTRowView(Me, CType(innerRow, FILTTable.FILTRow))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(FILTRowView)
      End Get
    End Property

    Public Class FILTTable
      Inherits BaseTypes.PS.QERY.FILTView.FILTTable

      Protected Sub New()
        MyBase.New()
      End Sub
      Public Sub New(ByVal parentTable As QERYST01View.QERYST01Table)
        MyBase.New(parentTable)
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New FILTTable())
      End Function
      Protected Overrides Sub CreateChildTables()
        ' FILT_VALUEST00Table is attached as the child of this table through its constructor.
        Dim DummyFilterValue As New FILT_VALUEST00View.FILT_VALUEST00Table(Me)
      End Sub
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' Same dispatch as QERYST01Table.CreateView, one level down. QERYST01 parent rows or row
        ' views and FILT parent rows or row views each select their own constructor, and an absent
        ' parent gives a view over the whole table.
        If parentRow Is Nothing Then
          Return New FILTView(Me)
        ElseIf TypeOf parentRow Is QERYST01View.QERYST01RowView Then
          Return New FILTView(CType(parentRow, QERYST01View.QERYST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is QERYST01View.QERYST01Table.QERYST01Row Then
          Return New FILTView(CType(parentRow, QERYST01View.QERYST01Table.QERYST01Row), parentRelation)
        ElseIf TypeOf parentRow Is FILTView.FILTRowView Then
          Return New FILTView(CType(parentRow, FILTView.FILTRowView), parentRelation)
        ElseIf TypeOf parentRow Is FILTView.FILTTable.FILTRow Then
          Return New FILTView(CType(parentRow, FILTView.FILTTable.FILTRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New FILTRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(FILTRow)
        End Get
      End Property

      Public Class FILTRow
        Inherits BaseTypes.PS.QERY.FILTView.FILTTable.FILTRow
        Public Sub New(ByVal table As FILTTable)
          MyBase.New(table)
        End Sub

      End Class
    End Class

    Public Class FILTRowView
      Inherits BaseTypes.PS.QERY.FILTView.FILTRowView
      Public Sub New(ByVal container As FILTView, ByVal innerRow As FILTTable.FILTRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class
End Namespace
