' Defines two child tables of the AKTE view and adds typed accessors to the AKTE view's row type.
' Each table is a column schema with a nested row class whose properties read and write values
' through the table's own column objects. Each constructor registers the columns through
' AddColumns and only then calls InitClass. New rows come from NewRow, which passes them through
' InitRow so the primary-key column holds the row's identifier. Row properties find their columns
' by casting the row's container back to the owning type, so a row works only while its container
' is that type.
Option Strict On
Option Explicit On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.AKTE
  Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Only this column is flagged IsPKey in this table. Its default is Nothing, but InitRow
      ''' overwrites the table's PrimaryKeyColumn with the row identifier, so a row from NewRow does
      ''' not start with an empty key.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      ''' <summary>
      ''' Every string column in this table uses Nothing as its default and an empty filter array,
      ''' so no filter applies to any column here.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
      ''' <summary>
      ''' IDX is the only non-string column of this table. Its default is 0, so an unset IDX reads
      ''' as 0 rather than Nothing through the Int32 row property.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter() {})
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

      ''' <summary>
      ''' The parent AKTETable is upcast to ModelTable for the base constructor, which receives the
      ''' fixed table name "USERDATZUIDBER" together with that parent.
      ''' </summary>
      Public Sub New(parentTable As AKTETable)
        MyBase.New("USERDATZUIDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))

        ' AddColumns runs before InitClass, so InitClass sees all thirteen columns already present
        ' in Columns.
        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' InitClone receives a fresh, empty table of the same type and returns the result as a
      ''' ModelTable, so a caller gets back the concrete table type, not the base.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATZUIDBERTable)
      End Function

      ''' <summary>
      ''' The ReadOnly fields exist as soon as the table is constructed, but a column becomes part
      ''' of Columns only through the Add call here. A field added to the class without a matching
      ''' Add is therefore missing from Columns. The calls follow the same order as the field
      ''' declarations.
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
      ''' Writes the row's RowIdentifier into PrimaryKeyColumn and returns the same row instance.
      ''' NewRow depends on this, so every row it hands out already has its key set.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        ' Goes through Item with the table's PrimaryKeyColumn rather than the typed PKEY property,
        ' so this works for any ModelRow passed in.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result

      End Function

      ''' <summary>
      ''' Builds a row bound to this table and runs it through InitRow before returning it. Rows
      ''' created directly with New USERDATZUIDBERRow skip that step and keep the PKEY default of
      ''' Nothing.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function


      ''' <summary>
      ''' Reports the nested row class, which is the same type NewRow creates, so code that reads
      ''' RowType and code that calls NewRow agree on the row type.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a view table. The VGART table below returns the same kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.ViewTable
        End Get
      End Property

      ''' <summary>
      ''' Holds no fields of its own. Every property is a thin wrapper that looks up the matching
      ''' column on the owning table and delegates to the base Get and Set.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table is upcast to ModelTable for the base constructor. The properties below read it
        ''' back from _container and cast it down again.
        ''' </summary>
        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(CType(table, ObroFen.Data.ModelTable))


        End Sub

        Public Overloads Property PKEY As String
          Get
            ' The cast of _container happens on every access. If the row's container is not a
            ' USERDATZUIDBERTable, CType throws InvalidCastException instead of returning a value.
            Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            ' Writes through the PKEY column object, the same column InitRow fills. Assigning here
            ' replaces the identifier InitRow wrote when the row was created.
            Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Overloads Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Overloads Property IDX As Int32
          Get
            ' Get is given a ModelColumn(Of Int32), so the value comes back typed and needs no
            ' conversion for this Int32 property. An unset value reads as the column default of 0.
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            ' Set is called with the typed column and an Int32, so the column's declared type and
            ' this property's type must stay the same if either one changes.
            Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Overloads Property ID As String
          Get
            ' The properties from ID through VALUEDB follow the same pattern, each tied to the
            ' field whose name matches. Changing a field name means changing the property that
            ' reads it.
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Overloads Property IDFIC As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Overloads Property IDQMODE As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Overloads Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Overloads Property IDDB As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Overloads Property VALUE As String
          Get
            ' The property and its setter parameter are both named value. Inside the setter, value
            ' means the parameter, and VALUEColumn is reached through the cast table.
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Overloads Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Overloads Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Overloads Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Overloads Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Has the same layout as USERDATZUIDBERTable, but without the ID columns. It adds a string
    ''' column VALUE1 and a Double column VALUE2, and both carry a ColFunction entry in their
    ''' extended properties.
    ''' </summary>
    Public Class VGARTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Only this column is flagged IsPKey in this table. InitRow fills the table's
      ''' PrimaryKeyColumn from the row identifier.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter() {})
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
      ''' <summary>
      ''' VALUE1 is declared like the other string columns. What sets it apart is the ColFunction
      ''' entry it gets in AddColumns.
      ''' </summary>
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
      ''' <summary>
      ''' VALUE2 is the only Double column in either table. Its default is 0.0, so an unset value
      ''' reads as zero through the Double property.
      ''' </summary>
      Public ReadOnly VALUE2Column As New ModelColumn(Of Double)("VALUE2", 0.0, New ModelColumnFilter() {})

      ''' <summary>
      ''' This constructor takes no parent, and Clone uses it to make the empty table passed to
      ''' InitClone. It is Protected, so outside code must use the constructor that takes a parent.
      ''' </summary>
      Protected Sub New()
        ' Only the table name reaches the base here, so the instance has no parent table until
        ' InitClone or the base sets one up.
        MyBase.New("VGART")

        ' Both constructors run the same AddColumns-then-InitClass steps, so a cloned table and a
        ' parented table start with the same ten columns.
        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' The parent AKTETable is upcast to ModelTable for the base constructor, which receives the
      ''' fixed table name "VGART" with that parent.
      ''' </summary>
      Public Sub New(parentTable As AKTETable)
        MyBase.New("VGART", CType(parentTable, ObroFen.Data.Specialized.ModelTable))

        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' Uses the protected parameterless constructor, so the clone starts without a parent and
      ''' with the full column set before InitClone handles it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VGARTTable)
      End Function


      ''' <summary>
      ''' Each column is added in declaration order. The two extended-property assignments come
      ''' straight after the Add of the column they tag.
      ''' </summary>
      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' The ColFunction entry is stored on the column object, not on a row, so every row of this
        ' table shares it. It is set in AddColumns, which means both constructors set it.
        VALUE1Column.ExtendedProperties("ColFunction") = "AUSWGR"
        Columns.Add(VALUE2Column)
        ' VALUE2 gets its own ColFunction entry in the same way. Its value is a different string
        ' from VALUE1's, so the two columns carry different tags.
        VALUE2Column.ExtendedProperties("ColFunction") = "SachStatusMan"
      End Sub

      ''' <summary>
      ''' Same as in USERDATZUIDBERTable: the row identifier goes into PrimaryKeyColumn before the
      ''' row is returned, so rows made by NewRow are keyed.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result

      End Function

      ''' <summary>
      ''' Creates a VGARTRow bound to this table and keys it through InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New VGARTRow(Me))
      End Function


      ''' <summary>
      ''' Must name the class NewRow creates, so that RowType and NewRow agree on the row type.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(AKTEView.VGARTTable.VGARTRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a view table, the same kind as USERDATZUIDBERTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.ViewTable
        End Get
      End Property

      ''' <summary>
      ''' Each property delegates to Get or Set on the matching VGARTTable column. This works only
      ''' while _container is a VGARTTable, otherwise the cast throws.
      ''' </summary>
      Public Class VGARTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As VGARTTable)
          MyBase.New(CType(table, ObroFen.Data.ModelTable))

        End Sub

        Public Overloads Property PKEY As String
          Get
            ' The cast to VGARTTable happens on every read and write. There is no cached table
            ' reference to keep in sync.
            Return Me.Get(CType(_container, VGARTTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VGARTTable).PKEYColumn, value)
          End Set
        End Property

        Public Overloads Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, VGARTTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VGARTTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Overloads Property IDX As Int32
          Get
            ' IDX reads and writes Int32 through the typed column, with 0 as the value when it is
            ' unset.
            Return Me.Get(CType(_container, VGARTTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.Set(CType(_container, VGARTTable).IDXColumn, value)
          End Set
        End Property

        Public Overloads Property VALUE As String
          Get
            Return Me.Get(CType(_container, VGARTTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VGARTTable).VALUEColumn, value)
          End Set
        End Property

        Public Overloads Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, VGARTTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VGARTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Overloads Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, VGARTTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VGARTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Overloads Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, VGARTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VGARTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Overloads Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, VGARTTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VGARTTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Overloads Property VALUE1 As String
          Get
            ' VALUE1 is an ordinary string accessor. Its ColFunction tag sits on the column
            ' object, and this property neither reads nor changes it.
            Return Me.Get(CType(_container, VGARTTable).VALUE1Column)
          End Get
          Set(value As String)
            Me.Set(CType(_container, VGARTTable).VALUE1Column, value)
          End Set
        End Property

        Public Overloads Property VALUE2 As Double
          Get
            ' VALUE2 uses the Double overloads of Get and Set. An unset value reads as 0.0, the
            ' column default.
            Return Me.Get(CType(_container, VGARTTable).VALUE2Column)
          End Get
          Set(value As Double)
            ' The setter takes a Double. Because Option Strict is On, callers holding a String or
            ' Object must convert the value explicitly before assigning it.
            Me.Set(CType(_container, VGARTTable).VALUE2Column, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class AKTERowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The DisplayName attribute gives the bare column name without the AKTE_ prefix, so anything
      ''' that reads this attribute shows the shorter name. The columns live on the AKTEView
      ''' container, not on a child table.
      ''' </summary>
      <System.ComponentModel.DisplayName("AKFAMGRU")> _
      Public Overloads Property AKTE_AKFAMGRU As String
        Get
          ' There are two casts. The container becomes AKTEView to reach the column field, and the
          ' field is then cast to ModelColumn(Of String) so the typed Get overload returns a
          ' String. If the field holds a column of another type, the second cast throws
          ' InvalidCastException.
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_AKFAMGRUColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' The setter repeats both casts on every assignment. The generic type in each cast has
          ' to match the property type so that Set receives a column and a value of the same type.
          Me.Set(CType(CType(_container, AKTEView).AKTE_AKFAMGRUColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' A Double property, so both accessors cast the column to ModelColumn(Of Double). Changing
      ''' the column's type requires changing this cast and the property type together.
      ''' </summary>
      <System.ComponentModel.DisplayName("AKFAMLEV")> _
      Public Overloads Property AKTE_AKFAMLEV As Double
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_AKFAMLEVColumn, ModelColumn(Of Double)))
        End Get
        Set(value As Double)
          Me.Set(CType(CType(_container, AKTEView).AKTE_AKFAMLEVColumn, ModelColumn(Of Double)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AKFAMPARENT")> _
      Public Overloads Property AKTE_AKFAMPARENT As String
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_AKFAMPARENTColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(_container, AKTEView).AKTE_AKFAMPARENTColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AKFAMPOSANF")> _
      Public Overloads Property AKTE_AKFAMPOSANF As Double
        Get
          ' The AKFAMPOSANF and AKFAMPOSANFUEBW accessors follow the same Double pattern, each
          ' tied to its own column field on AKTEView.
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_AKFAMPOSANFColumn, ModelColumn(Of Double)))
        End Get
        Set(value As Double)
          Me.Set(CType(CType(_container, AKTEView).AKTE_AKFAMPOSANFColumn, ModelColumn(Of Double)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AKFAMPOSANFUEBW")> _
      Public Overloads Property AKTE_AKFAMPOSANFUEBW As Double
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_AKFAMPOSANFUEBWColumn, ModelColumn(Of Double)))
        End Get
        Set(value As Double)
          Me.Set(CType(CType(_container, AKTEView).AKTE_AKFAMPOSANFUEBWColumn, ModelColumn(Of Double)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AKFAMREL")> _
      Public Overloads Property AKTE_AKFAMREL As String
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_AKFAMRELColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(_container, AKTEView).AKTE_AKFAMRELColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AKFAMSL")> _
      Public Overloads Property AKTE_AKFAMSL As String
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_AKFAMSLColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(_container, AKTEView).AKTE_AKFAMSLColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AKFAMSLUEBW")> _
      Public Overloads Property AKTE_AKFAMSLUEBW As String
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_AKFAMSLUEBWColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(_container, AKTEView).AKTE_AKFAMSLUEBWColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AKFAMVG11")> _
      Public Overloads Property AKTE_AKFAMVG11 As String
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_AKFAMVG11Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(_container, AKTEView).AKTE_AKFAMVG11Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AKTY")> _
      Public Overloads Property AKTE_AKTY As String
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_AKTYColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(_container, AKTEView).AKTE_AKTYColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ALTESUZ")> _
      Public Overloads Property AKTE_ALTESUZ As String
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_ALTESUZColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(_container, AKTEView).AKTE_ALTESUZColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ALTPKEY")> _
      Public Overloads Property AKTE_ALTPKEY As String
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_ALTPKEYColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(CType(CType(_container, AKTEView).AKTE_ALTPKEYColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' A Date property, which casts its column to ModelColumn(Of Date). Date is a value type, so
      ''' an unset value comes back as a Date value whose content depends on the column's own
      ''' default.
      ''' </summary>
      <System.ComponentModel.DisplayName("ALTPKEYDAT")> _
      Public Overloads Property AKTE_ALTPKEYDAT As Date
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_ALTPKEYDATColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(CType(CType(_container, AKTEView).AKTE_ALTPKEYDATColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

      ''' <summary>
      ''' ANSICHTC01 is a Double accessor while ANSICHTC07 below is an Integer one. Each cast
      ''' follows the type of its own column, not the shared name prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("ANSICHTC01")> _
      Public Overloads Property AKTE_ANSICHTC01 As Double
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_ANSICHTC01Column, ModelColumn(Of Double)))
        End Get
        Set(value As Double)
          Me.Set(CType(CType(_container, AKTEView).AKTE_ANSICHTC01Column, ModelColumn(Of Double)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ANSICHTC07")> _
      Public Overloads Property AKTE_ANSICHTC07 As Integer
        Get
          ' Casts to ModelColumn(Of Integer), the same type as Int32 used in the child tables, so
          ' Get returns the value with no conversion.
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_ANSICHTC07Column, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
          Me.Set(CType(CType(_container, AKTEView).AKTE_ANSICHTC07Column, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ANTFAKMAN")> _
      Public Overloads Property AKTE_ANTFAKMAN As Integer
        Get
          ' The ANTFAKMAN and BETEILNMAN accessors use the same Integer pattern. Their column
          ' fields on AKTEView must be ModelColumn(Of Integer) instances, or these casts fail.
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_ANTFAKMANColumn, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
          Me.Set(CType(CType(_container, AKTEView).AKTE_ANTFAKMANColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AUFTRDAT")> _
      Public Overloads Property AKTE_AUFTRDAT As Date
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_AUFTRDATColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(CType(CType(_container, AKTEView).AKTE_AUFTRDATColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BETEILNMAN")> _
      Public Overloads Property AKTE_BETEILNMAN As Integer
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_BETEILNMANColumn, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
          Me.Set(CType(CType(_container, AKTEView).AKTE_BETEILNMANColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      ''' <summary>
      ''' The identifier and the display name contain a non-ASCII letter. Because the display name
      ''' is passed as a string literal, it keeps that character exactly as written in the
      ''' attribute.
      ''' </summary>
      <System.ComponentModel.DisplayName("DATUMÄN1")> _
      Public Overloads Property AKTE_DATUMÄN1 As Date
        Get
          ' The DATUMÄN1 to DATUMÄN3 and DATUMZU accessors all cast their columns to
          ' ModelColumn(Of Date). The property name, the column field name and the display name
          ' must stay consistent when any of them is changed.
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_DATUMÄN1Column, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(CType(CType(_container, AKTEView).AKTE_DATUMÄN1Column, ModelColumn(Of Date)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN2")> _
      Public Overloads Property AKTE_DATUMÄN2 As Date
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_DATUMÄN2Column, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(CType(CType(_container, AKTEView).AKTE_DATUMÄN2Column, ModelColumn(Of Date)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN3")> _
      Public Overloads Property AKTE_DATUMÄN3 As Date
        Get
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_DATUMÄN3Column, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(CType(CType(_container, AKTEView).AKTE_DATUMÄN3Column, ModelColumn(Of Date)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMZU")> _
      Public Overloads Property AKTE_DATUMZU As Date
        Get
          ' DATUMZU is the last accessor here and uses the same two-step cast and typed Get as the
          ' other Date properties.
          Return Me.Get(CType(CType(_container, AKTEView).AKTE_DATUMZUColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          ' The assignment goes through the AKTEView column, so it writes the value into the
          ' view's data for this row, not into either child table.
          Me.Set(CType(CType(_container, AKTEView).AKTE_DATUMZUColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

    End Class

  End Class
End Namespace
