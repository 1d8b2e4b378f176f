' Exposes a list-kind table of string records that sits under a parent record, and a view that
' reshapes that table for binding. BMERKIDBERTable owns thirteen columns: a key, a reference
' column, an integer index and ten string columns. Its CreateView picks a BMERKIDBERView
' constructor from the runtime type of the parent row. The view's CreateColumns wraps the ten
' string table columns in BMERKIDBER_-prefixed view columns, and its NewRow wraps each inner table
' row in a BMERKIDBERRowView. Both row classes read and write only through the column objects of
' their container, so each row works only while its container is the matching table or view type.
Imports System.Collections.Generic
Imports System.ComponentModel

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHG

  ''' <summary>
  ''' View over BMERKIDBERTable that leaves out the PKEY, REFPKEY and IDX columns. Every constructor
  ''' passes the same view name; only the source differs, either the table itself or a parent row
  ''' plus a relation.
  ''' </summary>
  Public Class BMERKIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Klassendeklaration"

    ''' <summary>
    ''' Filled by CreateColumns and returned by the read-only properties below. Each field stays
    ''' Nothing until CreateColumns has run, so the properties and BMERKIDBERRowView depend on that
    ''' call having happened.
    ''' </summary>
    Protected _BMERKIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "Konstruktoren"

    ''' <summary>
    ''' Unparented view over the whole table; CreateView uses this constructor when it gets no
    ''' parent row.
    ''' </summary>
    Public Sub New(
        ByVal mt As BMERKIDBERTable)
      MyBase.New("P5AKTE_BMERKIDBER", mt)
    End Sub

    ''' <summary>
    ''' Child view under a parent row view, following the given relation.
    ''' </summary>
    Public Sub New(
        ByVal parentRow As P5AKTEView.P5AKTERowView,
        ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view case above, but here the parent is a plain table row.
    ''' </summary>
    Public Sub New(
        ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow,
        ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent is a row view of this same type, so the relation links records of this table to
    ''' each other.
    ''' </summary>
    Public Sub New(
        ByVal parentRow As BMERKIDBERRowView,
        ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent is a plain row of this table, for the same self-relation as the row-view case
    ''' above.
    ''' </summary>
    Public Sub New(
        ByVal parentRow As BMERKIDBERTable.BMERKIDBERRow,
        ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BMERKIDBER", parentRow, relation)
    End Sub

#End Region

    ''' <summary>
    ''' Builds the view columns, each bound to its source column in the table stored under
    ''' "BMERKIDBER", the name that BMERKIDBERTable passes to its base constructor.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' Query
      ' SELECT P5AKTE_BMERKIDBER.BMERKIDBER_ID, P5AKTE_BMERKIDBER.BMERKIDBER_IDFIC,
      '        P5AKTE_BMERKIDBER.BMERKIDBER_IDQMODE, P5AKTE_BMERKIDBER.BMERKIDBER_IDINFOCONDPARAM,
      '        P5AKTE_BMERKIDBER.BMERKIDBER_IDDB, P5AKTE_BMERKIDBER.BMERKIDBER_VALUE,
      '        P5AKTE_BMERKIDBER.BMERKIDBER_VALUEFIC, P5AKTE_BMERKIDBER.BMERKIDBER_VALUEQMODE,
      '        P5AKTE_BMERKIDBER.BMERKIDBER_VALUEINFOCONDPARAM, P5AKTE_BMERKIDBER.BMERKIDBER_VALUEDB
      ' FROM P5AKTE_BMERKIDBER;

      Dim ot = CType(_tables.Value("BMERKIDBER"), BMERKIDBERTable)

      ' ot is taken from the table entry keyed "BMERKIDBER", and the CType above throws
      ' InvalidCastException if that entry is another table type. Each view column is stored in
      ' its field before it is added, so the field and the Columns collection hold the same
      ' object.
      Me._BMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BMERKIDBER_ID", ot.IDColumn)
      Me.Columns.Add(Me._BMERKIDBER_IDColumn)
      Me._BMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDFIC", ot.IDFICColumn)
      Me.Columns.Add(Me._BMERKIDBER_IDFICColumn)
      Me._BMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDQMODE", ot.IDQMODEColumn)
      Me.Columns.Add(Me._BMERKIDBER_IDQMODEColumn)
      Me._BMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDINFOCONDPARAM", ot.IDINFOCONDPARAMColumn)
      Me.Columns.Add(Me._BMERKIDBER_IDINFOCONDPARAMColumn)
      Me._BMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BMERKIDBER_IDDB", ot.IDDBColumn)
      Me.Columns.Add(Me._BMERKIDBER_IDDBColumn)
      ' The VALUE group mirrors the ID group: the base column is followed by the same four
      ' suffixes FIC, QMODE, INFOCONDPARAM and DB.
      Me._BMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUE", ot.VALUEColumn)
      Me.Columns.Add(Me._BMERKIDBER_VALUEColumn)
      Me._BMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEFIC", ot.VALUEFICColumn)
      Me.Columns.Add(Me._BMERKIDBER_VALUEFICColumn)
      Me._BMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEQMODE", ot.VALUEQMODEColumn)
      Me.Columns.Add(Me._BMERKIDBER_VALUEQMODEColumn)
      Me._BMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEINFOCONDPARAM", ot.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._BMERKIDBER_VALUEINFOCONDPARAMColumn)
      Me._BMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BMERKIDBER_VALUEDB", ot.VALUEDBColumn)
      ' Adding the columns in this order makes the view's column order match both the table's
      ' order after IDX and the query comment above.
      Me.Columns.Add(Me._BMERKIDBER_VALUEDBColumn)

    End Sub

#Region "Columns"

    ''' <summary>
    ''' These accessors are what BMERKIDBERRowView passes to Get and Set. Each returns Nothing if
    ''' read before CreateColumns has filled its field.
    ''' </summary>
    Public ReadOnly Property BMERKIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property BMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return Me._BMERKIDBER_VALUEDBColumn
      End Get
    End Property

#End Region

#Region "New Row"

    ''' <summary>
    ''' Wraps a table row in the typed row view. The CType throws InvalidCastException when innerRow
    ''' is not a BMERKIDBERRow, so inner rows must come from BMERKIDBERTable.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BMERKIDBERRowView(Me, CType(innerRow, BMERKIDBERTable.BMERKIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view type, matching the object that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BMERKIDBERRowView)
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Table of BMERKIDBER records with table kind List. Its columns are public fields, so the row
    ''' class and the view reach them by reference rather than by name.
    ''' </summary>
    Public Class BMERKIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ' Initialize columns.
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' IDX is the only integer column; every other column holds strings.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
      ''' <summary>
      ''' These ten columns are the ones the view exposes again. PKEY, REFPKEY and IDX can be
      ''' reached only through the table row.
      ''' </summary>
      Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

      ' Constructors.
      Protected Sub New()
        ' Instance field initializers run after this base call and before AddColumns, so every
        ' column field already holds its object when it is added.
        MyBase.New("BMERKIDBER")
        ' AddColumns runs before InitClass, so the column collection is complete by the time
        ' InitClass is called.
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Table created under a P5AKTE parent table. The parentless constructor is protected and is
      ''' used by Clone.
      ''' </summary>
      Public Sub New(
          ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("BMERKIDBER", parentTable)
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ' Clone.
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Clone builds the copy through the parentless constructor, so the new table has no parent
        ' table.
        Dim t As ObroFen.Data.ModelTable = New BMERKIDBERTable()
        ' The clone receives only the expressions and, on the next line, the extended properties.
        ' This method copies no rows and no link to a parent table.
        Me.Expressions.CopyTo(t.Expressions)
        Me.ExtendedProperties.CopyTo(CType(t, ModelRowContainer).ExtendedProperties)
        Return t
      End Function

      ' AddColumns 
      Protected Sub AddColumns()
        ' Registration order fixes the column order: key, reference column, index, then the ID
        ' group and then the VALUE group.
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.IDColumn)
        Me.Columns.Add(Me.IDFICColumn)
        Me.Columns.Add(Me.IDQMODEColumn)
        Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
        Me.Columns.Add(Me.IDDBColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Chooses a view constructor by testing the runtime type of parentRow in order. Any type not
      ''' listed falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(
          ByVal parentRelation As ModelRelation,
          ByVal parentRow As ModelRowBase) As ModelView
        ' A missing parent means the whole table, so parentRelation is not passed on in this case.
        If parentRow Is Nothing Then
          Return New BMERKIDBERView(Me)
        End If
        ' For example, a P5AKTERowView parent with relation R returns a view built by the row-view
        ' constructor from that parent and R.
        If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Return New BMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        End If
        If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New BMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        End If
        ' The last two branches handle a parent from this same table, which gives a view nested
        ' under a record of its own kind.
        If TypeOf parentRow Is BMERKIDBERRowView Then
          Return New BMERKIDBERView(CType(parentRow, BMERKIDBERRowView), parentRelation)
        End If
        If TypeOf parentRow Is BMERKIDBERTable.BMERKIDBERRow Then
          Return New BMERKIDBERView(CType(parentRow, BMERKIDBERTable.BMERKIDBERRow), parentRelation)
        End If
        ' Any other parent type, such as a row of an unrelated table, is left to the base class.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Stamps the row's RowIdentifier into the primary key column, PKEY being the only column
      ''' here flagged IsPKey. As a result, each row that NewRow returns already has a key before
      ''' any caller sets one.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Every row created here passes through InitRow, so this is the only shown path that
        ' assigns the key automatically.
        Return InitRow(New BMERKIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Matches the row class that NewRow builds.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BMERKIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' Fixed for every instance: this table always reports itself as a list.
          Return PatConstants.enumTableKind.List
        End Get
      End Property

      ''' <summary>
      ''' Typed row of BMERKIDBERTable. Each property reads or writes through the matching column
      ''' field of its container.
      ''' </summary>
      Public Class BMERKIDBERRow
        Inherits ObroFen.Data.ModelRow

        ' Constructors.
        Public Sub New(ByVal table As BMERKIDBERTable)
          MyBase.New(table)
        End Sub

        ' Column Properties.
        Public Property PKEY() As String
          Get
            ' The CType throws InvalidCastException if the row's container is not a
            ' BMERKIDBERTable, so rows of this class must belong to that table.
            Return Me.Get(CType(Me._container, BMERKIDBERTable).PKEYColumn)
          End Get

          Set(ByVal value As String)
            ' Setting PKEY overwrites the RowIdentifier value that InitRow stored when the row was
            ' created.
            Me.[Set](CType(Me._container, BMERKIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).REFPKEYColumn)
          End Get

          Set(ByVal value As String)
            Me.[Set](CType(Me._container, BMERKIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            ' Returns the Int32 column value; this is the only row property that is not a String.
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDXColumn)
          End Get

          Set(ByVal value As Int32)
            Me.[Set](CType(Me._container, BMERKIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDColumn)
          End Get

          Set(ByVal value As String)
            Me.[Set](CType(Me._container, BMERKIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDFICColumn)
          End Get

          Set(ByVal value As String)
            Me.[Set](CType(Me._container, BMERKIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDQMODEColumn)
          End Get

          Set(ByVal value As String)
            Me.[Set](CType(Me._container, BMERKIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDINFOCONDPARAMColumn)
          End Get

          Set(ByVal value As String)
            Me.[Set](CType(Me._container, BMERKIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).IDDBColumn)
          End Get

          Set(ByVal value As String)
            Me.[Set](CType(Me._container, BMERKIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).VALUEColumn)
          End Get

          Set(ByVal value As String)
            Me.[Set](CType(Me._container, BMERKIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).VALUEFICColumn)
          End Get

          Set(ByVal value As String)
            Me.[Set](CType(Me._container, BMERKIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).VALUEQMODEColumn)
          End Get

          Set(ByVal value As String)
            Me.[Set](CType(Me._container, BMERKIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get

          Set(ByVal value As String)
            Me.[Set](CType(Me._container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(Me._container, BMERKIDBERTable).VALUEDBColumn)
          End Get

          Set(ByVal value As String)
            Me.[Set](CType(Me._container, BMERKIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

#Region "Row Class"

    Public Partial Class BMERKIDBERRowView
      Inherits ObroFen.Data.ModelRowView

      ' Column Properties.
      <DisplayName("ID")>
      Public Property BMERKIDBER_ID() As String
        Get
          ' Reads through the view column that CreateColumns built from the table's ID column, not
          ' through the table column directly.
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDColumn)
        End Get

        Set(ByVal value As String)
          Me.[Set](CType(Me._container, BMERKIDBERView).BMERKIDBER_IDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' DisplayName sets the label that System.ComponentModel-based binding shows. Most labels
      ''' drop the BMERKIDBER_ prefix that the property names carry.
      ''' </summary>
      <DisplayName("IDFIC")>
      Public Property BMERKIDBER_IDFIC() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDFICColumn)
        End Get

        Set(ByVal value As String)
          Me.[Set](CType(Me._container, BMERKIDBERView).BMERKIDBER_IDFICColumn, value)
        End Set
      End Property

      <DisplayName("IDQMODE")>
      Public Property BMERKIDBER_IDQMODE() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn)
        End Get

        Set(ByVal value As String)
          Me.[Set](CType(Me._container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <DisplayName("IDINFOCONDPARAM")>
      Public Property BMERKIDBER_IDINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn)
        End Get

        Set(ByVal value As String)
          Me.[Set](CType(Me._container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("IDDB")>
      Public Property BMERKIDBER_IDDB() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDDBColumn)
        End Get

        Set(ByVal value As String)
          Me.[Set](CType(Me._container, BMERKIDBERView).BMERKIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label here is BMERKIDBER_DESC rather than VALUE, so a bound column for
      ''' BMERKIDBER_VALUE is headed with that text.
      ''' </summary>
      <DisplayName("BMERKIDBER_DESC")>
      Public Property BMERKIDBER_VALUE() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEColumn)
        End Get

        Set(ByVal value As String)
          Me.[Set](CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEFIC")>
      Public Property BMERKIDBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn)
        End Get

        Set(ByVal value As String)
          Me.[Set](CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property BMERKIDBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn)
        End Get

        Set(ByVal value As String)
          Me.[Set](CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property BMERKIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn)
        End Get

        Set(ByVal value As String)
          Me.[Set](CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property is labelled BMERKIDBER, not VALUEDB, so a bound grid heads this column with
      ''' the bare prefix.
      ''' </summary>
      <DisplayName("BMERKIDBER")>
      Public Property BMERKIDBER_VALUEDB() As String
        Get
          Return Me.Get(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn)
        End Get

        Set(ByVal value As String)
          ' Like every accessor in this class, this casts the container to BMERKIDBERView and
          ' throws InvalidCastException if the row view belongs to another view type.
          Me.[Set](CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

#End Region

  End Class

End Namespace
