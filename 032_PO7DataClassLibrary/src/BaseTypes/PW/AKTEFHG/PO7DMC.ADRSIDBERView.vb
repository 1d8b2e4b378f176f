' Exposes ADRSIDBER records as a typed, bindable view that stands alone or sits under a P5AKTE
' record or another ADRSIDBER record. ADRSIDBERTable holds the stored columns and creates
' ADRSIDBERRow objects whose primary key is stamped from the row identifier. The outer view builds
' one ModelColumn(Of String, String) per data column on top of that table and wraps each inner row
' in an ADRSIDBERRowView. Row view reads and writes go through the view's columns, which
' CreateColumns binds to the table's columns, so CreateColumns must have run before any row view
' property is used. CreateView on the table picks the view constructor from the runtime type of
' the parent row.
Option Strict On

Imports ObroFen.Data.Generic
Imports ObroFen.Data

Namespace BaseTypes.PW.AKTEFHG

  Partial Public Class ADRSIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "ModelColumn Variables"

    ''' <summary>
    ''' One view column per string data column of the table. Each field stays Nothing until
    ''' CreateColumns assigns it. The public wrapper properties below return these fields as they
    ''' are, so a row view read before then hands Nothing to Get or Set.
    ''' </summary>
    Protected _ADRSIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _ADRSIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _ADRSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _ADRSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRSIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _ADRSIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADRSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADRSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRSIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

    ''' <summary>
    ''' Builds a root view directly over a table, with no parent row or relation; CreateView uses
    ''' this one when it gets no parent row. Every constructor passes the same name
    ''' "P5AKTE_ADRSIDBER" to the base, so views differ only in how they are anchored.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSIDBERView.ADRSIDBERTable)
      MyBase.New("P5AKTE_ADRSIDBER", mt)
    End Sub

    ''' <summary>
    ''' Anchors the view under a P5AKTE row view through the given relation; CreateView picks this
    ''' overload when the parent row is a P5AKTERowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload but for a raw P5AKTE table row, so callers holding either form
    ''' of the parent get a typed view.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets ADRSIDBER be its own parent: the view is anchored under another ADRSIDBER row view
    ''' through the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSIDBERView.ADRSIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Self-nesting overload for a raw ADRSIDBERRow rather than its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's column set from the table stored under the key "ADRSIDBER" in _tables.
    ''' Only the ten data columns are mapped. PKEY, REFPKEY and IDX stay on the table and get no
    ''' view column, so row views cannot reach them through this class.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' DirectCast throws InvalidCastException if the entry under "ADRSIDBER" is a ModelTable of
      ' another type, so that key must hold an ADRSIDBERTable.
      Dim d As ADRSIDBERView.ADRSIDBERTable = DirectCast(_tables.Value("ADRSIDBER"), ADRSIDBERView.ADRSIDBERTable)
      ' Each view column takes the table column name with the prefix "ADRSIDBER_" (ID becomes
      ' ADRSIDBER_ID) and is bound to the matching table column. It is stored in its field and
      ' added to Columns at once, so the wrapper properties and Columns hold the same instances,
      ' in the field order.
      _ADRSIDBER_IDColumn = New ModelColumn(Of String, String)("ADRSIDBER_ID", d.IDColumn, Nothing, Nothing)
      Columns.Add(_ADRSIDBER_IDColumn)
      _ADRSIDBER_IDFICColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDFIC", d.IDFICColumn, Nothing, Nothing)
      Columns.Add(_ADRSIDBER_IDFICColumn)
      _ADRSIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDQMODE", d.IDQMODEColumn, Nothing, Nothing)
      Columns.Add(_ADRSIDBER_IDQMODEColumn)
      _ADRSIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDINFOCONDPARAM", d.IDINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_ADRSIDBER_IDINFOCONDPARAMColumn)
      _ADRSIDBER_IDDBColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDDB", d.IDDBColumn, Nothing, Nothing)
      Columns.Add(_ADRSIDBER_IDDBColumn)
      _ADRSIDBER_VALUEColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUE", d.VALUEColumn, Nothing, Nothing)
      Columns.Add(_ADRSIDBER_VALUEColumn)
      _ADRSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEFIC", d.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_ADRSIDBER_VALUEFICColumn)
      _ADRSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEQMODE", d.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_ADRSIDBER_VALUEQMODEColumn)
      _ADRSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_ADRSIDBER_VALUEINFOCONDPARAMColumn)
      _ADRSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEDB", d.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_ADRSIDBER_VALUEDBColumn)
    End Sub

#Region "Typed Table"

    ''' <summary>
    ''' Typed table holding the stored ADRSIDBER columns: a primary key, a reference key, an integer
    ''' index and ten string data columns. It creates typed rows, stamps their key, and builds the
    ''' matching view for a given parent row.
    ''' </summary>
    Public Class ADRSIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Parameterless constructor used by Clone. It creates a table without a parent table and,
      ''' unlike the public constructor, does not set the CodeGen_IgnoreDefProps extended property
      ''' itself.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRSIDBER")
        AddColumns()
        InitClass()
      End Sub

#Region "ModelColumn Instances"

      ''' <summary>
      ''' Only column flagged IsPKey; InitRow fills the table's primary key column with each new
      ''' row's identifier.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

      ''' <summary>
      ''' REFPKEY and IDX are table-only columns: AddColumns registers them, but CreateColumns in
      ''' the view builds no view column for them.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

      ''' <summary>
      ''' The column instances are ReadOnly fields created with each table, so every table has its
      ''' own set. The typed row properties reach them by casting the row's container back to this
      ''' class.
      ''' </summary>
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#End Region

      ''' <summary>
      ''' Constructor for a table nested under a P5AKTE table; it passes the same name "ADRSIDBER"
      ''' as the parameterless constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("ADRSIDBER", parentTable)

        ' Set before AddColumns and InitClass run, so the flag is already present while the table
        ' is set up. Clone carries it over through the extended property copy.
        Me.ExtendedProperties("CodeGen_IgnoreDefProps") = True

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds a new table of the same type through the protected constructor and copies only its
      ''' expressions and extended properties onto it. The parent table given to the public
      ''' constructor is not passed on to the copy.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim cln As ObroFen.Data.ModelTable = New ADRSIDBERView.ADRSIDBERTable
        Expressions.CopyTo(cln.Expressions)
        ExtendedProperties.CopyTo(cln.ExtendedProperties)
        Return cln
      End Function

      ''' <summary>
      ''' Registers the thirteen columns in a fixed order, key columns first. Both constructors call
      ''' it before InitClass, so column positions are the same in every instance.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Chooses the view constructor from the parent row. No parent gives a root view over this
      ''' table; otherwise the four typed parent forms are checked in turn, and each passes the
      ''' relation on. The relation comes first in this method but second in the view constructors,
      ''' so the arguments are swapped on each call.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New ADRSIDBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Return New ADRSIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New ADRSIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is ADRSIDBERView.ADRSIDBERRowView Then
          Return New ADRSIDBERView(DirectCast(parentRow, ADRSIDBERView.ADRSIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow Then
          Return New ADRSIDBERView(DirectCast(parentRow, ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow), parentRelation)
        End If
        ' Reached only when parentRow is not Nothing and matches none of the four typed parents
        ' checked above.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column, so a new row has a key before
      ''' any caller sets PKEY. The same row is returned so NewRow can chain the call.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Each new row is an ADRSIDBERRow bound to this table and passes through InitRow, so its
      ''' PKEY equals its RowIdentifier when handed out.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New ADRSIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Kept in step with NewRow, which always creates ADRSIDBERRow.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(ADRSIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return CType(1, PatConstants.enumTableKind)
        End Get
      End Property

      #Region "Typed Row"
      ''' <summary>
      ''' Typed row over ADRSIDBERTable. Every property casts the row's container to ADRSIDBERTable
      ''' to find its column, so a row whose container is another table type throws
      ''' InvalidCastException on any property access.
      ''' </summary>
      Public Class ADRSIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ADRSIDBERView.ADRSIDBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' After NewRow, PKEY already holds the RowIdentifier; setting it overwrites that stamped
        ''' value.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only non-string column of the table, so its typed Get and Set use Integer.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, ADRSIDBERView.ADRSIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
      #End Region

    End Class
#End Region

#Region "ModelColumn Wrappers"

    ''' <summary>
    ''' Returns the field assigned in CreateColumns, or Nothing until then; each wrapper property
    ''' below follows the same rule.
    ''' </summary>
    Public ReadOnly Property ADRSIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property ADRSIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property ADRSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ADRSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ADRSIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property ADRSIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ADRSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ADRSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ADRSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ADRSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_VALUEDBColumn
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps an inner table row in a row view tied to this view. The inner row must be an
    ''' ADRSIDBERRow, since DirectCast throws InvalidCastException for any other row type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New ADRSIDBERView.ADRSIDBERRowView(Me, DirectCast(innerRow, ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow))
    End Function

    ''' <summary>
    ''' Matches the view's NewRow, which always returns ADRSIDBERRowView, while the table's RowType
    ''' reports ADRSIDBERRow for the inner rows.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(ADRSIDBERView.ADRSIDBERRowView)
      End Get
    End Property

#Region "Typed Row"

    Partial Public Class ADRSIDBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Row view properties read and write through the view's ADRSIDBER_ prefixed columns rather
      ''' than the table columns directly, casting the container to ADRSIDBERView. The DisplayName
      ''' attribute gives the caption, which here is the bare table column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("ID")>
      Public Property ADRSIDBER_ID As String
        Get
          Return [Get](DirectCast(_container, ADRSIDBERView).ADRSIDBER_IDColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADRSIDBERView).ADRSIDBER_IDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDFIC")>
      Public Property ADRSIDBER_IDFIC As String
        Get
          Return [Get](DirectCast(_container, ADRSIDBERView).ADRSIDBER_IDFICColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADRSIDBERView).ADRSIDBER_IDFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDQMODE")>
      Public Property ADRSIDBER_IDQMODE As String
        Get
          Return [Get](DirectCast(_container, ADRSIDBERView).ADRSIDBER_IDQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADRSIDBERView).ADRSIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
      Public Property ADRSIDBER_IDINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, ADRSIDBERView).ADRSIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADRSIDBERView).ADRSIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDDB")>
      Public Property ADRSIDBER_IDDB As String
        Get
          Return [Get](DirectCast(_container, ADRSIDBERView).ADRSIDBER_IDDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADRSIDBERView).ADRSIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Unlike its neighbours, the display name here is ADRSIDBER_DESC rather than the bare column
      ''' name VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSIDBER_DESC")>
      Public Property ADRSIDBER_VALUE As String
        Get
          Return [Get](DirectCast(_container, ADRSIDBERView).ADRSIDBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADRSIDBERView).ADRSIDBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property ADRSIDBER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, ADRSIDBERView).ADRSIDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADRSIDBERView).ADRSIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property ADRSIDBER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, ADRSIDBERView).ADRSIDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADRSIDBERView).ADRSIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property ADRSIDBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, ADRSIDBERView).ADRSIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADRSIDBERView).ADRSIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name for VALUEDB is the table name ADRSIDBER itself, not VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSIDBER")>
      Public Property ADRSIDBER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, ADRSIDBERView).ADRSIDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, ADRSIDBERView).ADRSIDBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

#End Region

  End Class

End Namespace
