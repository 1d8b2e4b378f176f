' Defines the nested table RT_ADRSKRZNAMEIDSBER inside the BV_ADRSBERView model view, together
' with its typed row class, and adds typed accessors to the view's BV_ADRSBERRowView. Each table
' constructor creates eight column objects and stores them in fields. AddColumns then registers
' those fields with the table, and InitClass runs last. NewRow builds a typed row bound to the
' table and passes it through InitRow, which stamps the primary key. Every row property reaches
' its value through the container's column field, so all rows of one table share the same column
' objects, and the view row does the same against BV_ADRSBERView's columns.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PW.AKTE

  Partial Public Class BV_ADRSBERView
    Inherits ObroFen.Data.Specialized.ModelView


    Partial Public Class RT_ADRSKRZNAMEIDSBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


#Region "table structure: RT_ADRSKRZNAMEIDSBER"


#End Region

      ''' <summary>
      ''' Parameterless constructor with no parent table; Clone uses it, so a cloned table is built
      ''' without a BV_ADRSBERTable parent.
      ''' </summary>
      Protected Sub New()
        ' The table name given to the base must stay identical to the one in the public
        ' constructor, or clones would carry a different name than the original.
        MyBase.New("RT_ADRSKRZNAMEIDSBER")
        ' PKEY is the only column flagged IsPKey; like the other string columns it defaults to
        ' Nothing and has an empty filter array, and InitRow later writes the key value.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        ' IDX is the only Integer column, so its default is 0 rather than Nothing; a fresh row
        ' reads IDX as 0 until it is set.
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        ' The value columns use the same suffixes (VALUE, VALUEFIC, VALUEQMODE,
        ' VALUEINFOCONDPARAM, VALUEDB) that the view row groups below use.
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        ' Order matters: the fields must be assigned before AddColumns, because AddColumns reads
        ' them and would otherwise hand Columns.Add fields that still hold Nothing; InitClass runs
        ' after the columns are registered.
        Call Me.AddColumns()
        Call Me.InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used when the table hangs under a BV_ADRSBERTable; it passes the parent to the
      ''' base, and its column setup repeats the protected constructor line for line, so a column
      ''' change must be made in both.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_ADRSBERTable)
        MyBase.New("RT_ADRSKRZNAMEIDSBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        ' VALUEDB is assigned last here, but the order in which columns are registered is decided
        ' only by AddColumns.
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        Call Me.AddColumns()
        Call Me.InitClass()
      End Sub

      ''' <summary>
      ''' Builds the copy through the protected constructor, so it gets its own fresh set of the
      ''' eight column objects. It then copies only Expressions and ExtendedProperties from this
      ''' table into it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim cln As ObroFen.Data.ModelTable = New RT_ADRSKRZNAMEIDSBERTable()
        ' Expressions of this table are copied into the clone's own Expressions collection, so
        ' later edits to either one do not touch the other's collection object.
        Expressions.CopyTo(cln.Expressions)
        ' The clone is declared as ModelTable, so its ExtendedProperties are reached through a
        ' CType to ModelRowContainer; CType throws InvalidCastException if the clone is not one.
        ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
        ' Returned as the base ModelTable type; callers that need the typed table have to cast it
        ' back.
        Return cln
      End Function

      ''' <summary>
      ''' Registers each of the eight column fields exactly once. Adding a column therefore takes a
      ''' new field, an assignment in both constructors and an Add call here.
      ''' </summary>
      Protected Sub AddColumns()
        ' PKEY is added first and VALUEDB last; this sequence is the registration order of the
        ' table's columns.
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
      ''' initialize a row to return in a NewRow or after a row was loaded/stored
      ''' </summary>
      ''' <param name="result">the row to initialize</param>
      ''' <returns>the initialized row</returns>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Overwrites the primary key column with the row's RowIdentifier. A new row therefore gets
        ' its identifier as key before any caller sees it, and a row passed in after load or store
        ' has any earlier key value in that column replaced.
        result(PrimaryKeyColumn) = result.RowIdentifier
        ' Returns the same instance it was given, which lets NewRow return the initialized row in
        ' a single expression.
        Return result
      End Function

#Region "Public Methods"

      ''' <summary>
      ''' Creates a row typed as RT_ADRSKRZNAMEIDSBERRow and bound to this table, then runs it
      ''' through InitRow so the key is already set; callers receive it as ModelRowBase.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New RT_ADRSKRZNAMEIDSBERRow(Me))
      End Function

      ''' <summary>
      ''' Reports the row class to the base; it must name the same class that NewRow constructs, or
      ''' the two would disagree about this table's rows.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(RT_ADRSKRZNAMEIDSBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Marks this table as kind TT_VIEWPART, a part of the surrounding BV_ADRSBERView rather
          ' than a standalone table.
          Return enumTableKind.TT_VIEWPART
        End Get
      End Property

      ''' <summary>
      ''' represents a datarow of table RT_ADRSKRZNAMEIDSBER
      ''' </summary>
      Public Class RT_ADRSKRZNAMEIDSBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Passes the owning table to the base; every accessor below relies on _container being an
        ''' RT_ADRSKRZNAMEIDSBERTable.
        ''' </summary>
        Public Sub New(ByVal table As RT_ADRSKRZNAMEIDSBERTable)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' Typed access to the PKEY column; unless changed afterwards, it holds the value InitRow
        ''' copied from RowIdentifier.
        ''' </summary>
        Public Property PKEY As String
          Get
            ' Each read casts _container to the table type to reach the shared column field; a row
            ' whose container is another type throws InvalidCastException here.
            Return Me.Get(CType(_container, RT_ADRSKRZNAMEIDSBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            ' Writes go through the base Set with the same shared column object, so the value
            ' lands in the column the table registered in AddColumns.
            Me.Set(CType(_container, RT_ADRSKRZNAMEIDSBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' REFPKEY is a plain string column with no IsPKey flag; it reads Nothing until it is set.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, RT_ADRSKRZNAMEIDSBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, RT_ADRSKRZNAMEIDSBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The only Integer accessor; it is backed by ModelColumn(Of Integer), so an unset row
        ''' reads 0 from the column default.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, RT_ADRSKRZNAMEIDSBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            ' Stores the Integer through the same base Set used for the string columns; only the
            ' column object differs.
            Me.Set(CType(_container, RT_ADRSKRZNAMEIDSBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE and the following accessors all follow the PKEY pattern: cast the container, then
        ''' get or set through that column's field.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is the last of the eight columns; its accessor pair matches the last column
        ''' added in AddColumns.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, RT_ADRSKRZNAMEIDSBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

#End Region

    End Class

#Region "ViewRows"

    Partial Public Class BV_ADRSBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName sets the name that System.ComponentModel consumers such as property grids and
      ''' TypeDescriptor show; here ADRSANGBER_VALUE is shown as ADRSANGBER_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSANGBER_DESC")>
      Public Property  _
              ADRSANGBER_VALUE As String
        Get
          ' View row accessors cast _container to BV_ADRSBERView and use that view's column
          ' fields, not the nested table's, so they read and write the view's own row values.
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSANGBER_VALUEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSANGBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' In every group the VALUEDB property carries the bare prefix as its display name, while
      ''' VALUE is shown with the _DESC suffix.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSANGBER")>
      Public Property  _
              ADRSANGBER_VALUEDB As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSANGBER_VALUEDBColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSANGBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The FIC, INFOCONDPARAM and QMODE properties keep their own property names as display
      ''' names.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSANGBER_VALUEFIC")>
      Public Property  _
              ADRSANGBER_VALUEFIC As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSANGBER_VALUEFICColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSANGBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADRSANGBER_VALUEINFOCONDPARAM")>
      Public Property  _
              ADRSANGBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSANGBER_VALUEINFOCONDPARAMColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSANGBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADRSANGBER_VALUEQMODE")>
      Public Property  _
              ADRSANGBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSANGBER_VALUEQMODEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSANGBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The ADRSAPBER group repeats the ADRSANGBER pattern against its own five columns of the
      ''' view.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSAPBER_DESC")>
      Public Property  _
              ADRSAPBER_VALUE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSAPBER_VALUEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSAPBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADRSAPBER")>
      Public Property  _
              ADRSAPBER_VALUEDB As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSAPBER_VALUEDBColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSAPBER_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADRSAPBER_VALUEFIC")>
      Public Property  _
              ADRSAPBER_VALUEFIC As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSAPBER_VALUEFICColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSAPBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADRSAPBER_VALUEINFOCONDPARAM")>
      Public Property  _
              ADRSAPBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSAPBER_VALUEINFOCONDPARAMColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSAPBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADRSAPBER_VALUEQMODE")>
      Public Property  _
              ADRSAPBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSAPBER_VALUEQMODEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSAPBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The ADRSBER group uses the same five suffixes; its display names follow the same rule of
      ''' _DESC for VALUE and the bare prefix for VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSBER_DESC")>
      Public Property _
              ADRSBER_VALUE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSBER_VALUEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADRSBER")>
      Public Property _
              ADRSBER_VALUEDB As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSBER_VALUEDBColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSBER_VALUEDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSBER_VALUEFIC")>
      Public Property _
              ADRSBER_VALUEFIC As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSBER_VALUEFICColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSBER_VALUEINFOCONDPARAM")>
      Public Property _
              ADRSBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSBER_VALUEINFOCONDPARAMColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSBER_VALUEQMODE")>
      Public Property _
              ADRSBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSBER_VALUEQMODEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The ADRSFKTBER group has an extra ID set (ID, IDDB, IDFIC, IDINFOCONDPARAM, IDQMODE) next
      ''' to its VALUE set, and the ID properties show their own names.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSFKTBER_ID")>
      Public Property  _
              ADRSFKTBER_ID As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_IDColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_IDColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' IDDB shows as ADRSFKTBER_IDDB, unlike VALUEDB, which is shown as the bare prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSFKTBER_IDDB")>
      Public Property  _
              ADRSFKTBER_IDDB As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_IDDBColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_IDDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSFKTBER_IDFIC")>
      Public Property  _
              ADRSFKTBER_IDFIC As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_IDFICColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_IDFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSFKTBER_IDINFOCONDPARAM")>
      Public Property  _
              ADRSFKTBER_IDINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_IDINFOCONDPARAMColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSFKTBER_IDQMODE")>
      Public Property  _
              ADRSFKTBER_IDQMODE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_IDQMODEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_IDQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Within ADRSFKTBER the VALUE set is shown as ADRSFKTBER_DESC and ADRSFKTBER, while the ID
      ''' set keeps its property names.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSFKTBER_DESC")>
      Public Property  _
              ADRSFKTBER_VALUE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_VALUEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSFKTBER")>
      Public Property  _
              ADRSFKTBER_VALUEDB As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_VALUEDBColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_VALUEDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSFKTBER_VALUEFIC")>
      Public Property  _
              ADRSFKTBER_VALUEFIC As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_VALUEFICColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSFKTBER_VALUEINFOCONDPARAM")>
      Public Property  _
              ADRSFKTBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_VALUEINFOCONDPARAMColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSFKTBER_VALUEQMODE")>
      Public Property  _
              ADRSFKTBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_VALUEQMODEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSFKTBER_VALUEQMODEColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' ADRSIDPABER mirrors ADRSFKTBER with both an ID set and a VALUE set, each backed by its own
      ''' BV_ADRSBERView column.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSIDPABER_ID")>
      Public Property  _
              ADRSIDPABER_ID As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_IDColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_IDColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSIDPABER_IDDB")>
      Public Property  _
              ADRSIDPABER_IDDB As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_IDDBColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_IDDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSIDPABER_IDFIC")>
      Public Property  _
              ADRSIDPABER_IDFIC As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_IDFICColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_IDFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSIDPABER_IDINFOCONDPARAM")>
      Public Property  _
              ADRSIDPABER_IDINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_IDINFOCONDPARAMColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSIDPABER_IDQMODE")>
      Public Property  _
              ADRSIDPABER_IDQMODE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_IDQMODEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_IDQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUE property of ADRSIDPABER is shown as ADRSIDPABER_DESC, following the same _DESC
      ''' rule as the other groups.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSIDPABER_DESC")>
      Public Property  _
              ADRSIDPABER_VALUE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_VALUEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSIDPABER")>
      Public Property  _
              ADRSIDPABER_VALUEDB As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_VALUEDBColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_VALUEDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSIDPABER_VALUEFIC")>
      Public Property  _
              ADRSIDPABER_VALUEFIC As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_VALUEFICColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSIDPABER_VALUEINFOCONDPARAM")>
      Public Property  _
              ADRSIDPABER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_VALUEINFOCONDPARAMColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSIDPABER_VALUEQMODE")>
      Public Property  _
              ADRSIDPABER_VALUEQMODE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_VALUEQMODEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSIDPABER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The ADRSPOSTARTBER group holds VALUE, VALUEDB, VALUEFIC and VALUEINFOCONDPARAM accessors.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSPOSTARTBER_DESC")>
      Public Property  _
              ADRSPOSTARTBER_VALUE As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSPOSTARTBER")>
      Public Property  _
              ADRSPOSTARTBER_VALUEDB As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEDBColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ADRSPOSTARTBER_VALUEFIC")>
      Public Property  _
              ADRSPOSTARTBER_VALUEFIC As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEFICColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Like every accessor here, this one casts the container on each call, so it throws
      ''' InvalidCastException if the row view's container is not a BV_ADRSBERView.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSPOSTARTBER_VALUEINFOCONDPARAM")>
      Public Property  _
              ADRSPOSTARTBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn)
        End Get

        Set(ByVal value As String)
          Me.Set(CType(Me._container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

    End Class


#End Region

  End Class

End Namespace
