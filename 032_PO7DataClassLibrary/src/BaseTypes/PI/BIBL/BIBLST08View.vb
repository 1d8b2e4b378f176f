' Builds a model view over the BIBLST08 table that shows each BIBLST08 row next to fields from its
' COMBOBOXDEF and COMBOVARFIELD child tables, which link to it from the parent's PKEY to the
' child's REFPKEY. BIBLST08Table defines the stored columns. When it sits under a BIBL table, it
' also creates both child tables and their relations. Its CreateView hands out a BIBLST08View
' built to match the kind of parent row it receives. BIBLST08View.CreateColumns looks the three
' tables up by name and builds one typed view column per exposed field, which BIBLST08RowView
' reads and writes by property. BIBLST08Row gives direct access to the children, and some of its
' getters create a missing child row on first read.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.ValueConverter


Namespace BaseTypes.PI.BIBL

  ''' <summary>
  ''' Eigenschaften der Spalte 08
  ''' </summary>
  Partial Public Class BIBLST08View
    Inherits ObroFen.Data.Specialized.ModelView


    ''' <summary>
    ''' Every field here is Nothing until CreateColumns assigns it, and the read-only property of
    ''' the same name without the underscore returns it. The first type argument matches the type
    ''' the row view reads and writes. Only the pairs whose two type arguments differ get a
    ''' converter in CreateColumns.
    ''' </summary>
    Protected _COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    Protected _COMBODATEColumn As ModelColumn(Of Date, Date)
    Protected _COMBOCOMMENTColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _NULLALLOWEDColumn As ModelColumn(Of String, String)
    Protected _INSTEADOFNULLColumn As ModelColumn(Of String, String)
    Protected _GALBETOColumn As ModelColumn(Of String, String)
    Protected _SQMODEColumn As ModelColumn(Of String, String)
    Protected _LKEYColumn As ModelColumn(Of String, String)
    Protected _VFCNTXColumn As ModelColumn(Of String, String)
    Protected _VFMODEColumn As ModelColumn(Of String, String)
    Protected _WITHDATEColumn As ModelColumn(Of Boolean, String)
    Protected _WITHREFERENCEColumn As ModelColumn(Of Boolean, String)
    Protected _PROTECTColumn As ModelColumn(Of Boolean, String)
    Protected _ATRTYPEColumn As ModelColumn(Of Integer, String)
    Protected _UNITIDColumn As ModelColumn(Of String, String)
    Protected _UNITDECIMALColumn As ModelColumn(Of Integer, String)
    Protected _UNITMINColumn As ModelColumn(Of String, String)
    Protected _UNITMAXColumn As ModelColumn(Of String, String)
    Protected _USEUNITMINColumn As ModelColumn(Of Boolean, String)
    Protected _USEUNITMAXColumn As ModelColumn(Of Boolean, String)
    Protected _CURRENCYIDColumn As ModelColumn(Of String, String)
    Protected _ISATTRIBUTEColumn As ModelColumn(Of Boolean, String)
    Protected _COLORGRADIENTColumn As ModelColumn(Of Boolean, String)
    Protected _UNITIDVALUEColumn As ModelColumn(Of String, String)
    Protected _WITHCOLORSCALEColumn As ModelColumn(Of Boolean, String)
    Protected _ONLYONCEColumn As ModelColumn(Of Boolean, String)
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
#Region "Table lookup Constructors"

    ''' <summary>
    ''' Roots the view at the BIBLST08 table itself, with no parent row, and CreateView picks this
    ''' overload when it gets no parent row. Every overload passes the same view name
    ''' "BIBL_BIBLST08" to the base.
    ''' </summary>
    Public Sub New(ByVal mt As BIBLST08Table)
      MyBase.New("BIBL_BIBLST08", mt)
    End Sub

    ''' <summary>
    ''' The overloads from here on scope the view to one parent row through the given relation.
    ''' There is one for each parent kind that CreateView tests: a BIBL row or a BIBLST08 row, each
    ''' in its row-view form and its table-row form.
    ''' </summary>
    Public Sub New(parentRow As BIBLView.BIBLRowView, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST08", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLView.BIBLTable.BIBLRow, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST08", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLST08RowView, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST08", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLST08Table.BIBLST08Row, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST08", parentRow, relation)
    End Sub

#End Region

    ''' <summary>
    ''' Builds the view's column set in a fixed order: three columns from BIBLST08 itself, then the
    ''' COMBOBOXDEF columns, then the COMBOVARFIELD columns. Each ModelColumn gets a view-side name,
    ''' the source column from the looked-up table and an optional converter. It is stored in its
    ''' field and also added to Columns, so dropping either step leaves the property and the column
    ''' list out of step.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The three tables are fetched from _tables by the names "BIBLST08", "COMBOBOXDEF" and
      ' "COMBOVARFIELD", so these must match the names the tables were built with. The CType casts
      ' throw an InvalidCastException if a registered table has another type.
      Dim attributeTable As BIBLST08Table = CType(_tables.Item("BIBLST08"), BIBLST08Table)
      Dim combo As COMBOBOXDEFView.COMBOBOXDEFTable = CType(_tables.Item("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
      Dim combovarfield As COMBOVARFIELDTable = CType(_tables.Item("COMBOVARFIELD"), COMBOVARFIELDTable)

      ' View columns backed directly by BIBLST08 keep the names of their source columns and need
      ' no converter.
      _COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("COMBOBOXVALUE", attributeTable.COMBOBOXVALUEColumn, Nothing)
      Me.Columns.Add(_COMBOBOXVALUEColumn)
      ' COMBODATE is the only Date column; it is typed (Date, Date) and so passes Nothing as
      ' converter.
      _COMBODATEColumn = New ModelColumn(Of Date, Date)("COMBODATE", attributeTable.COMBODATEColumn, Nothing)
      Me.Columns.Add(_COMBODATEColumn)
      _COMBOCOMMENTColumn = New ModelColumn(Of String, String)("COMBOCOMMENT", attributeTable.COMBOCOMMENTColumn, Nothing)
      Me.Columns.Add(_COMBOCOMMENTColumn)
      ' COMBOBOXDEF fields that have their own names (VALUE, VALUEFIC, VALUEQMODE,
      ' VALUEINFOCONDPARAM, VALUEDB) keep those names behind a COMBOBOXDEF_ prefix. The prefix
      ' keeps them apart from the COMBOVARFIELD columns of the same names added at the end.
      _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", combo.VALUEColumn, Nothing)
      Me.Columns.Add(_COMBOBOXDEF_VALUEColumn)
      _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", combo.VALUEFICColumn, Nothing)
      Me.Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
      _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", combo.VALUEQMODEColumn, Nothing)
      Me.Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
      _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", combo.VALUEINFOCONDPARAMColumn, Nothing)
      Me.Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
      _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", combo.VALUEDBColumn, Nothing)
      Me.Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
      ' From here the numbered COMBOBOXDEF columns VALUE1 to VALUE23 are exposed under their own
      ' view names, one per number in ascending order. For example, NULLALLOWED reads VALUE1 and
      ' ONLYONCE reads VALUE23. Changing a number here changes which stored value a property
      ' reads.
      _NULLALLOWEDColumn = New ModelColumn(Of String, String)("NULLALLOWED", combo.VALUE1Column, Nothing)
      Me.Columns.Add(_NULLALLOWEDColumn)
      _INSTEADOFNULLColumn = New ModelColumn(Of String, String)("INSTEADOFNULL", combo.VALUE2Column, Nothing)
      Me.Columns.Add(_INSTEADOFNULLColumn)
      _GALBETOColumn = New ModelColumn(Of String, String)("GALBETO", combo.VALUE3Column, Nothing)
      Me.Columns.Add(_GALBETOColumn)
      _SQMODEColumn = New ModelColumn(Of String, String)("SQMODE", combo.VALUE4Column, Nothing)
      Me.Columns.Add(_SQMODEColumn)
      _LKEYColumn = New ModelColumn(Of String, String)("LKEY", combo.VALUE5Column, Nothing)
      Me.Columns.Add(_LKEYColumn)
      _VFCNTXColumn = New ModelColumn(Of String, String)("VFCNTX", combo.VALUE6Column, Nothing)
      Me.Columns.Add(_VFCNTXColumn)
      _VFMODEColumn = New ModelColumn(Of String, String)("VFMODE", combo.VALUE7Column, Nothing)
      Me.Columns.Add(_VFMODEColumn)
      ' Each Boolean view column over a String source gets its own new StringBooleanConverter, and
      ' every Boolean column below follows the same pattern.
      _WITHDATEColumn = New ModelColumn(Of Boolean, String)("WITHDATE", combo.VALUE8Column, New StringBooleanConverter())
      Me.Columns.Add(_WITHDATEColumn)
      _WITHREFERENCEColumn = New ModelColumn(Of Boolean, String)("WITHREFERENCE", combo.VALUE9Column, New StringBooleanConverter())
      Me.Columns.Add(_WITHREFERENCEColumn)
      _PROTECTColumn = New ModelColumn(Of Boolean, String)("PROTECT", combo.VALUE10Column, New StringBooleanConverter())
      Me.Columns.Add(_PROTECTColumn)
      ' The Integer view columns, ATRTYPE on VALUE11 and UNITDECIMAL on VALUE13, use
      ' StringInt32Converter instead. Visual Basic allows the missing parentheses on a
      ' parameterless constructor call.
      _ATRTYPEColumn = New ModelColumn(Of Integer, String)("ATRTYPE", combo.VALUE11Column, New StringInt32Converter)
      Me.Columns.Add(_ATRTYPEColumn)
      _UNITIDColumn = New ModelColumn(Of String, String)("UNITID", combo.VALUE12Column, Nothing)
      Me.Columns.Add(_UNITIDColumn)
      _UNITDECIMALColumn = New ModelColumn(Of Integer, String)("UNITDECIMAL", combo.VALUE13Column, New StringInt32Converter)
      Me.Columns.Add(_UNITDECIMALColumn)
      _UNITMINColumn = New ModelColumn(Of String, String)("UNITMIN", combo.VALUE14Column, Nothing)
      Me.Columns.Add(_UNITMINColumn)
      _UNITMAXColumn = New ModelColumn(Of String, String)("UNITMAX", combo.VALUE15Column, Nothing)
      Me.Columns.Add(_UNITMAXColumn)
      _USEUNITMINColumn = New ModelColumn(Of Boolean, String)("USEUNITMIN", combo.VALUE16Column, New StringBooleanConverter())
      Me.Columns.Add(_USEUNITMINColumn)
      _USEUNITMAXColumn = New ModelColumn(Of Boolean, String)("USEUNITMAX", combo.VALUE17Column, New StringBooleanConverter())
      Me.Columns.Add(_USEUNITMAXColumn)
      _CURRENCYIDColumn = New ModelColumn(Of String, String)("CURRENCYID", combo.VALUE18Column, Nothing)
      Me.Columns.Add(_CURRENCYIDColumn)
      _ISATTRIBUTEColumn = New ModelColumn(Of Boolean, String)("ISATTRIBUTE", combo.VALUE19Column, New StringBooleanConverter())
      Me.Columns.Add(_ISATTRIBUTEColumn)
      _COLORGRADIENTColumn = New ModelColumn(Of Boolean, String)("COLORGRADIENT", combo.VALUE20Column, New StringBooleanConverter())
      Me.Columns.Add(_COLORGRADIENTColumn)
      _UNITIDVALUEColumn = New ModelColumn(Of String, String)("UNITIDVALUE", combo.VALUE21Column, Nothing)
      Me.Columns.Add(_UNITIDVALUEColumn)
      _WITHCOLORSCALEColumn = New ModelColumn(Of Boolean, String)("WITHCOLORSCALE", combo.VALUE22Column, New StringBooleanConverter())
      Me.Columns.Add(_WITHCOLORSCALEColumn)
      _ONLYONCEColumn = New ModelColumn(Of Boolean, String)("ONLYONCE", combo.VALUE23Column, New StringBooleanConverter())
      Me.Columns.Add(_ONLYONCEColumn)

      ' The COMBOVARFIELD columns come last and carry a COMBOVARFIELD_ prefix, mirroring the
      ' COMBOBOXDEF_ block above.
      _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", combovarfield.VALUEColumn, Nothing)
      Me.Columns.Add(_COMBOVARFIELD_VALUEColumn)
      _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", combovarfield.VALUEFICColumn, Nothing)
      Me.Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
      _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", combovarfield.VALUEQMODEColumn, Nothing)
      Me.Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
      _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", combovarfield.VALUEINFOCONDPARAMColumn, Nothing)
      Me.Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
      _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", combovarfield.VALUEDBColumn, Nothing)
      Me.Columns.Add(_COMBOVARFIELD_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Each property below only returns its field, so it yields Nothing if read before
    ''' CreateColumns has run. The row view reaches every value through these properties.
    ''' </summary>
    Public ReadOnly Property COMBOBOXVALUEColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXVALUEColumn
      End Get
    End Property

    Public ReadOnly Property COMBODATEColumn As ModelColumn(Of Date, Date)
      Get
        Return _COMBODATEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOCOMMENTColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOCOMMENTColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' NULLALLOWED through ONLYONCE are the numbered COMBOBOXDEF columns VALUE1 to VALUE23 under
    ''' their view names. The row view labels them with the numbered names through DisplayName.
    ''' </summary>
    Public ReadOnly Property NULLALLOWEDColumn As ModelColumn(Of String, String)
      Get
        Return _NULLALLOWEDColumn
      End Get
    End Property

    Public ReadOnly Property INSTEADOFNULLColumn As ModelColumn(Of String, String)
      Get
        Return _INSTEADOFNULLColumn
      End Get
    End Property

    Public ReadOnly Property GALBETOColumn As ModelColumn(Of String, String)
      Get
        Return _GALBETOColumn
      End Get
    End Property

    Public ReadOnly Property SQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _SQMODEColumn
      End Get
    End Property

    Public ReadOnly Property LKEYColumn As ModelColumn(Of String, String)
      Get
        Return _LKEYColumn
      End Get
    End Property

    Public ReadOnly Property VFCNTXColumn As ModelColumn(Of String, String)
      Get
        Return _VFCNTXColumn
      End Get
    End Property

    Public ReadOnly Property VFMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VFMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' WITHDATE is the first Boolean property and is backed by VALUE8 through a converter. The
    ''' String-typed properties around it are built without one.
    ''' </summary>
    Public ReadOnly Property WITHDATEColumn As ModelColumn(Of Boolean, String)
      Get
        Return _WITHDATEColumn
      End Get
    End Property

    Public ReadOnly Property WITHREFERENCEColumn As ModelColumn(Of Boolean, String)
      Get
        Return _WITHREFERENCEColumn
      End Get
    End Property

    Public ReadOnly Property PROTECTColumn As ModelColumn(Of Boolean, String)
      Get
        Return _PROTECTColumn
      End Get
    End Property

    ''' <summary>
    ''' ATRTYPE and, further down, UNITDECIMAL are the only Integer properties; they are backed by
    ''' VALUE11 and VALUE13.
    ''' </summary>
    Public ReadOnly Property ATRTYPEColumn As ModelColumn(Of Integer, String)
      Get
        Return _ATRTYPEColumn
      End Get
    End Property

    Public ReadOnly Property UNITIDColumn As ModelColumn(Of String, String)
      Get
        Return _UNITIDColumn
      End Get
    End Property

    Public ReadOnly Property UNITDECIMALColumn As ModelColumn(Of Integer, String)
      Get
        Return _UNITDECIMALColumn
      End Get
    End Property

    Public ReadOnly Property UNITMINColumn As ModelColumn(Of String, String)
      Get
        Return _UNITMINColumn
      End Get
    End Property

    Public ReadOnly Property UNITMAXColumn As ModelColumn(Of String, String)
      Get
        Return _UNITMAXColumn
      End Get
    End Property

    Public ReadOnly Property USEUNITMINColumn As ModelColumn(Of Boolean, String)
      Get
        Return _USEUNITMINColumn
      End Get
    End Property

    Public ReadOnly Property USEUNITMAXColumn As ModelColumn(Of Boolean, String)
      Get
        Return _USEUNITMAXColumn
      End Get
    End Property

    Public ReadOnly Property CURRENCYIDColumn As ModelColumn(Of String, String)
      Get
        Return _CURRENCYIDColumn
      End Get
    End Property

    Public ReadOnly Property ISATTRIBUTEColumn As ModelColumn(Of Boolean, String)
      Get
        Return _ISATTRIBUTEColumn
      End Get
    End Property

    Public ReadOnly Property COLORGRADIENTColumn As ModelColumn(Of Boolean, String)
      Get
        Return _COLORGRADIENTColumn
      End Get
    End Property

    Public ReadOnly Property UNITIDVALUEColumn As ModelColumn(Of String, String)
      Get
        Return _UNITIDVALUEColumn
      End Get
    End Property

    Public ReadOnly Property WITHCOLORSCALEColumn As ModelColumn(Of Boolean, String)
      Get
        Return _WITHCOLORSCALEColumn
      End Get
    End Property

    Public ReadOnly Property ONLYONCEColumn As ModelColumn(Of Boolean, String)
      Get
        Return _ONLYONCEColumn
      End Get
    End Property

    ''' <summary>
    ''' These five return the COMBOVARFIELD columns, whose table is linked to BIBLST08 by its own
    ''' relation, separate from COMBOBOXDEF's.
    ''' </summary>
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Runs the base registration first, then calls the two-argument overload with this view and
    ''' the COMBOBOXDEF table, so loaded handling is wired for that child as well. COMBOVARFIELD
    ''' gets no such call here.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
      MyBase.AddLoadedHandler(loadable)

      AddLoadedHandler(Me, Tables.Item("COMBOBOXDEF"))

    End Sub

    ''' <summary>
    ''' Wraps a table row in a BIBLST08RowView bound to this view. The cast requires innerRow to be
    ''' a BIBLST08Row; any other row type raises an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New BIBLST08RowView(Me, CType(innerRow, BIBLST08Table.BIBLST08Row))

    End Function

    ''' <summary>
    ''' Matches the type that NewRow produces, so code that checks RowType agrees with the rows it
    ''' actually gets.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BIBLST08RowView)
      End Get
    End Property

  End Class


  Partial Public Class BIBLST08View

    ''' <summary>
    ''' Holds the stored BIBLST08 rows and owns the COMBOBOXDEF and COMBOVARFIELD child tables, each
    ''' linked from PKEY here to REFPKEY there.
    ''' </summary>
    Public Class BIBLST08Table
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' PKEY is the only column flagged IsPKey. InitRow fills the primary key column with the row
      ''' identifier whenever NewRow creates a row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)

      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)

      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)

      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)

      ''' <summary>
      ''' IDX is an Integer column. The COMBOBOXDEF children created by COMBOBOXDEF_Row get their
      ''' IDX set from the child count at the time each one is added.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)

      Public ReadOnly COMBOBOXVALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("COMBOBOXVALUE", Nothing)

      Public ReadOnly COMBODATEColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("COMBODATE", Nothing)

      Public ReadOnly COMBOCOMMENTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("COMBOCOMMENT", Nothing)

      ''' <summary>
      ''' Clone uses this parameterless constructor. It adds the columns but creates neither child
      ''' tables nor relations, unlike the parent-table constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BIBLST08")

        AddColumns()

        InitClass()

      End Sub

#Region "Table lookup Constructors"

      ''' <summary>
      ''' Used when the table sits under a BIBL table, and the steps must run in this order.
      ''' CreateRelation looks the child tables up through Tables by name and needs
      ''' Columns.Item("PKEY"), so AddColumns and CreateChildTables must come before it. InitClass
      ''' runs last.
      ''' </summary>
      Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
        MyBase.New("BIBLST08", parentTable)

        AddColumns()

        CreateChildTables()

        ' Both relations go from this table's PKEY to the child's REFPKEY. The relation names
        ' ("COMBOBOXDEF" and "BIBLST08_COMBOVARFIELD") differ from each other, while the child
        ' tables are looked up by their own table names.
        CreateRelation("COMBOBOXDEF", Columns.Item("PKEY"), CType(Tables("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable).REFPKEYColumn, True)
        CreateRelation("BIBLST08_COMBOVARFIELD", Columns.Item("PKEY"), CType(Tables("COMBOVARFIELD"), COMBOVARFIELDTable).REFPKEYColumn, True)


        InitClass()
      End Sub

#End Region

      ''' <summary>
      ''' Passes a bare table from the protected constructor to InitClone and returns the result.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BIBLST08Table())
      End Function


      ''' <summary>
      ''' Adds the nine columns in a fixed order, PKEY first. Both constructors call it before
      ''' anything else that uses Columns.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(COMBOBOXVALUEColumn)
        Columns.Add(COMBODATEColumn)
        Columns.Add(COMBOCOMMENTColumn)

      End Sub

      ''' <summary>
      ''' Builds each child table with this table as its parent, and the locals are not read again.
      ''' The method is Overridable, but the constructor's relations still expect tables named
      ''' COMBOBOXDEF and COMBOVARFIELD of the cast types.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        Dim ct As COMBOBOXDEFView.COMBOBOXDEFTable = New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
        Dim vf As COMBOVARFIELDTable = New COMBOVARFIELDTable(Me)

      End Sub

      ''' <summary>
      ''' Picks the BIBLST08View constructor that matches the parent row's runtime type. The checks
      ''' run top to bottom and the first match wins. With no parent row the view is rooted on this
      ''' table, and any other parent kind falls back to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

        If parentRow Is Nothing Then
          Return New BIBLST08View(Me)

        ElseIf TypeOf (parentRow) Is BIBLView.BIBLRowView Then
          Return New BIBLST08View(CType(parentRow, BIBLView.BIBLRowView), parentRelation)

        ElseIf TypeOf (parentRow) Is BIBLView.BIBLTable.BIBLRow Then
          Return New BIBLST08View(CType(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)

        ElseIf TypeOf (parentRow) Is BIBLST08View.BIBLST08RowView Then
          Return New BIBLST08View(CType(parentRow, BIBLST08View.BIBLST08RowView), parentRelation)

        ElseIf TypeOf (parentRow) Is BIBLST08View.BIBLST08Table.BIBLST08Row Then
          Return New BIBLST08View(CType(parentRow, BIBLST08View.BIBLST08Table.BIBLST08Row), parentRelation)

        Else
          Return MyBase.CreateView(parentRelation, parentRow)

        End If
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column before returning the row, so
      ''' every row from NewRow starts with a key.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BIBLST08Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BIBLST08Row)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table as enumTableKind.Child, whereas COMBOVARFIELDTable reports DataChild.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Child
        End Get
      End Property

      ''' <summary>
      ''' Gives typed access to one stored BIBLST08 row and to its children. The children are found
      ''' through the child table's index on REFPKEY, looked up with this row's PKEY.
      ''' </summary>
      Public Class BIBLST08Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BIBLST08Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each column property casts _container to BIBLST08Table to reach the column field, so a
        ''' row works only inside a BIBLST08Table.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, BIBLST08Table).PKEYColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, BIBLST08Table).PKEYColumn, Value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return [Get](Of String)(CType(_container, BIBLST08Table).USERDATZUIDBERColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, BIBLST08Table).USERDATZUIDBERColumn, Value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return [Get](Of String)(CType(_container, BIBLST08Table).USERDATAENIDBERColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, BIBLST08Table).USERDATAENIDBERColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, BIBLST08Table).REFPKEYColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, BIBLST08Table).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return [Get](Of String)(CType(_container, BIBLST08Table).REFPKEYMAINColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, BIBLST08Table).REFPKEYMAINColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, BIBLST08Table).IDXColumn)
          End Get
          Set(Value As Integer)
            [Set](Of Integer)(CType(_container, BIBLST08Table).IDXColumn, Value)
          End Set
        End Property

        Public Property COMBOBOXVALUE As String
          Get
            Return [Get](Of String)(CType(_container, BIBLST08Table).COMBOBOXVALUEColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, BIBLST08Table).COMBOBOXVALUEColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' COMBODATE is typed Date, so reading it returns a Date value instead of Nothing.
        ''' </summary>
        Public Property COMBODATE As Date
          Get
            Return [Get](Of Date)(CType(_container, BIBLST08Table).COMBODATEColumn)
          End Get
          Set(Value As Date)
            [Set](Of Date)(CType(_container, BIBLST08Table).COMBODATEColumn, Value)
          End Set
        End Property

        Public Property COMBOCOMMENT As String
          Get
            Return [Get](Of String)(CType(_container, BIBLST08Table).COMBOCOMMENTColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, BIBLST08Table).COMBOCOMMENTColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Default indexed property that returns the COMBOBOXDEF child at position rowIndex among
        ''' the children whose REFPKEY equals this row's PKEY. If there are too few children and
        ''' ensureRow is True, it appends new children until the index exists. If ensureRow is
        ''' False, it returns Nothing instead.
        ''' </summary>
        Default Public ReadOnly Property COMBOBOXDEF_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
          Get
            Dim ct As COMBOBOXDEFView.COMBOBOXDEFTable = GetSafeChildTableProperties(Of COMBOBOXDEFView.COMBOBOXDEFTable)("COMBOBOXDEF")
            ' The index lookup runs once, before any row is added. The loop below therefore ends
            ' only because this collection grows as AddRow inserts rows whose REFPKEY equals PKEY.
            Dim col As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)

            If col.Count > rowIndex Then
              Return CType(col(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)

            ElseIf ensureRow Then
              ' Each new child gets a GUID in format "N" as PKEY (32 hexadecimal digits, no
              ' hyphens), this row's PKEY as REFPKEY and the current count as IDX. Example: with
              ' one child and rowIndex 2, the loop adds IDX 1 and IDX 2. The count reaches 3,
              ' which is greater than 2, and col(2) is returned.
              Do
                Dim child As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow = CType(ct.NewRow(), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                child.PKEY = System.Guid.NewGuid.ToString("N")
                child.REFPKEY = PKEY
                child.IDX = col.Count
                ct.AddRow(child)
              Loop Until col.Count > rowIndex

              Return CType(col(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
            End If

            Return Nothing
          End Get
        End Property

        ''' <summary>
        ''' Lists the current COMBOBOXDEF children through the same REFPKEY index and creates no
        ''' rows, unlike the default property with ensureRow set.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_Rows As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
          Get
            Dim ct As COMBOBOXDEFView.COMBOBOXDEFTable = GetSafeChildTableProperties(Of COMBOBOXDEFView.COMBOBOXDEFTable)("COMBOBOXDEF")
            Return ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)()
          End Get
        End Property

        ''' <summary>
        ''' Returns the first COMBOVARFIELD child of this row, or creates and adds one when there is
        ''' none, so even a read can add a row to the table. A new child gets a GUID as PKEY and
        ''' this row's PKEY as REFPKEY, but its IDX is not set.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_Row As BIBLST08View.COMBOVARFIELDTable.COMBOVARFIELDRow
          Get
            Dim ct As COMBOVARFIELDTable = GetSafeChildTableProperties(Of COMBOVARFIELDTable)("COMBOVARFIELD")
            Dim Rows As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(PKEY)

            ' Rows.Count is an Integer used as the condition. Visual Basic treats any nonzero
            ' value as True, so this branch runs when at least one child exists.
            If Rows.Count Then
              Return CType(Rows(0), COMBOVARFIELDTable.COMBOVARFIELDRow)

            Else
              Dim child As COMBOVARFIELDTable.COMBOVARFIELDRow = CType(ct.NewRow(), COMBOVARFIELDTable.COMBOVARFIELDRow)
              child.PKEY = System.Guid.NewGuid.ToString("N")
              child.REFPKEY = PKEY
              ct.AddRow(child)

              Return child

            End If


          End Get
        End Property

        ''' <summary>
        ''' The getter reads VALUEDB of the COMBOVARFIELD child and creates that child first if it
        ''' is missing. The setter writes the same text into both VALUEDB and VALUE.
        ''' </summary>
        Public Property COMBOVARFIELD As String
          Get
            Return COMBOVARFIELD_Row.VALUEDB
          End Get
          Set(Value As String)
            ' COMBOVARFIELD_Row is evaluated once for the With block, so both writes go to the
            ' same child. They happen only when Compare.[String] reports that VALUEDB differs.
            ' With VALUEDB "A", assigning "A" writes nothing, while assigning "B" sets VALUEDB and
            ' VALUE to "B".
            With COMBOVARFIELD_Row
              If Not Compare.[String](.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value

              End If

            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the COMBOVARFIELD child, which matches VALUEDB after a write through
        ''' COMBOVARFIELD. Reading it also creates the child if it is missing.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_DESC As String
          Get
            Dim Row As COMBOVARFIELDTable.COMBOVARFIELDRow = COMBOVARFIELD_Row
            Return Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Holds the COMBOVARFIELD children of BIBLST08 rows, each linked back through REFPKEY.
    ''' BIBLST08Row reads and writes only the first child of each row, and this table has no child
    ''' tables of its own.
    ''' </summary>
    Public Class COMBOVARFIELDTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' The column set starts with PKEY, REFPKEY and IDX, then five string value columns. The view
      ''' exposes these five under a COMBOVARFIELD_ prefix.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)

      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)


      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)

      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)

      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)

      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Clone uses this constructor; it creates the same columns but with no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("COMBOVARFIELD")

        AddColumns()

        InitClass()

      End Sub

      ''' <summary>
      ''' BIBLST08Table.CreateChildTables calls this constructor and passes itself as the parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As BIBLST08Table)
        MyBase.New("COMBOVARFIELD", parentTable)

        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New COMBOVARFIELDTable())
      End Function

      Protected Sub AddColumns()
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
      ''' Seeds the primary key with RowIdentifier. COMBOVARFIELD_Row then overwrites PKEY with a
      ''' GUID for the rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New COMBOVARFIELDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(COMBOVARFIELDTable.COMBOVARFIELDRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports DataChild, unlike the Child kind reported by BIBLST08Table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.DataChild
        End Get
      End Property

      ''' <summary>
      ''' Each property casts _container to COMBOVARFIELDTable, so these rows work only inside that
      ''' table.
      ''' </summary>
      Public Class COMBOVARFIELDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As COMBOVARFIELDTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).PKEYColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, COMBOVARFIELDTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).REFPKEYColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, COMBOVARFIELDTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, COMBOVARFIELDTable).IDXColumn)
          End Get
          Set(Value As Integer)
            [Set](Of Integer)(CType(_container, COMBOVARFIELDTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, COMBOVARFIELDTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEFICColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, COMBOVARFIELDTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the field that BIBLST08Row.COMBOVARFIELD compares before it writes VALUEDB
        ''' and VALUE together.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEDBColumn)
          End Get
          Set(Value As String)
            [Set](Of String)(CType(_container, COMBOVARFIELDTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' Klasse zum Fortschreiben unserer ModelView
    ''' </summary>
    Partial Public Class BIBLST08RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Reads and writes go through the view column of the same name, reached by casting
      ''' _container to BIBLST08View. The row view therefore works only inside that view, once
      ''' CreateColumns has filled the columns.
      ''' </summary>
      <DisplayName("COMBOBOXVALUE")>
      Public Property COMBOBOXVALUE As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOBOXVALUEColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOBOXVALUEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBODATE")>
      Public Property COMBODATE As Date
        Get
          Return [Get](Of Date)(CType(_container, BIBLST08View).COMBODATEColumn)
        End Get
        Set(Value As Date)
          [Set](Of Date)(CType(_container, BIBLST08View).COMBODATEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOCOMMENT")>
      Public Property COMBOCOMMENT As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOCOMMENTColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOCOMMENTColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The display name does not always match the property. COMBOBOXDEF_VALUE is shown as
      ''' COMBOBOXDEF_DESC and COMBOBOXDEF_VALUEDB as COMBOBOXDEF, the same pairing BIBLST08Row uses
      ''' for COMBOVARFIELD_DESC and COMBOVARFIELD.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_DESC")>
      Public Property COMBOBOXDEF_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOBOXDEF_VALUEColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOBOXDEF_VALUEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUEFIC")>
      Public Property COMBOBOXDEF_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOBOXDEF_VALUEFICColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOBOXDEF_VALUEFICColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUEQMODE")>
      Public Property COMBOBOXDEF_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOBOXDEF_VALUEQMODEColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOBOXDEF_VALUEQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
      Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF")>
      Public Property COMBOBOXDEF_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOBOXDEF_VALUEDBColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOBOXDEF_VALUEDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' From here the display names keep the numbered source column: NULLALLOWED shows as
      ''' COMBOBOXDEF_VALUE1, and so on up to ONLYONCE as COMBOBOXDEF_VALUE23.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_VALUE1")>
      Public Property NULLALLOWED As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).NULLALLOWEDColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).NULLALLOWEDColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE2")>
      Public Property INSTEADOFNULL As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).INSTEADOFNULLColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).INSTEADOFNULLColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE3")>
      Public Property GALBETO As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).GALBETOColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).GALBETOColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE4")>
      Public Property SQMODE As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).SQMODEColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).SQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE5")>
      Public Property LKEY As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).LKEYColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).LKEYColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE6")>
      Public Property VFCNTX As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).VFCNTXColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).VFCNTXColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE7")>
      Public Property VFMODE As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).VFMODEColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).VFMODEColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Boolean properties such as WITHDATE get their value through the view column's converter,
      ''' because that column pairs Boolean with a String source.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_VALUE8")>
      Public Property WITHDATE As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, BIBLST08View).WITHDATEColumn)
        End Get
        Set(Value As Boolean)
          [Set](Of Boolean)(CType(_container, BIBLST08View).WITHDATEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE9")>
      Public Property WITHREFERENCE As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, BIBLST08View).WITHREFERENCEColumn)
        End Get
        Set(Value As Boolean)
          [Set](Of Boolean)(CType(_container, BIBLST08View).WITHREFERENCEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE10")>
      Public Property PROTECT As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, BIBLST08View).PROTECTColumn)
        End Get
        Set(Value As Boolean)
          [Set](Of Boolean)(CType(_container, BIBLST08View).PROTECTColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' ATRTYPE is read as an Integer through the StringInt32Converter on VALUE11. UNITDECIMAL
      ''' below does the same on VALUE13.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_VALUE11")>
      Public Property ATRTYPE As Integer
        Get
          Return [Get](Of Integer)(CType(_container, BIBLST08View).ATRTYPEColumn)
        End Get
        Set(Value As Integer)
          [Set](Of Integer)(CType(_container, BIBLST08View).ATRTYPEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE12")>
      Public Property UNITID As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).UNITIDColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).UNITIDColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE13")>
      Public Property UNITDECIMAL As Integer
        Get
          Return [Get](Of Integer)(CType(_container, BIBLST08View).UNITDECIMALColumn)
        End Get
        Set(Value As Integer)
          [Set](Of Integer)(CType(_container, BIBLST08View).UNITDECIMALColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE14")>
      Public Property UNITMIN As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).UNITMINColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).UNITMINColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE15")>
      Public Property UNITMAX As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).UNITMAXColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).UNITMAXColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' USEUNITMIN and USEUNITMAX are Booleans on VALUE16 and VALUE17, next to the String-typed
      ''' UNITMIN and UNITMAX on VALUE14 and VALUE15.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_VALUE16")>
      Public Property USEUNITMIN As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, BIBLST08View).USEUNITMINColumn)
        End Get
        Set(Value As Boolean)
          [Set](Of Boolean)(CType(_container, BIBLST08View).USEUNITMINColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE17")>
      Public Property USEUNITMAX As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, BIBLST08View).USEUNITMAXColumn)
        End Get
        Set(Value As Boolean)
          [Set](Of Boolean)(CType(_container, BIBLST08View).USEUNITMAXColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE18")>
      Public Property CURRENCYID As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).CURRENCYIDColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).CURRENCYIDColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE19")>
      Public Property ISATTRIBUTE As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, BIBLST08View).ISATTRIBUTEColumn)
        End Get
        Set(Value As Boolean)
          [Set](Of Boolean)(CType(_container, BIBLST08View).ISATTRIBUTEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE20")>
      Public Property COLORGRADIENT As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, BIBLST08View).COLORGRADIENTColumn)
        End Get
        Set(Value As Boolean)
          [Set](Of Boolean)(CType(_container, BIBLST08View).COLORGRADIENTColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE21")>
      Public Property UNITIDVALUE As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).UNITIDVALUEColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).UNITIDVALUEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE22")>
      Public Property WITHCOLORSCALE As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, BIBLST08View).WITHCOLORSCALEColumn)
        End Get
        Set(Value As Boolean)
          [Set](Of Boolean)(CType(_container, BIBLST08View).WITHCOLORSCALEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUE23")>
      Public Property ONLYONCE As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, BIBLST08View).ONLYONCEColumn)
        End Get
        Set(Value As Boolean)
          [Set](Of Boolean)(CType(_container, BIBLST08View).ONLYONCEColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The COMBOVARFIELD properties follow the COMBOBOXDEF display naming: VALUE is shown as
      ''' COMBOVARFIELD_DESC and VALUEDB as COMBOVARFIELD. Each setter writes only its own view
      ''' column, so the VALUE and VALUEDB pairing done by BIBLST08Row.COMBOVARFIELD does not happen
      ''' here.
      ''' </summary>
      <DisplayName("COMBOVARFIELD_DESC")>
      Public Property COMBOVARFIELD_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOVARFIELD_VALUEColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOVARFIELD_VALUEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOVARFIELD_VALUEFIC")>
      Public Property COMBOVARFIELD_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOVARFIELD_VALUEFICColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOVARFIELD_VALUEFICColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOVARFIELD_VALUEQMODE")>
      Public Property COMBOVARFIELD_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOVARFIELD_VALUEQMODEColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOVARFIELD_VALUEQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
      Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Writing this property changes only the VALUEDB view column; COMBOVARFIELD_VALUE keeps its
      ''' previous text unless it is set separately.
      ''' </summary>
      <DisplayName("COMBOVARFIELD")>
      Public Property COMBOVARFIELD_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, BIBLST08View).COMBOVARFIELD_VALUEDBColumn)
        End Get
        Set(Value As String)
          [Set](Of String)(CType(_container, BIBLST08View).COMBOVARFIELD_VALUEDBColumn, Value)
        End Set
      End Property

    End Class

  End Class

End Namespace
