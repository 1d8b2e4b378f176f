Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.ValueConverter
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PI.CANA

    Partial Public Class CANAST03View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Backing fields of the view columns. They stay Nothing until CreateColumns fills them.
        ''' The second type argument is the type of the source column, and where it differs from the
        ''' first, a converter bridges the two.
        ''' </summary>
        Protected _CANAST03_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Both type arguments are Date and no converter is passed, so the view column carries the
        ''' CANAST03 date unchanged, including the Date.MinValue default of the source column.
        ''' </summary>
        Protected _CANAST03_COMBODATEColumn As ModelColumn(Of Date, Date)
        ''' <summary>
        ''' First of the five fields read straight from named COMBOBOXDEF columns. Both sides are
        ''' String, so none of them needs a converter.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' First of the 23 fields mapped onto the numbered COMBOBOXDEF slots. It is String over
        ''' String, so callers see the slot text as stored.
        ''' </summary>
        Protected _NULLALLOWEDColumn As ModelColumn(Of String, String)
        Protected _INSTEADOFNULLColumn As ModelColumn(Of String, String)
        Protected _GALBETOColumn As ModelColumn(Of String, String)
        Protected _SQMODEColumn As ModelColumn(Of String, String)
        Protected _LKEYColumn As ModelColumn(Of String, String)
        Protected _VFCNTXColumn As ModelColumn(Of String, String)
        Protected _VFMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Boolean over String. CreateColumns gives this field, and every other Boolean field, a
        ''' StringBooleanConverter instance of its own.
        ''' </summary>
        Protected _WITHDATEColumn As ModelColumn(Of Boolean, String)
        Protected _WITHREFERENCEColumn As ModelColumn(Of Boolean, String)
        Protected _PROTECTColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Integer over String. This is one of the two fields that CreateColumns pairs with a
        ''' StringInt32Converter, and UNITDECIMAL is the other.
        ''' </summary>
        Protected _ATRTYPEColumn As ModelColumn(Of Integer, String)
        Protected _UNITIDColumn As ModelColumn(Of String, String)
        Protected _UNITDECIMALColumn As ModelColumn(Of Integer, String)
        ''' <summary>
        ''' UNITMIN and UNITMAX stay String, so the view does not turn their bounds into numbers.
        ''' Only the USEUNITMIN and USEUNITMAX switches get a Boolean type.
        ''' </summary>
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
        ''' <summary>
        ''' The last five fields read from the COMBOVARFIELD table, not from COMBOBOXDEF. Their
        ''' names repeat the five named COMBOBOXDEF fields above.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Every constructor uses the view name "CANA_CANAST03". This one views the table alone.
        ''' The others view it beneath a parent row through a relation, and the parent may be a CANA
        ''' row or a CANAST03 row, either as a table row or as a row view.
        ''' </summary>
        Sub New(ByVal mt As CANAST03Table)
            ' CANAST03Table.CreateView picks this constructor when it gets no parent row, so the
            ' view is built on the table alone.
            MyBase.New("CANA_CANAST03", mt)
        End Sub

        ''' <summary>
        ''' CreateView chooses this one when the parent is a CANA row view. The relation argument
        ''' goes to the base constructor as it was received.
        ''' </summary>
        Sub New(ByVal parentRow As CANAView.CANARowView, ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the constructor above, for a CANA table row instead of its row view.
        ''' </summary>
        Sub New(ByVal parentRow As CANAView.CANATable.CANARow, ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a CANAST03 row view as parent, so a CANAST03 view can sit beneath a row of its own
        ''' type through whatever relation is given.
        ''' </summary>
        Sub New(ByVal parentRow As CANAST03RowView, ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Table-row counterpart of the constructor above. CreateView chooses it when parentRow is
        ''' a CANAST03Row.
        ''' </summary>
        Sub New(ByVal parentRow As CANAST03Table.CANAST03Row, ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the flat view columns. The three source tables are fetched by name from _tables,
        ''' so "CANAST03", "COMBOBOXDEF" and "COMBOVARFIELD" must be present before this runs. The
        ''' order of Columns.Add sets the order of the view columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Each CType throws InvalidCastException if the table stored under that name is of
            ' another type. "CANAST03" and "COMBOVARFIELD" are the names CANAST03Table and
            ' COMBOVARFIELDTable pass to their base constructors.
            Dim CANAST03 = CType(_tables.Value("CANAST03"), CANAST03Table)
            ' COMBOBOXDEFTable is nested in COMBOBOXDEFView, while COMBOVARFIELDTable is nested in
            ' this class. CANAST03Table.CreateChildTables creates both together.
            Dim COMBOBOXDEF = CType(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
            ' This table supplies only the last five view columns.
            Dim COMBOVARFIELD = CType(_tables.Value("COMBOVARFIELD"), COMBOVARFIELDTable)

            ' Only the chosen value and its date come from CANAST03 itself. That table's key and
            ' bookkeeping columns are not part of the view.
            _CANAST03_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)(
              "CANAST03_COMBOBOXVALUE", CANAST03.COMBOBOXVALUEColumn)
            ' Each field is assigned before its Add, so the public property later returns the same
            ' column object that Columns holds.
            Columns.Add(_CANAST03_COMBOBOXVALUEColumn)
            ' No converter is passed here, because source and view are both typed Date.
            _CANAST03_COMBODATEColumn = New ModelColumn(Of Date, Date)(
              "CANAST03_COMBODATE", CANAST03.COMBODATEColumn)
            Columns.Add(_CANAST03_COMBODATEColumn)
            ' The first argument is the view column name. The row view shows this column under the
            ' DisplayName COMBOBOXDEF_DESC, not under its own name.
            _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)(
              "COMBOBOXDEF_VALUE", COMBOBOXDEF.VALUEColumn)
            Columns.Add(_COMBOBOXDEF_VALUEColumn)
            ' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM have same-named columns in
            ' COMBOVARFIELD. Both sets reach the view, and the table prefix in each view column
            ' name tells them apart.
            _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)(
              "COMBOBOXDEF_VALUEFIC", COMBOBOXDEF.VALUEFICColumn)
            Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
            _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)(
              "COMBOBOXDEF_VALUEQMODE", COMBOBOXDEF.VALUEQMODEColumn)
            Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
            _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
              "COMBOBOXDEF_VALUEINFOCONDPARAM", COMBOBOXDEF.VALUEINFOCONDPARAMColumn)
            Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            ' VALUEDB closes the named COMBOBOXDEF group. The row view displays it simply as
            ' COMBOBOXDEF.
            _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)(
              "COMBOBOXDEF_VALUEDB", COMBOBOXDEF.VALUEDBColumn)
            Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
            ' From here through ONLYONCE, named view columns map onto the generic VALUE1 to
            ' VALUE23 slots of COMBOBOXDEF. The row view's DisplayName attributes repeat these
            ' slot numbers, so moving a slot means changing both places.
            _NULLALLOWEDColumn = New ModelColumn(Of String, String)(
              "NULLALLOWED", COMBOBOXDEF.VALUE1Column)
            ' Because Add order sets view column order, slot N lands at position 7 plus N,
            ' counting from 1. For example, VALUE1 (NULLALLOWED) is the 8th view column and
            ' VALUE23 (ONLYONCE) is the 30th.
            Columns.Add(_NULLALLOWEDColumn)
            ' INSTEADOFNULL reads VALUE2. Like slots 1 and 3 to 7, it keeps the raw slot text.
            _INSTEADOFNULLColumn = New ModelColumn(Of String, String)(
              "INSTEADOFNULL", COMBOBOXDEF.VALUE2Column)
            Columns.Add(_INSTEADOFNULLColumn)
            ' GALBETO takes slot VALUE3, with no type conversion.
            _GALBETOColumn = New ModelColumn(Of String, String)(
              "GALBETO", COMBOBOXDEF.VALUE3Column)
            Columns.Add(_GALBETOColumn)
            ' SQMODE takes slot VALUE4.
            _SQMODEColumn = New ModelColumn(Of String, String)(
              "SQMODE", COMBOBOXDEF.VALUE4Column)
            Columns.Add(_SQMODEColumn)
            ' LKEY takes slot VALUE5.
            _LKEYColumn = New ModelColumn(Of String, String)(
              "LKEY", COMBOBOXDEF.VALUE5Column)
            Columns.Add(_LKEYColumn)
            ' VFCNTX and VFMODE, on slots 6 and 7, close the run of seven plain String slots that
            ' comes before the first Boolean slot.
            _VFCNTXColumn = New ModelColumn(Of String, String)(
              "VFCNTX", COMBOBOXDEF.VALUE6Column)
            Columns.Add(_VFCNTXColumn)
            _VFMODEColumn = New ModelColumn(Of String, String)(
              "VFMODE", COMBOBOXDEF.VALUE7Column)
            Columns.Add(_VFMODEColumn)
            ' StringBooleanConverter exposes the string slot as Boolean. The source column stays
            ' String, so writes go back as text.
            _WITHDATEColumn = New ModelColumn(Of Boolean, String)(
              "WITHDATE", COMBOBOXDEF.VALUE8Column, New StringBooleanConverter)
            Columns.Add(_WITHDATEColumn)
            ' A new StringBooleanConverter is created for each Boolean view column instead of
            ' sharing one instance.
            _WITHREFERENCEColumn = New ModelColumn(Of Boolean, String)(
              "WITHREFERENCE", COMBOBOXDEF.VALUE9Column, New StringBooleanConverter)
            Columns.Add(_WITHREFERENCEColumn)
            ' PROTECT, on VALUE10, is the third Boolean slot in a row. The next slot switches to
            ' Integer.
            _PROTECTColumn = New ModelColumn(Of Boolean, String)(
              "PROTECT", COMBOBOXDEF.VALUE10Column, New StringBooleanConverter)
            Columns.Add(_PROTECTColumn)
            ' StringInt32Converter does the same for Integer. ATRTYPE and UNITDECIMAL are the only
            ' numeric slots.
            _ATRTYPEColumn = New ModelColumn(Of Integer, String)(
              "ATRTYPE", COMBOBOXDEF.VALUE11Column, New StringInt32Converter)
            Columns.Add(_ATRTYPEColumn)
            ' UNITID on VALUE12 is String and sits between the Integer slots 11 and 13.
            _UNITIDColumn = New ModelColumn(Of String, String)(
              "UNITID", COMBOBOXDEF.VALUE12Column)
            Columns.Add(_UNITIDColumn)
            ' The text stored in VALUE13 reaches callers as an Integer through
            ' StringInt32Converter.
            _UNITDECIMALColumn = New ModelColumn(Of Integer, String)(
              "UNITDECIMAL", COMBOBOXDEF.VALUE13Column, New StringInt32Converter)
            Columns.Add(_UNITDECIMALColumn)
            ' UNITMIN (slot 14) and UNITMAX (slot 15) are String columns without a converter.
            _UNITMINColumn = New ModelColumn(Of String, String)(
              "UNITMIN", COMBOBOXDEF.VALUE14Column)
            Columns.Add(_UNITMINColumn)
            ' UNITMAX reads VALUE15 as text, the same way UNITMIN reads VALUE14.
            _UNITMAXColumn = New ModelColumn(Of String, String)(
              "UNITMAX", COMBOBOXDEF.VALUE15Column)
            Columns.Add(_UNITMAXColumn)
            ' USEUNITMIN and USEUNITMAX, on slots 16 and 17, are the Boolean partners of the text
            ' bounds in slots 14 and 15.
            _USEUNITMINColumn = New ModelColumn(Of Boolean, String)(
              "USEUNITMIN", COMBOBOXDEF.VALUE16Column, New StringBooleanConverter)
            Columns.Add(_USEUNITMINColumn)
            ' USEUNITMAX is read as Boolean from VALUE17.
            _USEUNITMAXColumn = New ModelColumn(Of Boolean, String)(
              "USEUNITMAX", COMBOBOXDEF.VALUE17Column, New StringBooleanConverter)
            Columns.Add(_USEUNITMAXColumn)
            ' CURRENCYID on VALUE18 keeps its text.
            _CURRENCYIDColumn = New ModelColumn(Of String, String)(
              "CURRENCYID", COMBOBOXDEF.VALUE18Column)
            Columns.Add(_CURRENCYIDColumn)
            ' ISATTRIBUTE and COLORGRADIENT, on slots 19 and 20, are both Boolean.
            _ISATTRIBUTEColumn = New ModelColumn(Of Boolean, String)(
              "ISATTRIBUTE", COMBOBOXDEF.VALUE19Column, New StringBooleanConverter)
            Columns.Add(_ISATTRIBUTEColumn)
            ' COLORGRADIENT reads VALUE20 through its own StringBooleanConverter.
            _COLORGRADIENTColumn = New ModelColumn(Of Boolean, String)(
              "COLORGRADIENT", COMBOBOXDEF.VALUE20Column, New StringBooleanConverter)
            Columns.Add(_COLORGRADIENTColumn)
            ' UNITIDVALUE on slot 21 is the last String slot. Slots 22 and 23 are Boolean.
            _UNITIDVALUEColumn = New ModelColumn(Of String, String)(
              "UNITIDVALUE", COMBOBOXDEF.VALUE21Column)
            Columns.Add(_UNITIDVALUEColumn)
            ' WITHCOLORSCALE reads VALUE22 as Boolean.
            _WITHCOLORSCALEColumn = New ModelColumn(Of Boolean, String)(
              "WITHCOLORSCALE", COMBOBOXDEF.VALUE22Column, New StringBooleanConverter)
            Columns.Add(_WITHCOLORSCALEColumn)
            ' ONLYONCE uses VALUE23, the highest slot this view maps. Each slot number from 1 to
            ' 23 is used exactly once across the slot columns.
            _ONLYONCEColumn = New ModelColumn(Of Boolean, String)(
              "ONLYONCE", COMBOBOXDEF.VALUE23Column, New StringBooleanConverter)
            Columns.Add(_ONLYONCEColumn)
            ' The COMBOVARFIELD group repeats the five names of the COMBOBOXDEF group in a
            ' different order: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM, VALUEQMODE.
            _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)(
              "COMBOVARFIELD_VALUE", COMBOVARFIELD.VALUEColumn)
            Columns.Add(_COMBOVARFIELD_VALUEColumn)
            ' VALUEDB comes second in this group, while in the COMBOBOXDEF group it comes last.
            _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)(
              "COMBOVARFIELD_VALUEDB", COMBOVARFIELD.VALUEDBColumn)
            Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
            ' VALUEFIC is read here from COMBOVARFIELD, not from COMBOBOXDEF.
            _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)(
              "COMBOVARFIELD_VALUEFIC", COMBOVARFIELD.VALUEFICColumn)
            Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
            ' VALUEINFOCONDPARAM is read from COMBOVARFIELD.
            _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
              "COMBOVARFIELD_VALUEINFOCONDPARAM", COMBOVARFIELD.VALUEINFOCONDPARAMColumn)
            Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)(
              "COMBOVARFIELD_VALUEQMODE", COMBOVARFIELD.VALUEQMODEColumn)
            ' After this Add the view holds 35 columns: 2 from CANAST03, 5 named columns plus 23
            ' slot columns from COMBOBOXDEF, and 5 from COMBOVARFIELD.
            Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
        End Sub

        ''' <summary>
        ''' Each getter below returns its backing field as is. CANAST03RowView calls these getters
        ''' on every property read and write.
        ''' </summary>
        Public ReadOnly Property CANAST03_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
            Get
                Return _CANAST03_COMBOBOXVALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Typed Date on both sides, so an empty date reads as Date.MinValue, not as Nothing.
        ''' </summary>
        Public ReadOnly Property CANAST03_COMBODATEColumn As ModelColumn(Of Date, Date)
            Get
                Return _CANAST03_COMBODATEColumn
            End Get
        End Property
        ''' <summary>
        ''' Read by CANAST03RowView.COMBOBOXDEF_VALUE, which is displayed as COMBOBOXDEF_DESC.
        ''' </summary>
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
        ''' <summary>
        ''' Read by CANAST03RowView.COMBOBOXDEF_VALUEDB, which is displayed as COMBOBOXDEF.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' View column for slot VALUE1. Its String type means the row view gets and sets plain
        ''' text.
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
        ''' CANAST03RowView.WITHDATE exposes the first type argument, Boolean. The second, String,
        ''' is the type of the slot underneath.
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
        ''' Integer view of slot VALUE11, used by CANAST03RowView.ATRTYPE.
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
        ''' <summary>
        ''' Integer view of slot VALUE13, the only other numeric slot besides VALUE11.
        ''' </summary>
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
        ''' <summary>
        ''' Last slot-mapped column, on VALUE23.
        ''' </summary>
        Public ReadOnly Property ONLYONCEColumn As ModelColumn(Of Boolean, String)
            Get
                Return _ONLYONCEColumn
            End Get
        End Property
        ''' <summary>
        ''' From here on the columns come from COMBOVARFIELD. This one is shown as
        ''' COMBOVARFIELD_DESC in the row view.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' This one is shown as COMBOVARFIELD in the row view.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Besides the base registration, this also registers the view for the COMBOBOXDEF table,
        ''' which most view columns read from.
        ''' </summary>
        Protected Overloads Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
            ' The base registration runs first, before COMBOBOXDEF is added.
            MyBase.AddLoadedHandler(loadable)
            ' This call passes two arguments, so it resolves to another overload and not back to
            ' this one-argument override. Here the table is looked up through Tables, while
            ' CreateColumns uses _tables.
            AddLoadedHandler(Me, Tables.Value("COMBOBOXDEF"))
        End Sub

        ''' <summary>
        ''' innerRow must be a CANAST03Row. Any other row type fails the cast with
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Me is passed as the owning view, which lets the CANAST03RowView properties reach
            ' this view's columns. The inner table row is handed over as it is.
            Return New CANAST03RowView(Me, CType(innerRow, CANAST03Table.CANAST03Row))
        End Function
        ''' <summary>
        ''' Reports the row-view type that NewRow creates.
        ''' </summary>
        Overloads Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Must name the same type that NewRow builds.
                Return GetType(CANAST03RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of sub-type records. Each row owns COMBOBOXDEF rows and one COMBOVARFIELD row,
        ''' both linked by the child's REFPKEY to this row's PKEY.
        ''' </summary>
        Public Class CANAST03Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Marked as primary key. InitRow fills it from RowIdentifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Plain String columns that default to Nothing. They are stored in the table but left
            ''' out of CANAST03View.
            ''' </summary>
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are ordinary columns here. Both relations this table creates
            ''' start from PKEY, not from these.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' Defaults to 0. COMBOBOXDEF_Row sets the child rows' IDX to their position.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' Together with COMBODATE, this is the only CANAST03 column that a view column reads.
            ''' </summary>
            Public ReadOnly COMBOBOXVALUEColumn As New ModelColumn(Of String)("COMBOBOXVALUE", Nothing)
            ''' <summary>
            ''' The column default is Date.MinValue, because Date cannot hold Nothing. Code testing
            ''' for a missing date must compare against that value.
            ''' </summary>
            Public ReadOnly COMBODATEColumn As New ModelColumn(Of Date)("COMBODATE", Date.MinValue)

            ''' <summary>
            ''' Used by Clone. It adds columns only and creates no child tables or relations.
            ''' </summary>
            Protected Sub New()
                ' Gives the table the same name, "CANAST03", as the public constructor, but passes
                ' no parent table.
                MyBase.New("CANAST03")
                ' Columns are added before InitClass, in the same order as in the public
                ' constructor.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters here. Child tables are created before CreateRelation, because
            ''' CreateRelation looks up their REFPKEY columns by table name.
            ''' </summary>
            Public Sub New(ByVal parentTable As CANAView.CANATable)
                ' Passes the CANA table as parent. The name "CANAST03" is the key CreateColumns
                ' uses to fetch this table.
                MyBase.New("CANAST03", parentTable)
                ' PKEY must already be in Columns when CreateRelation looks it up with
                ' Columns.Column("PKEY").
                AddColumns()
                ' CreateChildTables is Overridable. An override must still create tables named
                ' COMBOBOXDEF and COMBOVARFIELD with a REFPKEY column, because the two relation
                ' calls below name them.
                CreateChildTables()
                ' The two relation names follow different patterns: "COMBOBOXDEF" and
                ' "CANAST03_COMBOVARFIELD". Any lookup by relation name must use these exact
                ' strings.
                CreateRelation("COMBOBOXDEF", Columns.Column("PKEY"), Column("COMBOBOXDEF", "REFPKEY"), True)
                ' Both relations link this table's PKEY to a child's REFPKEY. The row properties
                ' use the same pairing when they look up child rows in the REFPKEY index.
                CreateRelation("CANAST03_COMBOVARFIELD", Columns.Column("PKEY"), Column("COMBOVARFIELD", "REFPKEY"), True)
                ' InitClass runs last, once the columns, child tables and relations are in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the protected constructor, which sets up no child tables or
            ''' relations.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a table built by the protected constructor, and Clone returns
                ' whatever InitClone returns.
                Return InitClone(New CANAST03Table())
            End Function

            Protected Sub AddColumns()
                ' This order fixes the table's column order: PKEY, the two USERDAT columns, the
                ' two reference keys, IDX, then the value and the date.
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(COMBOBOXVALUEColumn)
                Columns.Add(COMBODATEColumn)
            End Sub

            ''' <summary>
            ''' The new tables are not kept in fields. They are reached later by name, through
            ''' GetSafeChildTableProperties and _tables.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Built with Me as its argument, as COMBOVARFIELDTable is on the next line.
                Dim t As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
                ' Runs the public COMBOVARFIELDTable constructor, which passes Me to its base as
                ' parent table and adds the eight COMBOVARFIELD columns.
                Dim n As New COMBOVARFIELDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor that matches the runtime type of parentRow. Nothing
            ''' gives a view on the table alone, and any other type falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(
                ByVal parentRelation As ModelRelation,
                ByVal parentRow As ModelRowBase
            ) As ObroFen.Data.ModelView
                ' Nothing is tested first because TypeOf on Nothing is False in every branch
                ' below. Without this test, a missing parent would fall through to the base
                ' implementation.
                If parentRow Is Nothing Then
                    Return New CANAST03View(Me)
                ElseIf TypeOf parentRow Is CANAView.CANARowView Then
                    ' Each branch casts to the exact type it has just tested, so these casts
                    ' cannot fail.
                    Return New CANAST03View(CType(parentRow, CANAView.CANARowView), parentRelation)
                ElseIf TypeOf parentRow Is CANAView.CANATable.CANARow Then
                    Return New CANAST03View(CType(parentRow, CANAView.CANATable.CANARow), parentRelation)
                ElseIf TypeOf parentRow Is CANAST03RowView Then
                    ' A CANAST03 row view or table row as parent gives a nested CANAST03 view
                    ' under parentRelation.
                    Return New CANAST03View(CType(parentRow, CANAST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is CANAST03Table.CANAST03Row Then
                    Return New CANAST03View(CType(parentRow, CANAST03Table.CANAST03Row), parentRelation)
                End If
                ' Reached only when parentRow is none of the four types tested above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Each new row starts with its RowIdentifier as primary key. The child-row
                ' builders below replace it with a GUID.
                result(PrimaryKeyColumn) = result.RowIdentifier
                ' Returns the same row it was given, now keyed, so NewRow can return it directly.
                Return result
            End Function
            Overrides Function NewRow() As ModelRowBase
                ' NewRow itself makes no AddRow call. The child-row builders in CANAST03Row call
                ' AddRow on their child table after NewRow and after setting their keys.
                Return InitRow(New CANAST03Row(Me))
            End Function
            Overloads Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Matches the row type that NewRow creates.
                    Return GetType(CANAST03Row)
                End Get
            End Property
            ''' <summary>
            ''' Reports SubType here, while COMBOVARFIELDTable reports Meta.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.SubType
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Every property casts _container to CANAST03Table, so the row must belong
            ''' to that table type.
            ''' </summary>
            Public Class CANAST03Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' In this file, CANAST03Row instances are created only by CANAST03Table.NewRow,
                ''' which passes Me as the table.
                ''' </summary>
                Sub New(ByVal table As CANAST03Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Get and Set are keywords in Visual Basic, hence the brackets around
                        ' these base accessor calls.
                        Return [Get](Of String)(CType(_container, CANAST03Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Child rows created by this row copy this value into their REFPKEY.
                        [Set](Of String)(CType(_container, CANAST03Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](Of String)(CType(_container, CANAST03Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, CANAST03Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](Of String)(CType(_container, CANAST03Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, CANAST03Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, CANAST03Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, CANAST03Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](Of String)(CType(_container, CANAST03Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, CANAST03Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX of this row itself. In this class, code sets IDX only on COMBOBOXDEF child
                ''' rows.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, CANAST03Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, CANAST03Table).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Backs the CANAST03_COMBOBOXVALUE view column.
                ''' </summary>
                Public Property COMBOBOXVALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, CANAST03Table).COMBOBOXVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, CANAST03Table).COMBOBOXVALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Backs the CANAST03_COMBODATE view column.
                ''' </summary>
                Public Property COMBODATE As Date
                    Get
                        Return [Get](Of Date)(CType(_container, CANAST03Table).COMBODATEColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](Of Date)(CType(_container, CANAST03Table).COMBODATEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the COMBOBOXDEF child row at position rowIndex among the rows whose
                ''' REFPKEY equals this row's PKEY. If that position is missing, ensureRow False
                ''' gives Nothing. With ensureRow True, new rows fill the gap up to rowIndex.
                ''' </summary>
                Default Public ReadOnly Property COMBOBOXDEF_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                    Get
                        ' Each branch below assigns it before the single Return.
                        Dim _ROW As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                        ' The child table is fetched by the name it was created under and then
                        ' cast. A table of another type under that name fails the cast.
                        Dim t = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
                        ' Child rows are found through the REFPKEY index of the child table, keyed
                        ' by the current PKEY. If PKEY changes, rows still carrying the old key no
                        ' longer show up here.
                        Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' rowIndex counts from 0 within this parent's rows. A position at or
                        ' beyond Count counts as missing.
                        If rows.Count > rowIndex Then
                            ' For example, with three rows for this PKEY, rowIndex 1 returns the
                            ' second row and adds nothing. A negative rowIndex also passes this
                            ' test, since Count is never below zero, and is handed to rows
                            ' unchanged.
                            _ROW = CType(rows(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                        ElseIf ensureRow Then
                            ' The loop tests the same rows object after each AddRow, so it ends
                            ' only if that collection grows as rows join the table. For example,
                            ' with one existing row and rowIndex 2, it adds two rows with IDX 1
                            ' and 2 and returns the last one.
                            Do
                                ' Each pass of the loop builds one fresh row through the child
                                ' table's NewRow.
                                _ROW = CType(t.NewRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                                ' Replaces the key InitRow took from RowIdentifier with a fresh
                                ' GUID in "N" form, which is 32 hex digits without hyphens.
                                _ROW.PKEY = System.Guid.NewGuid.ToString("N")
                                ' Set before AddRow, so the row is already keyed to this parent
                                ' when it joins the table.
                                _ROW.REFPKEY = PKEY
                                ' IDX takes the count before this row is added, so positions
                                ' filled here stay 0-based and without gaps.
                                _ROW.IDX = rows.Count
                                ' Added last, so the row joins the table with PKEY, REFPKEY and
                                ' IDX already set.
                                t.AddRow(_ROW)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' Covers ensureRow False when the position is not filled. No row is
                            ' created in this case.
                            _ROW = Nothing
                        End If
                        ' Returns an existing row, the last row created by the loop, or Nothing.
                        Return _ROW
                    End Get
                End Property
                ''' <summary>
                ''' Unlike the indexer, this never adds rows. With no matching child rows the
                ''' sequence is empty.
                ''' </summary>
                Public ReadOnly Property COMBOBOXDEF_Rows As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                    Get
                        ' Same lookup by name and same cast as in the indexer.
                        Dim t = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
                        ' Uses the same index expression as the indexer, so element n of this
                        ' sequence is the row that COMBOBOXDEF_Row(n) returns.
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                    End Get
                End Property
                ''' <summary>
                ''' Reading this property can change the data. If no COMBOVARFIELD row points at
                ''' this PKEY, one is created, added to the child table and returned, so the result
                ''' is never Nothing.
                ''' </summary>
                Public ReadOnly Property COMBOVARFIELD_Row As COMBOVARFIELDTable.COMBOVARFIELDRow
                    Get
                        ' Looked up by the table name that COMBOVARFIELDTable's constructors pass
                        ' to their base.
                        Dim t = CType(GetSafeChildTableProperties("COMBOVARFIELD"), COMBOVARFIELDTable)
                        ' Collects the rows whose REFPKEY equals this row's current PKEY.
                        Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        ' An existing row always wins. If several rows match, only rows(0) is
                        ' used.
                        If rows.Count <> 0 Then
                            ' Returned without changing any of its columns.
                            Return CType(rows(0), COMBOVARFIELDTable.COMBOVARFIELDRow)
                        End If
                        ' The new row keeps IDX at its column default of 0, while new COMBOBOXDEF
                        ' rows get their position.
                        Dim _ROW = CType(t.NewRow, COMBOVARFIELDTable.COMBOVARFIELDRow)
                        ' Replaces the RowIdentifier key that COMBOVARFIELDTable.InitRow put there
                        ' with a GUID in "N" form.
                        _ROW.PKEY = System.Guid.NewGuid.ToString("N")
                        ' Ties the row to this parent before it is added, so later reads find it
                        ' under this PKEY.
                        _ROW.REFPKEY = PKEY
                        ' Added only after both keys are set. From then on, the branch above
                        ' returns this row instead of making another.
                        t.AddRow(_ROW)
                        Return _ROW
                    End Get
                End Property
                ''' <summary>
                ''' Both getter and setter go through COMBOVARFIELD_Row, so even a read creates the
                ''' child row when it is missing.
                ''' </summary>
                Public Property COMBOVARFIELD As String
                    Get
                        ' Returns VALUEDB. The text in VALUE is read by COMBOVARFIELD_DESC
                        ' instead.
                        Return COMBOVARFIELD_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates COMBOVARFIELD_Row once, so the comparison and both writes
                        ' act on one row, and a missing row is created only once.
                        With COMBOVARFIELD_Row
                            ' Writes only when the value differs. It then stores the same text in
                            ' both VALUEDB and VALUE, so COMBOVARFIELD_DESC returns the new value
                            ' afterwards.
                            If Not Compare.String.Invoke(.VALUEDB, value) Then
                                ' For example, if VALUEDB holds "A" and VALUE holds "x", setting
                                ' "B" makes both "B". Setting "A" again, when the comparison finds
                                ' it equal, leaves VALUE as "x".
                                .VALUEDB = value
                                ' VALUE is overwritten with the same text, replacing whatever it
                                ' held.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the same row that COMBOVARFIELD writes. Like that property, it
                ''' creates the row if it is missing.
                ''' </summary>
                Public ReadOnly Property COMBOVARFIELD_DESC As String
                    Get
                        ' Reads VALUE, which the COMBOVARFIELD setter overwrites with the stored
                        ' text.
                        Return COMBOVARFIELD_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table holding the variable-field record of a CANAST03 row, with REFPKEY carrying
        ''' the parent PKEY. CreateChildTables builds it with a parent, and Clone builds it without
        ''' one.
        ''' </summary>
        Public Class COMBOVARFIELDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key. COMBOVARFIELD_Row replaces it with a GUID after InitRow has set it from
            ''' RowIdentifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the owning CANAST03 row. CANAST03Row finds its child through the
            ''' index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' Stays 0 for rows built by CANAST03Row.COMBOVARFIELD_Row, which never sets it.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' CANAST03Row.COMBOVARFIELD writes it together with VALUEDB, and COMBOVARFIELD_DESC
            ''' reads it.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                ' In this file, only Clone below uses this constructor. It passes no parent table.
                MyBase.New("COMBOVARFIELD")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As CANAST03Table)
                ' Called from CANAST03Table.CreateChildTables with the parent CANAST03 table.
                MyBase.New("COMBOVARFIELD", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone builds its empty copy through the protected constructor.
                Return InitClone(New COMBOVARFIELDTable())
            End Function

            Protected Sub AddColumns()
                ' Column order: the keys and IDX first, then the five value columns.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Same key rule as CANAST03Table.InitRow: a new row takes its RowIdentifier as
                ' PKEY until a caller changes it.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Overrides Function NewRow() As ModelRowBase
                ' Like its CANAST03Table counterpart, this NewRow makes no AddRow call.
                Return InitRow(New COMBOVARFIELDRow(Me))
            End Function
            Overloads Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Names the type that NewRow creates.
                    Return GetType(COMBOVARFIELDRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports Meta, unlike the parent table, which reports SubType.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Meta
                End Get
            End Property

            ''' <summary>
            ''' Follows the same pattern as CANAST03Row: every property casts _container to
            ''' COMBOVARFIELDTable.
            ''' </summary>
            Public Class COMBOVARFIELDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' In this file, created only through COMBOVARFIELDTable.NewRow.
                ''' </summary>
                Sub New(ByVal table As COMBOVARFIELDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Same bracketed [Get] and [Set] pattern as CANAST03Row, with the cast to
                        ' COMBOVARFIELDTable.
                        Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, COMBOVARFIELDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, COMBOVARFIELDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, COMBOVARFIELDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, COMBOVARFIELDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        ' Holds the text that CANAST03Row.COMBOVARFIELD_DESC returns.
                        Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(CType(_container, COMBOVARFIELDTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        ' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM reach callers through the
                        ' COMBOVARFIELD_* view columns. CANAST03Row offers no shortcut property
                        ' for them.
                        Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, COMBOVARFIELDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' CANAST03Row.COMBOVARFIELD writes this column and VALUE together with the same
                ''' text.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        ' CANAST03Row.COMBOVARFIELD returns this column as the stored value.
                        Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, COMBOVARFIELDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class CANAST03RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each property of this row view reads or writes through the matching column of
            ''' CANAST03View, so the source tables and converters chosen in CreateColumns apply.
            ''' DisplayName shows the source name, not the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXVALUE")>
            Property CANAST03_COMBOBOXVALUE() As String
                Get
                    ' Casts _container to CANAST03View. A row view held by a view of another type
                    ' fails this cast.
                    Return [Get](Of String)(CType(_container, CANAST03View).CANAST03_COMBOBOXVALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' [Set] is called here without the explicit type argument that [Get] gets. The
                    ' value goes to the view column, which is mapped to CANAST03.COMBOBOXVALUE.
                    [Set](CType(_container, CANAST03View).CANAST03_COMBOBOXVALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBODATE")>
            Property CANAST03_COMBODATE() As Date
                Get
                    ' Returns Date, so an unset source date reads as Date.MinValue.
                    Return [Get](Of Date)(CType(_container, CANAST03View).CANAST03_COMBODATEColumn)
                End Get
                Set(ByVal value As Date)
                    ' Writes reach CANAST03.COMBODATE through the view column.
                    [Set](CType(_container, CANAST03View).CANAST03_COMBODATEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as COMBOBOXDEF_DESC, while COMBOBOXDEF_VALUEDB below is displayed as
            ''' COMBOBOXDEF. The COMBOVARFIELD properties use the same pairing.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")>
            Property COMBOBOXDEF_VALUE() As String
                Get
                    ' Reads COMBOBOXDEF.VALUE through the view column.
                    Return [Get](Of String)(CType(_container, CANAST03View).COMBOBOXDEF_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).COMBOBOXDEF_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEFIC")>
            Property COMBOBOXDEF_VALUEFIC() As String
                Get
                    ' Shown under its own name, unlike COMBOBOXDEF_VALUE and COMBOBOXDEF_VALUEDB.
                    Return [Get](Of String)(CType(_container, CANAST03View).COMBOBOXDEF_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).COMBOBOXDEF_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEQMODE")>
            Property COMBOBOXDEF_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, CANAST03View).COMBOBOXDEF_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).COMBOBOXDEF_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
            Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, CANAST03View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF")>
            Property COMBOBOXDEF_VALUEDB() As String
                Get
                    ' Reads COMBOBOXDEF.VALUEDB through the view column.
                    Return [Get](Of String)(CType(_container, CANAST03View).COMBOBOXDEF_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).COMBOBOXDEF_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' DisplayName names the COMBOBOXDEF slot (VALUE1) behind this property. Keep it in
            ''' step with the mapping in CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE1")>
            Property NULLALLOWED() As String
                Get
                    ' Returns the raw VALUE1 text of the COMBOBOXDEF row, typed String.
                    Return [Get](Of String)(CType(_container, CANAST03View).NULLALLOWEDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).NULLALLOWEDColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE2")>
            Property INSTEADOFNULL() As String
                Get
                    ' Returns the VALUE2 text unchanged.
                    Return [Get](Of String)(CType(_container, CANAST03View).INSTEADOFNULLColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).INSTEADOFNULLColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE3")>
            Property GALBETO() As String
                Get
                    ' Returns the VALUE3 text unchanged.
                    Return [Get](Of String)(CType(_container, CANAST03View).GALBETOColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).GALBETOColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE4")>
            Property SQMODE() As String
                Get
                    ' Returns the VALUE4 text unchanged.
                    Return [Get](Of String)(CType(_container, CANAST03View).SQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).SQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE5")>
            Property LKEY() As String
                Get
                    ' Returns the VALUE5 text unchanged.
                    Return [Get](Of String)(CType(_container, CANAST03View).LKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).LKEYColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE6")>
            Property VFCNTX() As String
                Get
                    ' Returns the VALUE6 text unchanged.
                    Return [Get](Of String)(CType(_container, CANAST03View).VFCNTXColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).VFCNTXColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE7")>
            Property VFMODE() As String
                Get
                    ' Returns the VALUE7 text unchanged, the last plain slot before the Boolean
                    ' slots.
                    Return [Get](Of String)(CType(_container, CANAST03View).VFMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).VFMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' A Boolean over a string slot, through the StringBooleanConverter set in
            ''' CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE8")>
            Property WITHDATE() As Boolean
                Get
                    ' The getter receives a Boolean that has already been converted from the
                    ' VALUE8 text.
                    Return [Get](Of Boolean)(CType(_container, CANAST03View).WITHDATEColumn)
                End Get
                Set(ByVal value As Boolean)
                    ' A Boolean written here is turned back into text before it lands in VALUE8.
                    [Set](CType(_container, CANAST03View).WITHDATEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE9")>
            Property WITHREFERENCE() As Boolean
                Get
                    ' VALUE9 read as Boolean.
                    Return [Get](Of Boolean)(CType(_container, CANAST03View).WITHREFERENCEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, CANAST03View).WITHREFERENCEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE10")>
            Property PROTECT() As Boolean
                Get
                    ' VALUE10 read as Boolean.
                    Return [Get](Of Boolean)(CType(_container, CANAST03View).PROTECTColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, CANAST03View).PROTECTColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' An Integer over a string slot, through the StringInt32Converter set in
            ''' CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE11")>
            Property ATRTYPE() As Integer
                Get
                    ' Returns the VALUE11 text as an Integer.
                    Return [Get](Of Integer)(CType(_container, CANAST03View).ATRTYPEColumn)
                End Get
                Set(ByVal value As Integer)
                    ' Stored back into VALUE11 as text.
                    [Set](CType(_container, CANAST03View).ATRTYPEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE12")>
            Property UNITID() As String
                Get
                    ' VALUE12 text, between the two Integer slots.
                    Return [Get](Of String)(CType(_container, CANAST03View).UNITIDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).UNITIDColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE13")>
            Property UNITDECIMAL() As Integer
                Get
                    ' VALUE13 read as an Integer.
                    Return [Get](Of Integer)(CType(_container, CANAST03View).UNITDECIMALColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, CANAST03View).UNITDECIMALColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE14")>
            Property UNITMIN() As String
                Get
                    ' VALUE14 stays text, so any numeric handling of the bound happens outside the
                    ' view.
                    Return [Get](Of String)(CType(_container, CANAST03View).UNITMINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).UNITMINColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE15")>
            Property UNITMAX() As String
                Get
                    ' VALUE15 stays text, like UNITMIN.
                    Return [Get](Of String)(CType(_container, CANAST03View).UNITMAXColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).UNITMAXColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE16")>
            Property USEUNITMIN() As Boolean
                Get
                    ' VALUE16 read as Boolean. It pairs with the UNITMIN text.
                    Return [Get](Of Boolean)(CType(_container, CANAST03View).USEUNITMINColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, CANAST03View).USEUNITMINColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE17")>
            Property USEUNITMAX() As Boolean
                Get
                    ' VALUE17 read as Boolean. It pairs with the UNITMAX text.
                    Return [Get](Of Boolean)(CType(_container, CANAST03View).USEUNITMAXColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, CANAST03View).USEUNITMAXColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE18")>
            Property CURRENCYID() As String
                Get
                    ' VALUE18 text.
                    Return [Get](Of String)(CType(_container, CANAST03View).CURRENCYIDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).CURRENCYIDColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE19")>
            Property ISATTRIBUTE() As Boolean
                Get
                    ' VALUE19 read as Boolean.
                    Return [Get](Of Boolean)(CType(_container, CANAST03View).ISATTRIBUTEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, CANAST03View).ISATTRIBUTEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE20")>
            Property COLORGRADIENT() As Boolean
                Get
                    ' VALUE20 read as Boolean.
                    Return [Get](Of Boolean)(CType(_container, CANAST03View).COLORGRADIENTColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, CANAST03View).COLORGRADIENTColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE21")>
            Property UNITIDVALUE() As String
                Get
                    ' VALUE21 text, the last String slot.
                    Return [Get](Of String)(CType(_container, CANAST03View).UNITIDVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).UNITIDVALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE22")>
            Property WITHCOLORSCALE() As Boolean
                Get
                    ' VALUE22 read as Boolean.
                    Return [Get](Of Boolean)(CType(_container, CANAST03View).WITHCOLORSCALEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, CANAST03View).WITHCOLORSCALEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE23")>
            Property ONLYONCE() As Boolean
                Get
                    ' VALUE23 read as Boolean, the highest slot mapped.
                    Return [Get](Of Boolean)(CType(_container, CANAST03View).ONLYONCEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(_container, CANAST03View).ONLYONCEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as COMBOVARFIELD_DESC, in line with CANAST03Row.COMBOVARFIELD_DESC, which
            ''' also reads VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")>
            Property COMBOVARFIELD_VALUE() As String
                Get
                    ' Reads COMBOVARFIELD.VALUE through the view column.
                    Return [Get](Of String)(CType(_container, CANAST03View).COMBOVARFIELD_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes through the view column mapped to VALUE. CANAST03Row.COMBOVARFIELD
                    ' instead writes VALUEDB and VALUE together.
                    [Set](CType(_container, CANAST03View).COMBOVARFIELD_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOVARFIELD")>
            Property COMBOVARFIELD_VALUEDB() As String
                Get
                    ' Reads COMBOVARFIELD.VALUEDB, the same column that CANAST03Row.COMBOVARFIELD
                    ' returns.
                    Return [Get](Of String)(CType(_container, CANAST03View).COMBOVARFIELD_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Nothing in this setter also writes VALUE, unlike CANAST03Row.COMBOVARFIELD.
                    [Set](CType(_container, CANAST03View).COMBOVARFIELD_VALUEDBColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")>
            Property COMBOVARFIELD_VALUEFIC() As String
                Get
                    ' Reads COMBOVARFIELD.VALUEFIC as text.
                    Return [Get](Of String)(CType(_container, CANAST03View).COMBOVARFIELD_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).COMBOVARFIELD_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
            Property COMBOVARFIELD_VALUEINFOCONDPARAM() As String
                Get
                    ' Reads COMBOVARFIELD.VALUEINFOCONDPARAM as text.
                    Return [Get](Of String)(CType(_container, CANAST03View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")>
            Property COMBOVARFIELD_VALUEQMODE() As String
                Get
                    ' Reads COMBOVARFIELD.VALUEQMODE as text. This is the last view column.
                    Return [Get](Of String)(CType(_container, CANAST03View).COMBOVARFIELD_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, CANAST03View).COMBOVARFIELD_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
