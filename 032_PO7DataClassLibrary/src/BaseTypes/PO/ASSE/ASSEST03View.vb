' Builds a view over ASSEST03 records that presents each record as one flat row, together with
' values from its COMBOBOXDEF child rows and its COMBOVARFIELD child row. ASSEST03Table holds the
' stored columns. When it is built under an ASSEView.ASSETable, it also creates the two child
' tables and links them from its PKEY to their REFPKEY. CreateView then picks the ASSEST03View
' constructor that matches the parent row's runtime type. The view's CreateColumns maps each view
' column onto a column of one of the three tables, converting string-stored VALUE columns to
' Boolean or Int32 where needed. NewRow wraps every table row in an ASSEST03RowView, whose
' properties read and write through those mapped columns.
Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.ValueConverter
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.ASSE
  '============================================================================================================================================================================================================================================    
  Partial Public Class ASSEST03View : Inherits ObroFen.Data.Specialized.ModelView

    '============================================================================================================================================================================================================================================    
    Public Sub New(mt As ASSEST03Table)
      ' Unfiltered form over the whole table, chosen by ASSEST03Table.CreateView when no parent
      ' row is given. All five constructors pass the same view name "ASSE_ASSEST03" to the base,
      ' so the name never depends on which kind of parent the view hangs under.
      MyBase.New("ASSE_ASSEST03", mt)
    End Sub

    ''' <summary>
    ''' Form for a view under an ASSE row view; the relation is passed through so the base can
    ''' restrict the view to that parent's related rows. CreateView selects this overload when the
    ''' parent row's runtime type is ASSEView.ASSERowView.
    ''' </summary>
    Public Sub New(parentRow As ASSEView.ASSERowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("ASSE_ASSEST03", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view form, but the parent is the raw ASSE table row rather than its view
    ''' wrapper. CreateView chooses this one when parentRow is an ASSEView.ASSETable.ASSERow.
    ''' </summary>
    Public Sub New(parentRow As ASSEView.ASSETable.ASSERow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("ASSE_ASSEST03", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Allows an ASSEST03 view to be nested under another ASSEST03 row view through the given
    ''' relation. It is reached from CreateView when the parent is an ASSEST03RowView.
    ''' </summary>
    Public Sub New(parentRow As ASSEST03RowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("ASSE_ASSEST03", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Counterpart of the previous overload for a raw ASSEST03Row parent. Having overloads for both
    ''' the row and its view lets callers pass either object without converting it first.
    ''' </summary>
    Public Sub New(parentRow As ASSEST03Table.ASSEST03Row, relation As ObroFen.Data.ModelRelation)
      MyBase.New("ASSE_ASSEST03", parentRow, relation)
    End Sub

    '============================================================================================================================================================================================================================================    
    Protected Overrides Sub CreateColumns()
      ' The three tables are looked up by name in _tables and cast to their concrete types.
      ' ASSEST03 is the main table, and COMBOBOXDEF and COMBOVARFIELD are the children that
      ' ASSEST03Table.CreateChildTables builds. If a key is absent or holds a table of another
      ' type, the lookup, the cast or the later member access fails before any column is added.
      Dim mainTbl = CType(_tables("ASSEST03"), ASSEST03Table)
      Dim comboBoxDefTbl = CType(_tables("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
      Dim comboVarFieldTbl = CType(_tables("COMBOVARFIELD"), COMBOVARFIELDTable)
      ' Each ModelColumn here gets a view column name, the table column it reads, a converter and
      ' a fourth value. The converter is Nothing whenever the view type and the stored type are
      ' both String. The fourth value is Nothing for strings, False for Booleans, 0 for Int32 and
      ' DateTime.MinValue for dates.
      _COMBOBOXVALUEColumn = New ModelColumn(Of String, System.String)("COMBOBOXVALUE", mainTbl.COMBOBOXVALUEColumn, Nothing, Nothing)
      ' Each field is assigned before it is added, so the read-only Column properties return the
      ' very instance held in Columns. Until this method has run, those properties return Nothing.
      Columns.Add(_COMBOBOXVALUEColumn)
      ' The DateTime.MinValue given here is the same default that ASSEST03Table declares for its
      ' COMBODATEColumn, so the view and the table agree on the empty date.
      _COMBODATEColumn = New ModelColumn(Of DateTime, System.DateTime)("COMBODATE", mainTbl.COMBODATEColumn, Nothing, System.DateTime.MinValue)
      Columns.Add(_COMBODATEColumn)
      ' The COMBOBOXDEF_ prefix keeps these five view names apart from the COMBOVARFIELD_ columns
      ' further down. Both groups read source columns with identical names: VALUE, VALUEFIC,
      ' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
      _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, System.String)("COMBOBOXDEF_VALUE", comboBoxDefTbl.VALUEColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEColumn)
      _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, System.String)("COMBOBOXDEF_VALUEFIC", comboBoxDefTbl.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
      _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, System.String)("COMBOBOXDEF_VALUEQMODE", comboBoxDefTbl.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
      _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, System.String)("COMBOBOXDEF_VALUEINFOCONDPARAM", comboBoxDefTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
      _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, System.String)("COMBOBOXDEF_VALUEDB", comboBoxDefTbl.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
      ' From here on, COMBOBOXDEF's numbered columns VALUE1 to VALUE23 are exposed under their own
      ' view names, one view column per source column. The row view's DisplayName attributes still
      ' carry the COMBOBOXDEF_VALUEn names, so the view name and the display name differ for these
      ' columns.
      _NULLALLOWEDColumn = New ModelColumn(Of String, System.String)("NULLALLOWED", comboBoxDefTbl.VALUE1Column, Nothing, Nothing)
      Columns.Add(_NULLALLOWEDColumn)
      _INSTEADOFNULLColumn = New ModelColumn(Of String, System.String)("INSTEADOFNULL", comboBoxDefTbl.VALUE2Column, Nothing, Nothing)
      Columns.Add(_INSTEADOFNULLColumn)
      _GALBETOColumn = New ModelColumn(Of String, System.String)("GALBETO", comboBoxDefTbl.VALUE3Column, Nothing, Nothing)
      Columns.Add(_GALBETOColumn)
      _SQMODEColumn = New ModelColumn(Of String, System.String)("SQMODE", comboBoxDefTbl.VALUE4Column, Nothing, Nothing)
      Columns.Add(_SQMODEColumn)
      _LKEYColumn = New ModelColumn(Of String, System.String)("LKEY", comboBoxDefTbl.VALUE5Column, Nothing, Nothing)
      Columns.Add(_LKEYColumn)
      _VFCNTXColumn = New ModelColumn(Of String, System.String)("VFCNTX", comboBoxDefTbl.VALUE6Column, Nothing, Nothing)
      Columns.Add(_VFCNTXColumn)
      _VFMODEColumn = New ModelColumn(Of String, System.String)("VFMODE", comboBoxDefTbl.VALUE7Column, Nothing, Nothing)
      Columns.Add(_VFMODEColumn)
      ' WITHDATE is stored as a string in VALUE8 but presented as Boolean, so a
      ' StringBooleanConverter sits between them and False is given as the fourth value. The same
      ' pattern repeats for every Boolean column below.
      _WITHDATEColumn = New ModelColumn(Of Boolean, System.String)("WITHDATE", comboBoxDefTbl.VALUE8Column, New StringBooleanConverter(), False)
      Columns.Add(_WITHDATEColumn)
      _WITHREFERENCEColumn = New ModelColumn(Of Boolean, System.String)("WITHREFERENCE", comboBoxDefTbl.VALUE9Column, New StringBooleanConverter(), False)
      Columns.Add(_WITHREFERENCEColumn)
      _PROTECTColumn = New ModelColumn(Of Boolean, System.String)("PROTECT", comboBoxDefTbl.VALUE10Column, New StringBooleanConverter(), False)
      Columns.Add(_PROTECTColumn)
      ' ATRTYPE is the first string-to-Int32 mapping: VALUE11 is read through a
      ' StringInt32Converter with 0 as the fourth value. UNITDECIMAL on VALUE13 follows the same
      ' pattern.
      _ATRTYPEColumn = New ModelColumn(Of Int32, System.String)("ATRTYPE", comboBoxDefTbl.VALUE11Column, New StringInt32Converter(), 0)
      Columns.Add(_ATRTYPEColumn)
      _UNITIDColumn = New ModelColumn(Of String, System.String)("UNITID", comboBoxDefTbl.VALUE12Column, Nothing, Nothing)
      Columns.Add(_UNITIDColumn)
      _UNITDECIMALColumn = New ModelColumn(Of Int32, System.String)("UNITDECIMAL", comboBoxDefTbl.VALUE13Column, New StringInt32Converter(), 0)
      Columns.Add(_UNITDECIMALColumn)
      ' UNITMIN and UNITMAX stay strings with no converter. Only USEUNITMIN and USEUNITMAX, on
      ' VALUE16 and VALUE17, are converted to Boolean.
      _UNITMINColumn = New ModelColumn(Of String, System.String)("UNITMIN", comboBoxDefTbl.VALUE14Column, Nothing, Nothing)
      Columns.Add(_UNITMINColumn)
      _UNITMAXColumn = New ModelColumn(Of String, System.String)("UNITMAX", comboBoxDefTbl.VALUE15Column, Nothing, Nothing)
      Columns.Add(_UNITMAXColumn)
      _USEUNITMINColumn = New ModelColumn(Of Boolean, System.String)("USEUNITMIN", comboBoxDefTbl.VALUE16Column, New StringBooleanConverter(), False)
      Columns.Add(_USEUNITMINColumn)
      _USEUNITMAXColumn = New ModelColumn(Of Boolean, System.String)("USEUNITMAX", comboBoxDefTbl.VALUE17Column, New StringBooleanConverter(), False)
      Columns.Add(_USEUNITMAXColumn)
      _CURRENCYIDColumn = New ModelColumn(Of String, System.String)("CURRENCYID", comboBoxDefTbl.VALUE18Column, Nothing, Nothing)
      Columns.Add(_CURRENCYIDColumn)
      _ISATTRIBUTEColumn = New ModelColumn(Of Boolean, System.String)("ISATTRIBUTE", comboBoxDefTbl.VALUE19Column, New StringBooleanConverter(), False)
      Columns.Add(_ISATTRIBUTEColumn)
      _COLORGRADIENTColumn = New ModelColumn(Of Boolean, System.String)("COLORGRADIENT", comboBoxDefTbl.VALUE20Column, New StringBooleanConverter(), False)
      Columns.Add(_COLORGRADIENTColumn)
      _UNITIDVALUEColumn = New ModelColumn(Of String, System.String)("UNITIDVALUE", comboBoxDefTbl.VALUE21Column, Nothing, Nothing)
      Columns.Add(_UNITIDVALUEColumn)
      _WITHCOLORSCALEColumn = New ModelColumn(Of Boolean, System.String)("WITHCOLORSCALE", comboBoxDefTbl.VALUE22Column, New StringBooleanConverter(), False)
      Columns.Add(_WITHCOLORSCALEColumn)
      _ONLYONCEColumn = New ModelColumn(Of Boolean, System.String)("ONLYONCE", comboBoxDefTbl.VALUE23Column, New StringBooleanConverter(), False)
      Columns.Add(_ONLYONCEColumn)
      ' The five COMBOVARFIELD columns point at the child table that ASSEST03Row treats as holding
      ' at most one row per parent. The row view's COMBOVARFIELD_VALUEDB and COMBOVARFIELD_VALUE
      ' therefore correspond to the table row's COMBOVARFIELD and COMBOVARFIELD_DESC properties.
      _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, System.String)("COMBOVARFIELD_VALUE", comboVarFieldTbl.VALUEColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEColumn)
      _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, System.String)("COMBOVARFIELD_VALUEFIC", comboVarFieldTbl.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
      _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, System.String)("COMBOVARFIELD_VALUEQMODE", comboVarFieldTbl.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
      _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, System.String)("COMBOVARFIELD_VALUEINFOCONDPARAM", comboVarFieldTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
      _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, System.String)("COMBOVARFIELD_VALUEDB", comboVarFieldTbl.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
    End Sub

    '============================================================================================================================================================================================================================================    
    Protected Overloads Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
      ' The base registration for the given loadable runs first. Then the shared AddLoadedHandler
      ' is called with this view and the COMBOBOXDEF table. The COMBOVARFIELD table is not passed
      ' to it here.
      MyBase.AddLoadedHandler(loadable)
      ' Tables("COMBOBOXDEF") must already resolve when this runs, which depends on the same table
      ' registration that CreateColumns relies on.
      ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables("COMBOBOXDEF"))
    End Sub

    '================================================================================================================================================================================================================================================    
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' Wraps each inner table row in an ASSEST03RowView bound to this view. CType throws an
      ' InvalidCastException if innerRow is not an ASSEST03Row, so this view only works over
      ' ASSEST03Table rows. The type created here must stay in step with RowType.
      Return New ASSEST03RowView(Me, CType(innerRow, ASSEST03Table.ASSEST03Row))
    End Function

    '================================================================================================================================================================================================================================================    
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Reports ASSEST03RowView, the type NewRow creates. The two must match wherever the row
        ' type is checked against the rows actually produced.
        Return GetType(ASSEST03RowView)
      End Get
    End Property

    '====================================================================================================================================================================    
    Public Class ASSEST03Table : Inherits ObroFen.Data.Specialized.ModelTable

      '==============================================================================================================================================
      Protected Sub New()
        ' Protected form used only by Clone. It adds the columns but builds no child tables and no
        ' relations, leaving the rest of the copy to InitClone.
        MyBase.New("ASSEST03")
        AddColumns()
        InitClass()
      End Sub

      '==============================================================================================================================================
      Public Sub New(parentTable As ASSEView.ASSETable)
        ' Form used under an ASSE table. Passing parentTable to the base attaches this table to
        ' that parent, in the same way that CreateChildTables attaches the children to this table.
        MyBase.New("ASSEST03", parentTable)
        AddColumns()
        ' Must run after AddColumns and before the relations: CreateRelation looks up
        ' Columns("PKEY") on this table and, through Me(table, column), the REFPKEY column of each
        ' child. The children exist only once they have been constructed here.
        CreateChildTables()
        ' Links this row's PKEY to COMBOBOXDEF.REFPKEY. ASSEST03Row's child accessors query the
        ' REFPKEY index by that same PKEY. This relation is named "COMBOBOXDEF", while the next
        ' one is named "ASSEST03_COMBOVARFIELD", so lookups by relation name must use these exact
        ' strings.
        CreateRelation("COMBOBOXDEF", Columns("PKEY"), Me("COMBOBOXDEF", "REFPKEY"), True)
        CreateRelation("ASSEST03_COMBOVARFIELD", Columns("PKEY"), Me("COMBOVARFIELD", "REFPKEY"), True)
        ' InitClass runs last in both constructors, after all columns, child tables and relations
        ' are in place.
        InitClass()
      End Sub

      '==============================================================================================================================================
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy is built through the protected parameterless constructor and then passed to
        ' InitClone, which returns the result as a ModelTable.
        Return MyBase.InitClone(New ASSEST03Table())
      End Function

      '==============================================================================================================================================
      Protected Sub AddColumns()
        ' Key and bookkeeping columns come first, then the two data columns COMBOBOXVALUE and
        ' COMBODATE. The column objects are instance fields whose initializers run right after
        ' MyBase.New, so they already exist when a constructor calls this method.
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(COMBOBOXVALUEColumn)
        Columns.Add(COMBODATEColumn)
      End Sub

      '==============================================================================================================================================
      Protected Overridable Sub CreateChildTables()
        ' Each child table takes this table as its parent, and COMBOVARFIELDTable's constructor
        ' passes that parent on to its base. The locals are not read afterwards. Being
        ' Overridable, a subclass can build different child tables, but the relations in the
        ' constructor still expect tables named COMBOBOXDEF and COMBOVARFIELD with a REFPKEY
        ' column.
        Dim comboBoxDefTbl = New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
        Dim comboVarFieldTbl = New COMBOVARFIELDTable(Me)
      End Sub

      '==============================================================================================================================================
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' A missing parent row gives an unfiltered view over this table. The checks that follow
        ' match the four parent types that ASSEST03View has constructors for. Any other parent
        ' type falls through to the base implementation.
        If parentRow Is Nothing Then Return New ASSEST03View(Me)
        If TypeOf parentRow Is ASSEView.ASSERowView Then Return New ASSEST03View(CType(parentRow, ASSEView.ASSERowView), parentRelation)
        If TypeOf parentRow Is ASSEView.ASSETable.ASSERow Then Return New ASSEST03View(CType(parentRow, ASSEView.ASSETable.ASSERow), parentRelation)
        If TypeOf parentRow Is ASSEST03RowView Then Return New ASSEST03View(CType(parentRow, ASSEST03RowView), parentRelation)
        ' ASSEST03Row resolves to the nested row type of this table. Together with the
        ' ASSEST03RowView check above, this lets an ASSEST03 view be nested under an ASSEST03
        ' parent.
        If TypeOf parentRow Is ASSEST03Row Then Return New ASSEST03View(CType(parentRow, ASSEST03Row), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      '==============================================================================================================================================
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new row gets its RowIdentifier as its primary key at creation, so it has a PKEY
        ' before it is added. The child-row accessors on ASSEST03Row then overwrite the PKEY of
        ' the rows they create with a GUID string.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      '==============================================================================================================================================
      Public Overrides Function NewRow() As ModelRowBase
        ' NewRow only creates and initializes the row. Adding it to the table is a separate AddRow
        ' call, as the child accessors show.
        Return InitRow(New ASSEST03Row(Me))
      End Function

      '==============================================================================================================================================
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ASSEST03Row)
        End Get
      End Property

      '==============================================================================================================================================
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' ASSEST03Table reports NLSN, while its COMBOVARFIELD child reports SINGLELANGUAGE; the
          ' two tables are deliberately classified differently.
          Return enumTableKind.NLSN
        End Get
      End Property
      '====================================================================================================================================================================    
      Public Class ASSEST03Row : Inherits ObroFen.Data.ModelRow

        '==============================================================================================================================================
        Public Sub New(table As ASSEST03Table)
          ' The table passed in becomes the row's container. Every property below casts that
          ' container back to ASSEST03Table, so the row must belong to one.
          MyBase.New(table)
        End Sub

        '    STANDARD PROPERTIES
        '---------------------------------------    
        Public Property PKEY() As System.String
          Get
            ' Each property goes through the owning table's column object instead of a name. The
            ' value type and the default come from the column declarations at the end of
            ' ASSEST03Table.
            Return [Get](CType(_container, ASSEST03Table).PKEYColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, ASSEST03Table).PKEYColumn, value)
          End Set
        End Property
        Public Property USERDATZUIDBER() As System.String
          Get
            Return [Get](CType(_container, ASSEST03Table).USERDATZUIDBERColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, ASSEST03Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Property USERDATAENIDBER() As System.String
          Get
            Return [Get](CType(_container, ASSEST03Table).USERDATAENIDBERColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, ASSEST03Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Child tables store this row's PKEY in their own REFPKEY columns. Changing PKEY after
        ''' children exist therefore stops those children from being found through this row.
        ''' </summary>
        Public Property REFPKEY() As System.String
          Get
            Return [Get](CType(_container, ASSEST03Table).REFPKEYColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, ASSEST03Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN() As System.String
          Get
            Return [Get](CType(_container, ASSEST03Table).REFPKEYMAINColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, ASSEST03Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is the only Int32 column; its declared default is 0.
        ''' </summary>
        Public Property IDX() As System.Int32
          Get
            Return [Get](CType(_container, ASSEST03Table).IDXColumn)
          End Get
          Set(value As System.Int32)
            [Set](CType(_container, ASSEST03Table).IDXColumn, value)
          End Set
        End Property
        Public Property COMBOBOXVALUE() As System.String
          Get
            Return [Get](CType(_container, ASSEST03Table).COMBOBOXVALUEColumn)
          End Get
          Set(value As System.String)
            [Set](CType(_container, ASSEST03Table).COMBOBOXVALUEColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' An unset COMBODATE reads as DateTime.MinValue, the default declared on COMBODATEColumn.
        ''' </summary>
        Public Property COMBODATE() As System.DateTime
          Get
            Return [Get](CType(_container, ASSEST03Table).COMBODATEColumn)
          End Get
          Set(value As System.DateTime)
            [Set](CType(_container, ASSEST03Table).COMBODATEColumn, value)
          End Set
        End Property

        '    CHILDTABLEROWITEMS PROPERTIES
        '---------------------------------------
        Default Public ReadOnly Property COMBOBOXDEF_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
          Get
            ' Default indexed property: row(i) returns the i-th COMBOBOXDEF child whose REFPKEY
            ' equals this PKEY. Without ensureRow, an index past the end gives Nothing. With
            ' ensureRow, rows are appended until the index exists. For example, with one child and
            ' rowIndex 3, it adds rows with IDX 1, 2 and 3, then returns the one with IDX 3. The
            ' loop condition depends on rowColl growing as AddRow adds rows.
            Dim bufrow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
            ' Fetches the child table through the row's child-table lookup and casts it to the
            ' concrete COMBOBOXDEF table type, so its typed REFPKEYColumn and row type are
            ' available.
            Dim childTbl = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
            ' Looks up the REFPKEY index by this row's PKEY to get all COMBOBOXDEF rows belonging
            ' to this record. With no children this is an empty collection, so Count is 0.
            Dim rowColl = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(PKEY)
            If rowColl.Count > rowIndex Then Return CType(rowColl(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
            If ensureRow Then
              Do
                bufrow = CType(childTbl.NewRow(), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                ' New child keys are GUIDs in "N" format, 32 hex digits without hyphens. They
                ' replace the RowIdentifier key that InitRow assigned.
                bufrow.PKEY = System.Guid.NewGuid.ToString("N")
                bufrow.REFPKEY = PKEY
                ' IDX takes the count before the add, so appended rows number 0, 1, 2 and onwards
                ' after any that already exist.
                bufrow.IDX = rowColl.Count
                childTbl.AddRow(bufrow)
              Loop While rowColl.Count <= rowIndex
              ' bufrow is always assigned here, because the Do loop runs at least once before its
              ' condition is tested.
              Return bufrow
            End If
            Return Nothing
          End Get
        End Property

        ''' <summary>
        ''' Unlike the indexed form, this property never creates rows. It returns an empty sequence
        ''' when no COMBOBOXDEF child refers to this PKEY.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_Rows() As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
          Get
            Dim childTbl = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
            Return childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)()
          End Get
        End Property

        '    COMBOVARFIELDROWITEM PROPERTIES
        '-----------------------------------------
        Public ReadOnly Property COMBOVARFIELD_Row() As COMBOVARFIELDTable.COMBOVARFIELDRow
          Get
            ' Treats COMBOVARFIELD as at most one row per record. If rows exist, the first is
            ' returned. If none exist, a new one with a GUID key and REFPKEY set to this PKEY is
            ' added and returned. Even a read can therefore add a row to the child table. IDX is
            ' left at its default of 0.
            Dim childTbl = CType(GetSafeChildTableProperties("COMBOVARFIELD"), COMBOVARFIELDTable)
            Dim rowColl = childTbl.IndexContainer.GetIndex(childTbl.REFPKEYColumn).Rows(PKEY)
            If rowColl.Count <> 0 Then Return CType(rowColl(0), COMBOVARFIELDTable.COMBOVARFIELDRow)
            Dim bufrow = CType(childTbl.NewRow(), COMBOVARFIELDTable.COMBOVARFIELDRow)
            bufrow.PKEY = System.Guid.NewGuid.ToString("N")
            bufrow.REFPKEY = PKEY
            childTbl.AddRow(bufrow)
            Return bufrow
          End Get
        End Property

        '    COMBOVARFIELDVALUE PROPERTIES
        '-----------------------------------------
        Public Property COMBOVARFIELD() As System.String
          Get
            ' Reading COMBOVARFIELD goes through COMBOVARFIELD_Row, so it creates the child row on
            ' first access. The value returned is the child's VALUEDB.
            Return COMBOVARFIELD_Row.VALUEDB
          End Get
          Set(ByVal value As System.String)
            ' The row is fetched once, so the comparison and both writes act on the same child
            ' row, which is created here if it was absent.
            Dim bufrow = COMBOVARFIELD_Row
            ' Writes only when Compare.String reports a difference, so assigning an equal value
            ' leaves the child untouched. Otherwise VALUE gets the same string as VALUEDB, and
            ' COMBOVARFIELD_DESC then reads back exactly what was assigned.
            If Not Compare.String(bufrow.VALUEDB, value) Then
              bufrow.VALUEDB = value
              bufrow.VALUE = value
            End If
          End Set
        End Property
        Public ReadOnly Property COMBOVARFIELD_DESC() As System.String
          Get
            ' COMBOVARFIELD_DESC reads the child's VALUE, which the COMBOVARFIELD setter keeps
            ' equal to VALUEDB. Like the getter, reading it creates the child row if none exists.
            Return COMBOVARFIELD_Row.VALUE
          End Get
        End Property
      End Class

      'Standard Columns
      '--------------------------------------------------------    
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Column definitions are per-instance fields, so each table instance, including a clone,
      ''' owns its own column objects. The second constructor argument is the column's default
      ''' value.
      ''' </summary>
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      ''' <summary>
      ''' IDX defaults to 0. Rows created through COMBOBOXDEF_Row get an explicit IDX on their
      ''' COMBOBOXDEF child instead.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
      Public ReadOnly COMBOBOXVALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("COMBOBOXVALUE", Nothing)
      ''' <summary>
      ''' DateTime.MinValue is the date default here and is also used by the view's COMBODATE
      ''' column.
      ''' </summary>
      Public ReadOnly COMBODATEColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("COMBODATE", DateTime.MinValue)
    End Class

    '==========================================================================================================================================================================
    Public Class COMBOVARFIELDTable : Inherits ObroFen.Data.Specialized.ModelTable

      '==============================================================================================================================================
      Protected Sub New()
        ' Used only by Clone. Like ASSEST03Table's parameterless form, it creates the columns
        ' without a parent.
        MyBase.New("COMBOVARFIELD")
        AddColumns()
        InitClass()
      End Sub

      '==============================================================================================================================================
      Public Sub New(parentTable As ASSEST03Table)
        ' COMBOVARFIELD has no children of its own, so this constructor adds no relations. The
        ' link to ASSEST03 comes from the relation that the parent table creates on this table's
        ' REFPKEY.
        MyBase.New("COMBOVARFIELD", parentTable)
        AddColumns()
        InitClass()
      End Sub

      '==============================================================================================================================================
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New COMBOVARFIELDTable())
      End Function

      '==============================================================================================================================================
      Protected Sub AddColumns()
        ' After the keys and IDX come the five value columns, the same names the view maps through
        ' its COMBOVARFIELD_ columns.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      '==============================================================================================================================================
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Same rule as the parent table: the primary key starts as RowIdentifier.
        ' COMBOVARFIELD_Row then replaces it with a GUID for the rows it creates.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      '==============================================================================================================================================
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Returns an initialized but unattached row; the caller adds it with AddRow.
        Return InitRow(New COMBOVARFIELDRow(Me))
      End Function

      '==============================================================================================================================================
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(COMBOVARFIELDRow)
        End Get
      End Property

      '==============================================================================================================================================
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' SINGLELANGUAGE is the kind reported for this child, unlike the NLSN kind of its parent
          ' table.
          Return PatConstants.enumTableKind.SINGLELANGUAGE
        End Get
      End Property
      '==========================================================================================================================================================================    
      Public Class COMBOVARFIELDRow : Inherits ObroFen.Data.ModelRow

        '==============================================================================================================================================
        Public Sub New(table As COMBOVARFIELDTable)
          ' The container is this COMBOVARFIELDTable. Every accessor below casts _container to
          ' that type, so the row must not be handed to another table.
          MyBase.New(table)
        End Sub
        '    STANDARD PROPERTIES
        '---------------------------------------    
        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, COMBOVARFIELDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, COMBOVARFIELDTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' REFPKEY holds the PKEY of the owning ASSEST03Row and is the column the parent's REFPKEY
        ''' index is built on.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, COMBOVARFIELDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, COMBOVARFIELDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Int32
          Get
            Return [Get](CType(_container, COMBOVARFIELDTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            [Set](CType(_container, COMBOVARFIELDTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE is what COMBOVARFIELD_DESC reads; the parent's COMBOVARFIELD setter writes it
        ''' together with VALUEDB.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, COMBOVARFIELDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, COMBOVARFIELDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, COMBOVARFIELDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, COMBOVARFIELDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is what the parent's COMBOVARFIELD property reads and compares before writing,
        ''' so it decides whether an assignment changes anything.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, COMBOVARFIELDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, COMBOVARFIELDTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

      'Standard Columns
      '--------------------------------------------------------    
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Holds the parent ASSEST03 PKEY, which is how COMBOVARFIELD_Row finds the child through the
      ''' REFPKEY index.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' Stays at 0 for rows created by COMBOVARFIELD_Row, which does not set IDX.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
      ''' <summary>
      ''' The remaining value columns all default to Nothing. A freshly added child therefore reads
      ''' Nothing for VALUE and VALUEDB until the parent setter writes them.
      ''' </summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
    End Class

    '===============================================================================================================================================================================================================================================================================================================================================================================================    
    Partial Public Class ASSEST03RowView : Inherits ModelRowView

      ''' <summary>
      ''' Every property casts _container to ASSEST03View and goes through the column that
      ''' CreateColumns built. Using it before CreateColumns has run passes a Nothing column. For
      ''' these first two properties, the DisplayName equals the view column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOBOXVALUE")>
      Public Property COMBOBOXVALUE() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).COMBOBOXVALUEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).COMBOBOXVALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBODATE")>
      Public Property COMBODATE() As System.DateTime
        Get
          Return [Get](CType(_container, ASSEST03View).COMBODATEColumn)
        End Get
        Set(ByVal value As System.DateTime)
          [Set](CType(_container, ASSEST03View).COMBODATEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The display name COMBOBOXDEF_DESC marks VALUE as the description. This matches the table
      ''' row, where COMBOVARFIELD_DESC also reads VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")>
      Public Property COMBOBOXDEF_VALUE() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).COMBOBOXDEF_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).COMBOBOXDEF_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEFIC")>
      Public Property COMBOBOXDEF_VALUEFIC() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).COMBOBOXDEF_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).COMBOBOXDEF_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEQMODE")>
      Public Property COMBOBOXDEF_VALUEQMODE() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).COMBOBOXDEF_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).COMBOBOXDEF_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
      Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB is displayed simply as COMBOBOXDEF, the same naming the table row uses when its
      ''' COMBOVARFIELD property returns VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOBOXDEF")>
      Public Property COMBOBOXDEF_VALUEDB() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).COMBOBOXDEF_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).COMBOBOXDEF_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' From here to ONLYONCE, each property is named after its view column, while DisplayName
      ''' keeps the source name COMBOBOXDEF_VALUEn. Renaming a property does not change what is
      ''' displayed.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE1")>
      Public Property NULLALLOWED() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).NULLALLOWEDColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).NULLALLOWEDColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE2")>
      Public Property INSTEADOFNULL() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).INSTEADOFNULLColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).INSTEADOFNULLColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE3")>
      Public Property GALBETO() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).GALBETOColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).GALBETOColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE4")>
      Public Property SQMODE() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).SQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).SQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE5")>
      Public Property LKEY() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).LKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).LKEYColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE6")>
      Public Property VFCNTX() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).VFCNTXColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).VFCNTXColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE7")>
      Public Property VFMODE() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).VFMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).VFMODEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The Boolean here comes from the string stored in VALUE8, through the
      ''' StringBooleanConverter attached to WITHDATEColumn. The setter's Boolean goes through that
      ''' same column.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE8")>
      Public Property WITHDATE() As System.Boolean
        Get
          Return [Get](CType(_container, ASSEST03View).WITHDATEColumn)
        End Get
        Set(ByVal value As System.Boolean)
          [Set](CType(_container, ASSEST03View).WITHDATEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE9")>
      Public Property WITHREFERENCE() As System.Boolean
        Get
          Return [Get](CType(_container, ASSEST03View).WITHREFERENCEColumn)
        End Get
        Set(ByVal value As System.Boolean)
          [Set](CType(_container, ASSEST03View).WITHREFERENCEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE10")>
      Public Property PROTECT() As System.Boolean
        Get
          Return [Get](CType(_container, ASSEST03View).PROTECTColumn)
        End Get
        Set(ByVal value As System.Boolean)
          [Set](CType(_container, ASSEST03View).PROTECTColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' ATRTYPE is exchanged as Int32 while stored as the string in VALUE11. The conversion
      ''' belongs to the column's StringInt32Converter, not to this property.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE11")>
      Public Property ATRTYPE() As System.Int32
        Get
          Return [Get](CType(_container, ASSEST03View).ATRTYPEColumn)
        End Get
        Set(ByVal value As System.Int32)
          [Set](CType(_container, ASSEST03View).ATRTYPEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE12")>
      Public Property UNITID() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).UNITIDColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).UNITIDColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE13")>
      Public Property UNITDECIMAL() As System.Int32
        Get
          Return [Get](CType(_container, ASSEST03View).UNITDECIMALColumn)
        End Get
        Set(ByVal value As System.Int32)
          [Set](CType(_container, ASSEST03View).UNITDECIMALColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE14")>
      Public Property UNITMIN() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).UNITMINColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).UNITMINColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE15")>
      Public Property UNITMAX() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).UNITMAXColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).UNITMAXColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE16")>
      Public Property USEUNITMIN() As System.Boolean
        Get
          Return [Get](CType(_container, ASSEST03View).USEUNITMINColumn)
        End Get
        Set(ByVal value As System.Boolean)
          [Set](CType(_container, ASSEST03View).USEUNITMINColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE17")>
      Public Property USEUNITMAX() As System.Boolean
        Get
          Return [Get](CType(_container, ASSEST03View).USEUNITMAXColumn)
        End Get
        Set(ByVal value As System.Boolean)
          [Set](CType(_container, ASSEST03View).USEUNITMAXColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE18")>
      Public Property CURRENCYID() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).CURRENCYIDColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).CURRENCYIDColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE19")>
      Public Property ISATTRIBUTE() As System.Boolean
        Get
          Return [Get](CType(_container, ASSEST03View).ISATTRIBUTEColumn)
        End Get
        Set(ByVal value As System.Boolean)
          [Set](CType(_container, ASSEST03View).ISATTRIBUTEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE20")>
      Public Property COLORGRADIENT() As System.Boolean
        Get
          Return [Get](CType(_container, ASSEST03View).COLORGRADIENTColumn)
        End Get
        Set(ByVal value As System.Boolean)
          [Set](CType(_container, ASSEST03View).COLORGRADIENTColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE21")>
      Public Property UNITIDVALUE() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).UNITIDVALUEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).UNITIDVALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE22")>
      Public Property WITHCOLORSCALE() As System.Boolean
        Get
          Return [Get](CType(_container, ASSEST03View).WITHCOLORSCALEColumn)
        End Get
        Set(ByVal value As System.Boolean)
          [Set](CType(_container, ASSEST03View).WITHCOLORSCALEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE23")>
      Public Property ONLYONCE() As System.Boolean
        Get
          Return [Get](CType(_container, ASSEST03View).ONLYONCEColumn)
        End Get
        Set(ByVal value As System.Boolean)
          [Set](CType(_container, ASSEST03View).ONLYONCEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' COMBOVARFIELD_DESC is the display name for VALUE, matching the table row's
      ''' COMBOVARFIELD_DESC. These view columns read the single child row that ASSEST03Row creates
      ''' on demand.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")>
      Public Property COMBOVARFIELD_VALUE() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).COMBOVARFIELD_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).COMBOVARFIELD_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")>
      Public Property COMBOVARFIELD_VALUEFIC() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).COMBOVARFIELD_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).COMBOVARFIELD_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")>
      Public Property COMBOVARFIELD_VALUEQMODE() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).COMBOVARFIELD_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).COMBOVARFIELD_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
      Public Property COMBOVARFIELD_VALUEINFOCONDPARAM() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB is displayed as COMBOVARFIELD, consistent with the table row's COMBOVARFIELD
      ''' property that reads and writes VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOVARFIELD")>
      Public Property COMBOVARFIELD_VALUEDB() As System.String
        Get
          Return [Get](CType(_container, ASSEST03View).COMBOVARFIELD_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](CType(_container, ASSEST03View).COMBOVARFIELD_VALUEDBColumn, value)
        End Set
      End Property
    End Class

    'Standard Columns
    '--------------------------------------------------------    
    Protected _COMBOBOXVALUEColumn As ModelColumn(Of String, System.String)
    ''' <summary>
    ''' These fields are Nothing until CreateColumns assigns them. Being Protected, they can also be
    ''' assigned by a subclass that overrides CreateColumns.
    ''' </summary>
    Protected _COMBODATEColumn As ModelColumn(Of DateTime, System.DateTime)

    ' CHILDTABLEVALUECOLUMNS
    '----------------------------------
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, System.String)
    ''' <summary>
    ''' View columns for COMBOBOXDEF and COMBOVARFIELD data. Their generic second type is always
    ''' System.String because every source column in those tables is declared as a string.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, System.String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, System.String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, System.String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, System.String)
    Protected _NULLALLOWEDColumn As ModelColumn(Of String, System.String)
    Protected _INSTEADOFNULLColumn As ModelColumn(Of String, System.String)
    Protected _GALBETOColumn As ModelColumn(Of String, System.String)
    Protected _SQMODEColumn As ModelColumn(Of String, System.String)
    Protected _LKEYColumn As ModelColumn(Of String, System.String)
    Protected _VFCNTXColumn As ModelColumn(Of String, System.String)
    Protected _VFMODEColumn As ModelColumn(Of String, System.String)
    ''' <summary>
    ''' For these columns the first type argument is Boolean or Int32 while the second stays String.
    ''' Each one is created with a converter in CreateColumns.
    ''' </summary>
    Protected _WITHDATEColumn As ModelColumn(Of Boolean, System.String)
    Protected _WITHREFERENCEColumn As ModelColumn(Of Boolean, System.String)
    Protected _PROTECTColumn As ModelColumn(Of Boolean, System.String)
    Protected _ATRTYPEColumn As ModelColumn(Of Int32, System.String)
    Protected _UNITIDColumn As ModelColumn(Of String, System.String)
    Protected _UNITDECIMALColumn As ModelColumn(Of Int32, System.String)
    Protected _UNITMINColumn As ModelColumn(Of String, System.String)
    Protected _UNITMAXColumn As ModelColumn(Of String, System.String)
    Protected _USEUNITMINColumn As ModelColumn(Of Boolean, System.String)
    Protected _USEUNITMAXColumn As ModelColumn(Of Boolean, System.String)
    Protected _CURRENCYIDColumn As ModelColumn(Of String, System.String)
    Protected _ISATTRIBUTEColumn As ModelColumn(Of Boolean, System.String)
    Protected _COLORGRADIENTColumn As ModelColumn(Of Boolean, System.String)
    Protected _UNITIDVALUEColumn As ModelColumn(Of String, System.String)
    Protected _WITHCOLORSCALEColumn As ModelColumn(Of Boolean, System.String)
    Protected _ONLYONCEColumn As ModelColumn(Of Boolean, System.String)
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, System.String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, System.String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, System.String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, System.String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, System.String)

    ''' <summary>
    ''' Each read-only property simply returns its backing field. ASSEST03RowView reaches the
    ''' columns through these properties, so they return Nothing before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property COMBOBOXVALUEColumn() As ModelColumn(Of String, System.String)
      Get
        Return _COMBOBOXVALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBODATEColumn() As ModelColumn(Of DateTime, System.DateTime)
      Get
        Return _COMBODATEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ModelColumn(Of String, System.String)
      Get
        Return _COMBOBOXDEF_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ModelColumn(Of String, System.String)
      Get
        Return _COMBOBOXDEF_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ModelColumn(Of String, System.String)
      Get
        Return _COMBOBOXDEF_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, System.String)
      Get
        Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ModelColumn(Of String, System.String)
      Get
        Return _COMBOBOXDEF_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property NULLALLOWEDColumn() As ModelColumn(Of String, System.String)
      Get
        Return _NULLALLOWEDColumn
      End Get
    End Property
    Public ReadOnly Property INSTEADOFNULLColumn() As ModelColumn(Of String, System.String)
      Get
        Return _INSTEADOFNULLColumn
      End Get
    End Property
    Public ReadOnly Property GALBETOColumn() As ModelColumn(Of String, System.String)
      Get
        Return _GALBETOColumn
      End Get
    End Property
    Public ReadOnly Property SQMODEColumn() As ModelColumn(Of String, System.String)
      Get
        Return _SQMODEColumn
      End Get
    End Property
    Public ReadOnly Property LKEYColumn() As ModelColumn(Of String, System.String)
      Get
        Return _LKEYColumn
      End Get
    End Property
    Public ReadOnly Property VFCNTXColumn() As ModelColumn(Of String, System.String)
      Get
        Return _VFCNTXColumn
      End Get
    End Property
    Public ReadOnly Property VFMODEColumn() As ModelColumn(Of String, System.String)
      Get
        Return _VFMODEColumn
      End Get
    End Property
    ''' <summary>
    ''' The Boolean-typed column properties expose the ModelColumn(Of Boolean, String) instances
    ''' that carry a StringBooleanConverter.
    ''' </summary>
    Public ReadOnly Property WITHDATEColumn() As ModelColumn(Of Boolean, System.String)
      Get
        Return _WITHDATEColumn
      End Get
    End Property
    Public ReadOnly Property WITHREFERENCEColumn() As ModelColumn(Of Boolean, System.String)
      Get
        Return _WITHREFERENCEColumn
      End Get
    End Property
    Public ReadOnly Property PROTECTColumn() As ModelColumn(Of Boolean, System.String)
      Get
        Return _PROTECTColumn
      End Get
    End Property
    Public ReadOnly Property ATRTYPEColumn() As ModelColumn(Of Int32, System.String)
      Get
        Return _ATRTYPEColumn
      End Get
    End Property
    Public ReadOnly Property UNITIDColumn() As ModelColumn(Of String, System.String)
      Get
        Return _UNITIDColumn
      End Get
    End Property
    Public ReadOnly Property UNITDECIMALColumn() As ModelColumn(Of Int32, System.String)
      Get
        Return _UNITDECIMALColumn
      End Get
    End Property
    Public ReadOnly Property UNITMINColumn() As ModelColumn(Of String, System.String)
      Get
        Return _UNITMINColumn
      End Get
    End Property
    Public ReadOnly Property UNITMAXColumn() As ModelColumn(Of String, System.String)
      Get
        Return _UNITMAXColumn
      End Get
    End Property
    Public ReadOnly Property USEUNITMINColumn() As ModelColumn(Of Boolean, System.String)
      Get
        Return _USEUNITMINColumn
      End Get
    End Property
    Public ReadOnly Property USEUNITMAXColumn() As ModelColumn(Of Boolean, System.String)
      Get
        Return _USEUNITMAXColumn
      End Get
    End Property
    Public ReadOnly Property CURRENCYIDColumn() As ModelColumn(Of String, System.String)
      Get
        Return _CURRENCYIDColumn
      End Get
    End Property
    Public ReadOnly Property ISATTRIBUTEColumn() As ModelColumn(Of Boolean, System.String)
      Get
        Return _ISATTRIBUTEColumn
      End Get
    End Property
    Public ReadOnly Property COLORGRADIENTColumn() As ModelColumn(Of Boolean, System.String)
      Get
        Return _COLORGRADIENTColumn
      End Get
    End Property
    Public ReadOnly Property UNITIDVALUEColumn() As ModelColumn(Of String, System.String)
      Get
        Return _UNITIDVALUEColumn
      End Get
    End Property
    Public ReadOnly Property WITHCOLORSCALEColumn() As ModelColumn(Of Boolean, System.String)
      Get
        Return _WITHCOLORSCALEColumn
      End Get
    End Property
    Public ReadOnly Property ONLYONCEColumn() As ModelColumn(Of Boolean, System.String)
      Get
        Return _ONLYONCEColumn
      End Get
    End Property
    ''' <summary>
    ''' The COMBOVARFIELD_ column properties are the last group and match the final five columns
    ''' added in CreateColumns.
    ''' </summary>
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn() As ModelColumn(Of String, System.String)
      Get
        Return _COMBOVARFIELD_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn() As ModelColumn(Of String, System.String)
      Get
        Return _COMBOVARFIELD_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn() As ModelColumn(Of String, System.String)
      Get
        Return _COMBOVARFIELD_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, System.String)
      Get
        Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' COMBOVARFIELD_VALUEDBColumn is the column behind the row view's COMBOVARFIELD_VALUEDB
    ''' property, which is displayed under the name COMBOVARFIELD.
    ''' </summary>
    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn() As ModelColumn(Of String, System.String)
      Get
        Return _COMBOVARFIELD_VALUEDBColumn
      End Get
    End Property
  End Class
End Namespace
