Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.ADRS


  Partial Public Class SEKTIONBERView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "'SEKTIONBER' table (ModelTable derived class)"
    ''' <summary>
    ''' ModelTable class for table 'SEKTIONBER'.
    ''' </summary>
    Public Class SEKTIONBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ' Columns
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is an Integer column that defaults to 0. All the string columns default to Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Creates a new instance of the SEKTIONBERTable class.
      ''' </summary>
      Protected Sub New()
        ' The table name given here is the key that CreateView's columns are looked up by. In the
        ' code shown, this parameterless constructor is only used by Clone.
        MyBase.New("SEKTIONBER")

        ' Add columns
        AddColumns()

        ' initialize the class
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates a new instance of the SEKTIONBERTable class as child table of a specified parent table.
      ''' </summary>
      ''' <param name="parentTable">ModelTable, reference to the parent table of this ChildTable instance.</param>
      Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
        ' This is the constructor for normal use, where the table is always created as a child of
        ' an ADRS table.
        MyBase.New("SEKTIONBER", parentTable)

        ' Add columns
        AddColumns()

        ' initialize the class
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates a new instance of this table for tableview usage
      ''' </summary>
      ''' <returns></returns>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone is built with the protected constructor, so it has no parent table and is not
        ' tied to an ADRSTable.
        Return InitClone(New SEKTIONBERTable())
      End Function

      ''' <summary>
      ''' Add the columns to the table
      ''' </summary>
      Protected Sub AddColumns()
        ' Every column field declared above must be added here, or it is not part of the table.
        ' The order of these calls is the order of the Columns collection.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub


      ''' <summary>
      ''' Creates a new view on this table, either a child view of a specified parentRow from a specified parentRelation, or, when parentRow is Nothing, then a standard/non-child view
      ''' </summary>
      ''' <param name="parentRelation"></param>
      ''' <param name="parentRow"></param>
      ''' <returns></returns>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' When there is no parent row, the result is a standard view over this table and not a
        ' child view.
        If parentRow Is Nothing Then
          Return New SEKTIONBERView(Me)
        End If

        ' Each parent type goes to the constructor overload for that type. View rows and table
        ' rows of ADRS and of SEKTIONBER are all accepted. Any other parent type falls through to
        ' the base implementation.
        If TypeOf parentRow Is ADRSView.ADRSRowView Then
          Return New SEKTIONBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
        End If

        If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New SEKTIONBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        End If

        ' A SEKTIONBER row can itself be the parent, which gives a child view on this same table.
        If TypeOf parentRow Is SEKTIONBERView.SEKTIONBERRowView Then
          Return New SEKTIONBERView(CType(parentRow, SEKTIONBERView.SEKTIONBERRowView), parentRelation)
        End If

        If TypeOf parentRow Is SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow Then
          Return New SEKTIONBERView(CType(parentRow, SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow), parentRelation)
        End If

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Initialize a new ModelRow for this type of table
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new row gets its row identifier as its primary key, so PKEY is filled before any
        ' caller sets a value. Code that assigns PKEY later replaces this generated key.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


      ''' <summary>
      ''' Create a new ModelRow for this table
      ''' </summary>
      ''' <returns>ModelRowBase, a new row</returns>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New SEKTIONBERRow(Me))
      End Function

      ''' <summary>
      ''' Returns the type of rows in this table
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          ' This must stay in step with NewRow, which always creates a SEKTIONBERRow.
          Return GetType(SEKTIONBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Returns the kind of table this is
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' The table reports itself as a Child1 table, matching its creation under an ADRS parent
          ' table.
          Return PatConstants.enumTableKind.Child1
        End Get
      End Property

      ''' <summary>
      ''' Represents a SEKTIONBERRow in the SEKTIONBERTable.
      ''' </summary>
      Public Class SEKTIONBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As SEKTIONBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' Each accessor casts the container to SEKTIONBERTable. A row whose container is not
            ' this table type throws InvalidCastException.
            Return [Get](CType(_container, SEKTIONBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, SEKTIONBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, SEKTIONBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, SEKTIONBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, SEKTIONBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, SEKTIONBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](CType(_container, SEKTIONBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, SEKTIONBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, SEKTIONBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, SEKTIONBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, SEKTIONBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, SEKTIONBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, SEKTIONBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, SEKTIONBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, SEKTIONBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, SEKTIONBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class

#End Region


#Region "_ModelView"
    ' columns
    Protected _SEKTIONBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The view column fields stay Nothing until CreateColumns has run. These properties return
    ''' whatever the fields hold at that moment.
    ''' </summary>
    Public ReadOnly Property SEKTIONBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _SEKTIONBER_VALUEColumn
      End Get
    End Property

    Protected _SEKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property SEKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _SEKTIONBER_VALUEFICColumn
      End Get
    End Property

    Protected _SEKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property SEKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _SEKTIONBER_VALUEQMODEColumn
      End Get
    End Property

    Protected _SEKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property SEKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _SEKTIONBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Protected _SEKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property SEKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _SEKTIONBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Creates a new instance of the SEKTIONBERView class for adding to the Tables collection of a ModelTableSpace instance.
    ''' </summary>
    ''' <param name="mt">SEKTIONBERTable, the table to use in this view</param>
    Public Sub New(ByVal mt As SEKTIONBERTable)
      ' All view constructors use the same view name "ADRS_SEKTIONBER". This one gives a non-child
      ' view over the given table.
      MyBase.New("ADRS_SEKTIONBER", mt)
    End Sub

    ''' <summary>
    ''' Creates a new instance of the SEKTIONBERView as child of a ADRSView instance. Used to create a view on a related table.
    ''' </summary>
    ''' <param name="parentRow">the parent row of this child view</param>
    ''' <param name="relation">the relation on which this child view is based (used to get Table(s), Filters and Sort)</param>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
      ' This overload and the next take the ADRS parent as a view row or as a table row. The
      ' relation passed in supplies the tables, filters and sort.
      MyBase.New("ADRS_SEKTIONBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Creates a new instance of the SEKTIONBERView as child of a ADRSView instance. Used to create a view on a related table.
    ''' </summary>
    ''' <param name="parentRow">the parent row of this child view</param>
    ''' <param name="relation">the relation on which this child view is based (used to get Table(s), Filters and Sort)</param>
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
      MyBase.New("ADRS_SEKTIONBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Creates a new instance of the SEKTIONBERView as child of a SEKTIONBERView instance. Used to create a view on a related table.
    ''' </summary>
    ''' <param name="parentRow">the parent row of this child view</param>
    ''' <param name="relation">the relation on which this child view is based (used to get Table(s), Filters and Sort)</param>
    Public Sub New(ByVal parentRow As SEKTIONBERView.SEKTIONBERRowView, ByVal relation As ModelRelation)
      MyBase.New("ADRS_SEKTIONBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Creates a new instance of the SEKTIONBERView as child of a SEKTIONBERView instance. Used to create a view on a related table.
    ''' </summary>
    ''' <param name="parentRow">the parent row of this child view</param>
    ''' <param name="relation">the relation on which this child view is based (used to get Table(s), Filters and Sort)</param>
    Public Sub New(ByVal parentRow As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow, ByVal relation As ModelRelation)
      MyBase.New("ADRS_SEKTIONBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Create the columns used in this ModelView
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The key "SEKTIONBER" must match the table name passed to the base constructor. With any
      ' other name the lookup finds a different table or none.
      With CType(_tables("SEKTIONBER"), SEKTIONBERView.SEKTIONBERTable)
        ' Each view column wraps the table column of the same name. The view adds only VALUE,
        ' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB, and it leaves out PKEY, REFPKEY
        ' and IDX.
        _SEKTIONBER_VALUEColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUE", .VALUEColumn, Nothing, Nothing)
        Columns.Add(_SEKTIONBER_VALUEColumn)
        _SEKTIONBER_VALUEFICColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEFIC", .VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_SEKTIONBER_VALUEFICColumn)
        _SEKTIONBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEQMODE", .VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_SEKTIONBER_VALUEQMODEColumn)
        _SEKTIONBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_SEKTIONBER_VALUEINFOCONDPARAMColumn)
        _SEKTIONBER_VALUEDBColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEDB", .VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_SEKTIONBER_VALUEDBColumn)
      End With
    End Sub

    ''' <summary>
    ''' Create a new view-row for this view
    ''' </summary>
    ''' <returns>ModelRowBase, a new view row</returns>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' The inner row must be a SEKTIONBERRow. Any other row type throws InvalidCastException
      ' here.
      Return New SEKTIONBERRowView(Me, CType(innerRow, SEKTIONBERTable.SEKTIONBERRow))
    End Function

    ''' <summary>
    ''' Returns the type of the view rows of this view
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(SEKTIONBERRowView)
      End Get
    End Property


    ''' <summary>
    ''' a row in the SEKTIONBERView
    ''' </summary>
    Partial Public Class SEKTIONBERRowView
      Inherits ModelRowView

      ' Columns 
      <DisplayName("SEKTIONBER_DESC")>
      Public Property SEKTIONBER_VALUE As String
        Get
          ' The accessors cast the container to SEKTIONBERView. A view row whose container is
          ' another view type throws InvalidCastException.
          Return [Get](CType(_container, SEKTIONBERView).SEKTIONBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, SEKTIONBERView).SEKTIONBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The DisplayName attribute gives the name that component-model consumers see in place of
      ''' the property name.
      ''' </summary>
      <DisplayName("VALUEFIC")>
      Public Property SEKTIONBER_VALUEFIC As String
        Get
          Return [Get](CType(_container, SEKTIONBERView).SEKTIONBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, SEKTIONBERView).SEKTIONBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property SEKTIONBER_VALUEQMODE As String
        Get
          Return [Get](CType(_container, SEKTIONBERView).SEKTIONBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, SEKTIONBERView).SEKTIONBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property SEKTIONBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, SEKTIONBERView).SEKTIONBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, SEKTIONBERView).SEKTIONBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name here is the table name, not the property name. A lookup by display name
      ''' finds "SEKTIONBER" for the VALUEDB value.
      ''' </summary>
      <DisplayName("SEKTIONBER")>
      Public Property SEKTIONBER_VALUEDB As String
        Get
          Return [Get](CType(_container, SEKTIONBERView).SEKTIONBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, SEKTIONBERView).SEKTIONBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class
#End Region


  End Class
End Namespace
