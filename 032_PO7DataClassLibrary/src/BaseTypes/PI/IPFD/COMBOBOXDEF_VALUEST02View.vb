Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Support

Namespace BaseTypes.PI.IPFD

  ''' <summary>
  ''' automatisch generierte ModelView
  ''' </summary>
  Partial Public Class COMBOBOXDEF_VALUEST02View
    Inherits ObroFen.Data.Specialized.ModelView

    Protected _COMBOBOXDEF_VALUEST02_FarbeColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEST02_EintragColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Konstruktor mit der Table
    ''' </summary>
    Public Sub New(mt As COMBOBOXDEF_VALUEST02Table)
      ' All five constructors pass the same view name, so every view of this class is named alike
      ' whatever its parent.
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
    End Sub

    ''' <summary>
    ''' Konstruktor mit einer übergeordneten RowView
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Konstruktor mit einer übergeordneten Row
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Konstruktor mit einer RowView dieser View
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEF_VALUEST02RowView, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Konstruktor mit einer Row dieser Table
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Spalten der View anlegen
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The key must match the table name given at 118 and 129. CType throws if another table type
      ' is stored under it.
      Dim d As COMBOBOXDEF_VALUEST02Table = CType(_tables.Value("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02Table)
      ' View column names carry the table name as prefix, to keep them apart from the columns of
      ' other tables in the view.
      _COMBOBOXDEF_VALUEST02_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Farbe", d.FarbeColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEST02_FarbeColumn)
      _COMBOBOXDEF_VALUEST02_EintragColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Eintrag", d.EintragColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEST02_EintragColumn)
    End Sub

    ''' <summary>
    ''' Spalte Farbe der View
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEST02_FarbeColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEST02_FarbeColumn
      End Get
    End Property

    ''' <summary>
    ''' Spalte Eintrag der View
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEST02_EintragColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEST02_EintragColumn
      End Get
    End Property

    ''' <summary>
    ''' Neue RowView zu einer Row anlegen
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' The inner row must be a COMBOBOXDEF_VALUEST02Row, otherwise the cast throws.
      Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
    End Function

    ''' <summary>
    ''' Typ des RowView-Objects dieser View
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(COMBOBOXDEF_VALUEST02RowView)
      End Get
    End Property

    ''' <summary>
    ''' Table automatischer ModelTable
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST02Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Spalte Farbe des ComboBox
      ''' </summary>
      Public ReadOnly FarbeColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Spalte Eintrag; Elementeintrag der Comboboxzeile
      ''' </summary>
      Public ReadOnly EintragColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Needs no parent table, so Clone can build an empty copy. The column fields must be set
      ''' before AddColumns runs, because AddColumns adds those same fields.
      ''' </summary>
      Protected Sub New()
        MyBase.New("COMBOBOXDEF_VALUEST02")
        FarbeColumn = New ModelColumn(Of String)("Farbe")
        EintragColumn = New ModelColumn(Of String)("Eintrag")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Konstrukors 
      ''' </summary>
      Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
        MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
        FarbeColumn = New ModelColumn(Of String)("Farbe")
        EintragColumn = New ModelColumn(Of String)("Eintrag")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Klont das Table-Schema einschließlich aller Columns und Relations
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        ' The copy comes from the protected parameterless constructor, so it has no parent table.
        ' InitClone is left to bring over the columns and relations.
        Return MyBase.InitClone(New COMBOBOXDEF_VALUEST02Table())
      End Function

      ''' <summary>
      ''' Spalten hinzufügen
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(FarbeColumn)
        ' ColFunction values are plain strings, so the compiler does not catch a misspelling. This
        ' one marks Farbe as the colour of an entry.
        FarbeColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"
        Columns.Add(EintragColumn)
        ' Marks Eintrag as the item text of an entry.
        EintragColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEM"
        ' The row identity column is the primary key. InitRow copies each new row's RowIdentifier
        ' into it.
        Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
        ' The lookup goes by table name, so this string must equal the name passed to MyBase.New.
        Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
        Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
        Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
        ' This is the order column of the entries within their list.
        Columns.Add(New ModelColumn(Of Integer)("¤RowIndex"))
      End Sub

      ''' <summary>
      ''' View anlegen
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
        ' Without a parent row, the view covers the whole table. Each TypeOf branch selects the
        ' matching typed constructor, and any other type falls back to the base class.
        If parentRow Is Nothing Then
          Return New COMBOBOXDEF_VALUEST02View(Me)
        ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
          Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Initialisiert eine Row nach der Neuanlage
      ''' </summary>
      Protected Overrides Function InitRow(result As ModelRow) As ModelRow
        ' Every row made through NewRow gets its key from its own RowIdentifier. A row built
        ' without InitRow has no key set here.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Neue Row anlegen, initialisieren und zurückgeben
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
      End Function

      ''' <summary>
      ''' Typ des Row-Objects dieser Table
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(COMBOBOXDEF_VALUEST02Row)
        End Get
      End Property

      ''' <summary>
      ''' Art dieser Table
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' Marked as a child table, in line with the constructor that takes the COMBOBOXDEF
          ' parent table.
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' generische Rowklasse
      ''' </summary>
      Public Class COMBOBOXDEF_VALUEST02Row
        Inherits ModelRow

        ''' <summary>
        ''' Konstruktor mit der Tabelle, die die Row enthalten wird
        ''' </summary>
        Public Sub New(table As COMBOBOXDEF_VALUEST02Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Farbe zu einem Dropdown Feld
        ''' </summary>
        Public Property Farbe As String
          Get
            ' _container must be a COMBOBOXDEF_VALUEST02Table, or the cast throws.
            Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Elementeintrag zu einem Dropdown Feld
        ''' </summary>
        Public Property Eintrag As String
          Get
            Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn, value)
          End Set
        End Property

      End Class

    End Class

#Region "Row & View"

    ''' <summary>
    ''' automatische generierte ModelRowView
    ''' </summary>
    Partial Public Class COMBOBOXDEF_VALUEST02RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Farbe zu einem Dropdown Feld
      ''' </summary>
      <DisplayName("Farbe")>
      Public Property COMBOBOXDEF_VALUEST02_Farbe As String
        Get
          ' The column field is set only in CreateColumns. The view must have built its columns
          ' before this property is read.
          Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Elementeintrag zu einem Dropdown Feld
      ''' </summary>
      <DisplayName("Eintrag")>
      Public Property COMBOBOXDEF_VALUEST02_Eintrag As String
        Get
          Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn, value)
        End Set
      End Property

    End Class

#End Region

  End Class

End Namespace
