' Defines a typed data model for GRBEZSINGS5BER records and a view over it that sits beneath K021
' data. The nested table declares eight columns, creates and keys its own rows, and in CreateView
' picks a view constructor from the runtime type of the parent row it receives. The outer view
' builds five columns of its own, each prefixed GRBEZSINGS5BER_ and built over the matching table
' column. It wraps each inner table row in a GRBEZSINGS5BERRowView, whose properties read and
' write through those view columns. CreateColumns finds the table under the name "GRBEZSINGS5BER",
' so that name must match the one the table passes to its base constructor.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Enums


Namespace BaseTypes.P6.K021


  Public Class GRBEZSINGS5BERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Holds the stored columns and creates the typed rows. NewRow sends each new row through
    ''' InitRow so it gets a key, and Clone uses the protected parameterless constructor, so a copy
    ''' is built without a parent table.
    ''' </summary>
    Public Class GRBEZSINGS5BERTable
      Inherits ObroFen.Data.Specialized.ModelTable
#Region "Column definitions"
      ''' <summary>
      ''' PKEY is the only column here flagged IsPKey, and IDX is the only Integer column. Each
      ''' column is created by its field initializer, which VB runs right after MyBase.New, so all
      ''' eight exist before AddColumns adds them.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#End Region


#Region "Construction"

      ''' <summary>
      ''' Parentless constructor, used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("GRBEZSINGS5BER")

        ' AddColumns runs before InitClass, so the Columns collection already holds all eight
        ' columns in declaration order (PKEY at 0, VALUEDB at 7) when InitClass runs.
        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' Attaches the table under a K021 table. Both constructors pass the same table name, which
      ''' the view later uses as its lookup key.
      ''' </summary>
      Public Sub New(ByVal parentTable As K021View.K021Table)
        MyBase.New("GRBEZSINGS5BER", parentTable)

        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' Builds an empty instance of this same type and passes it to InitClone, so the clone keeps
      ''' the typed column fields and row type rather than being a plain ModelTable.
      ''' </summary>
      Public Overloads Overrides Function Clone() As ObroFen.Data.ModelTable

        Return Me.InitClone(New GRBEZSINGS5BERView.GRBEZSINGS5BERTable)

      End Function

      ''' <summary>
      ''' The order of these Add calls sets the column order, so reordering them shifts each
      ''' column's position in Columns.
      ''' </summary>
      Protected Sub AddColumns()
#Region "Add Columns"
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)
#End Region
      End Sub
      ''' <summary>
      ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives a top-level
      ''' view over this table. A K021 row or row view gives a child view under that parent, and a
      ''' GRBEZSINGS5BER row or row view gives a view nested under a row of the same kind.
      ''' parentRelation is passed through unchanged.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        If parentRow Is Nothing Then
          Return New GRBEZSINGS5BERView(Me)
        ElseIf TypeOf parentRow Is K021View.K021RowView Then
          Return New GRBEZSINGS5BERView(CType(parentRow, K021View.K021RowView), parentRelation)
        ElseIf TypeOf parentRow Is K021View.K021Table.K021Row Then
          Return New GRBEZSINGS5BERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
        ElseIf TypeOf parentRow Is GRBEZSINGS5BERView.GRBEZSINGS5BERRowView Then
          Return New GRBEZSINGS5BERView(CType(parentRow, GRBEZSINGS5BERView.GRBEZSINGS5BERRowView), parentRelation)
        ElseIf TypeOf parentRow Is GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow Then
          Return New GRBEZSINGS5BERView(CType(parentRow, GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow), parentRelation)
        Else
          ' Any other parent type is left to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into PrimaryKeyColumn, so a row coming out of NewRow
      ''' carries a key before any caller sets PKEY. The same row object is returned.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates the typed row bound to this table and runs it through InitRow. A row built
      ''' directly with New skips that key assignment.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase

        Return InitRow(New GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow(Me))

      End Function

      ''' <summary>
      ''' Names the same class that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow)
        End Get
      End Property


#End Region


      ''' <summary>
      ''' Returns the fixed kind hstdData, whatever the table's rows or parent are.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind

        Get
          Return PatConstants.enumTableKind.hstdData
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose accessors all cast _container to GRBEZSINGS5BERTable to reach the column
      ''' field. A row whose container is some other table type throws InvalidCastException on its
      ''' first property access.
      ''' </summary>
      Public Class GRBEZSINGS5BERRow
        Inherits ObroFen.Data.ModelRow


        Public Sub New(ByVal table As GRBEZSINGS5BERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Setting PKEY overwrites the RowIdentifier value that InitRow stored.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, GRBEZSINGS5BERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, GRBEZSINGS5BERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, GRBEZSINGS5BERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, GRBEZSINGS5BERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Reads and writes through IDXColumn, a ModelColumn(Of Integer). For example, row.IDX = 3
        ''' stores 3 and the getter returns 3 through the same column.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, GRBEZSINGS5BERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(CType(_container, GRBEZSINGS5BERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, GRBEZSINGS5BERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, GRBEZSINGS5BERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, GRBEZSINGS5BERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, GRBEZSINGS5BERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, GRBEZSINGS5BERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, GRBEZSINGS5BERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, GRBEZSINGS5BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, GRBEZSINGS5BERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, GRBEZSINGS5BERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, GRBEZSINGS5BERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

    End Class
#Region "View definitions"


#Region "Construction"

    ''' <summary>
    ''' Top-level view built directly over a table, which is what CreateView builds when it has no
    ''' parent row. Every view constructor passes the name K021_GRBEZSINGS5BER, which differs from
    ''' the table's own name GRBEZSINGS5BER.
    ''' </summary>
    Public Sub New(ByVal mt As GRBEZSINGS5BERView.GRBEZSINGS5BERTable)
      MyBase.New("K021_GRBEZSINGS5BER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads match the four typed branches of CreateView one for one. Each
    ''' forwards the parent and relation to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
      MyBase.New("K021_GRBEZSINGS5BER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
      MyBase.New("K021_GRBEZSINGS5BER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GRBEZSINGS5BERView.GRBEZSINGS5BERRowView, ByVal relation As ModelRelation)
      MyBase.New("K021_GRBEZSINGS5BER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow, ByVal relation As ModelRelation)
      MyBase.New("K021_GRBEZSINGS5BER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's columns from the table stored under GRBEZSINGS5BER. Each column is named
    ''' with the GRBEZSINGS5BER_ prefix and built over the matching table column. Each protected
    ''' field is set before its column is added, so the public property returns the same instance
    ''' that the collection holds.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' The key must equal the name the table constructors pass to MyBase.New.
      Dim mt As GRBEZSINGS5BERView.GRBEZSINGS5BERTable = Me._tables("GRBEZSINGS5BER")


#Region "Add Column: GRBEZSINGS5BER_VALUEColumn"
      ' Only five of the eight table columns get view columns, so PKEY, REFPKEY and IDX are
      ' reachable only through table rows, not through the row view.
      Me._GRBEZSINGS5BER_VALUEColumn = New ModelColumn(Of String, String)("GRBEZSINGS5BER_VALUE", mt.VALUEColumn)

      Me.Columns.Add(Me._GRBEZSINGS5BER_VALUEColumn)
#End Region
#Region "Add Column: GRBEZSINGS5BER_VALUEFICColumn"
      Me._GRBEZSINGS5BER_VALUEFICColumn = New ModelColumn(Of String, String)("GRBEZSINGS5BER_VALUEFIC", mt.VALUEFICColumn)

      Me.Columns.Add(Me._GRBEZSINGS5BER_VALUEFICColumn)
#End Region
#Region "Add Column: GRBEZSINGS5BER_VALUEQMODEColumn"
      Me._GRBEZSINGS5BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GRBEZSINGS5BER_VALUEQMODE", mt.VALUEQMODEColumn)

      Me.Columns.Add(Me._GRBEZSINGS5BER_VALUEQMODEColumn)
#End Region
#Region "Add Column: GRBEZSINGS5BER_VALUEINFOCONDPARAMColumn"
      Me._GRBEZSINGS5BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GRBEZSINGS5BER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)

      Me.Columns.Add(Me._GRBEZSINGS5BER_VALUEINFOCONDPARAMColumn)
#End Region
#Region "Add Column: GRBEZSINGS5BER_VALUEDBColumn"
      Me._GRBEZSINGS5BER_VALUEDBColumn = New ModelColumn(Of String, String)("GRBEZSINGS5BER_VALUEDB", mt.VALUEDBColumn)

      Me.Columns.Add(Me._GRBEZSINGS5BER_VALUEDBColumn)
#End Region
    End Sub

    ''' <summary>
    ''' Each backing field stays Nothing until CreateColumns runs, and its property returns the
    ''' field as it is.
    ''' </summary>
    Protected _GRBEZSINGS5BER_VALUEColumn As ModelColumn(Of String, String)
#Region "GRBEZSINGS5BER_VALUEColumn Property"

    Public ReadOnly Property GRBEZSINGS5BER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return Me._GRBEZSINGS5BER_VALUEColumn
      End Get
    End Property
#End Region
    Protected _GRBEZSINGS5BER_VALUEFICColumn As ModelColumn(Of String, String)
#Region "GRBEZSINGS5BER_VALUEFICColumn Property"

    Public ReadOnly Property GRBEZSINGS5BER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return Me._GRBEZSINGS5BER_VALUEFICColumn
      End Get
    End Property
#End Region
    Protected _GRBEZSINGS5BER_VALUEQMODEColumn As ModelColumn(Of String, String)
#Region "GRBEZSINGS5BER_VALUEQMODEColumn Property"

    Public ReadOnly Property GRBEZSINGS5BER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return Me._GRBEZSINGS5BER_VALUEQMODEColumn
      End Get
    End Property
#End Region
    Protected _GRBEZSINGS5BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
#Region "GRBEZSINGS5BER_VALUEINFOCONDPARAMColumn Property"

    Public ReadOnly Property GRBEZSINGS5BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return Me._GRBEZSINGS5BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
#End Region
    Protected _GRBEZSINGS5BER_VALUEDBColumn As ModelColumn(Of String, String)
#Region "GRBEZSINGS5BER_VALUEDBColumn Property"

    Public ReadOnly Property GRBEZSINGS5BER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return Me._GRBEZSINGS5BER_VALUEDBColumn
      End Get
    End Property
#End Region


    ''' <summary>
    ''' Wraps each inner table row in the typed row view. innerRow must be a GRBEZSINGS5BERRow,
    ''' because CType throws InvalidCastException for any other row type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New GRBEZSINGS5BERView.GRBEZSINGS5BERRowView(Me, CType(innerRow, GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow))
    End Function

    ''' <summary>
    ''' Names the same class that the NewRow override creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(GRBEZSINGS5BERView.GRBEZSINGS5BERRowView)
      End Get
    End Property

#End Region
#End Region

#Region "RowView definitions"
    ''' <summary>
    ''' Row view whose properties go through the view's prefixed columns rather than the table
    ''' columns. It reaches them by casting _container to GRBEZSINGS5BERView.
    ''' </summary>
    Public Class GRBEZSINGS5BERRowView
      Inherits ObroFen.Data.ModelRowView

#Region "Column Property"
      ''' <summary>
      ''' DisplayName sets the caption that ComponentModel-based UIs show. Here it is
      ''' GRBEZSINGS5BER_DESC, not the property name.
      ''' </summary>
      <DisplayName("GRBEZSINGS5BER_DESC")>
      Public Property GRBEZSINGS5BER_VALUE() As String
        Get
          Return Me.Get(CType(Me._container, GRBEZSINGS5BERView).GRBEZSINGS5BER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, GRBEZSINGS5BERView).GRBEZSINGS5BER_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("VALUEFIC")>
      Public Property GRBEZSINGS5BER_VALUEFIC() As String
        Get
          Return Me.Get(CType(Me._container, GRBEZSINGS5BERView).GRBEZSINGS5BER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, GRBEZSINGS5BERView).GRBEZSINGS5BER_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("VALUEQMODE")>
      Public Property GRBEZSINGS5BER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, GRBEZSINGS5BERView).GRBEZSINGS5BER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, GRBEZSINGS5BERView).GRBEZSINGS5BER_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property GRBEZSINGS5BER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, GRBEZSINGS5BERView).GRBEZSINGS5BER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, GRBEZSINGS5BERView).GRBEZSINGS5BER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' This property is captioned GRBEZSINGS5BER, the table's bare name, while the three
      ''' properties above it use their table column names.
      ''' </summary>
      <DisplayName("GRBEZSINGS5BER")>
      Public Property GRBEZSINGS5BER_VALUEDB() As String
        Get
          Return Me.Get(CType(Me._container, GRBEZSINGS5BERView).GRBEZSINGS5BER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, GRBEZSINGS5BERView).GRBEZSINGS5BER_VALUEDBColumn, value)
        End Set
      End Property
#End Region
    End Class
#End Region

  End Class


End Namespace
