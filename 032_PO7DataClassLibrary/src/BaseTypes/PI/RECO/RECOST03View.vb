' Defines a single view that merges a RECOST03 record with its two child tables, together with the
' typed table and row classes behind it. RECOST03Table is created under a RECO table. It builds
' its COMBOBOXDEF and COMBOVARFIELD child tables and links each one by matching the child's
' REFPKEY to its own PKEY. RECOST03View.CreateColumns exposes columns from all three tables under
' one set of names, and converters turn the string-stored VALUE1 to VALUE23 fields of COMBOBOXDEF
' into named Boolean, Integer or String columns. Table rows reach their children through the
' REFPKEY index and can create missing ones on demand, while RECOST03RowView reads and writes the
' merged columns and carries DisplayName attributes for property descriptors.
Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Common.CommonClasses
Imports System.Collections.Generic
Imports ObroFen.ValueConverter
Imports System.Linq
Imports ObroFen.StrucureModel
Imports ObroFen.DataBase

Imports System.ComponentModel
Imports PatConstants.CallbackTypes
Imports ObroFen.Data.Constants.CommonEnums
Imports PatConstants
Imports ObroFen.Interfaces
Imports ObroFen.Common.Log
Imports ObroFen.Common.ExceptionHandling
Imports ObroFen.Data.Constants.ModelEnums


Namespace BaseTypes.PI.RECO

Partial Public Class RECOST03View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

    ''' <summary>
    ''' View-side columns, each wrapping one column of the RECOST03, COMBOBOXDEF or COMBOVARFIELD
    ''' table. The first type argument is what the view exposes and the second is the stored type,
    ''' which is why the Boolean/String and Integer/String pairs get a converter in CreateColumns.
    ''' All fields stay Nothing until CreateColumns runs, so the accessors below return Nothing
    ''' before that.
    ''' </summary>
    Protected _COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    Protected _COMBODATEColumn As ModelColumn(Of DateTime, DateTime)
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' NULLALLOWED through ONLYONCE are view names for COMBOBOXDEF's generic VALUE1 to VALUE23
    ''' columns, one to one and in that order, as wired in CreateColumns.
    ''' </summary>
    Protected _NULLALLOWEDColumn As ModelColumn(Of String, String)
    Protected _INSTEADOFNULLColumn As ModelColumn(Of String, String)
    Protected _GALBETOColumn As ModelColumn(Of String, String)
    Protected _SQMODEColumn As ModelColumn(Of String, String)
    Protected _LKEYColumn As ModelColumn(Of String, String)
    Protected _VFCNTXColumn As ModelColumn(Of String, String)
    Protected _VFMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The Boolean and Integer fields in this block read string columns of COMBOBOXDEF, so each is
    ''' created with a converter; a new field of this kind needs one as well, or its view type would
    ''' not match the stored one.
    ''' </summary>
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
    ''' <summary>
    ''' These five mirror the COMBOBOXDEF_VALUE family above but come from the COMBOVARFIELD child
    ''' table, which has columns with the same inner names.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Standalone view over a RECOST03 table without a parent row; CreateView uses it when it is
    ''' given no parent row. Every constructor passes the same view name, RECO_RECOST03.
    ''' </summary>
    Public Sub New(mt As RECOST03Table)
        MyBase.New("RECO_RECOST03", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the type of the parent row, a RECO or
    ''' RECOST03 row either as view row or as table row, and CreateView chooses among them by that
    ''' runtime type.
    ''' </summary>
    Public Sub New(parentRow As RECOView.RECORowView, relation As ModelRelation)
        MyBase.New("RECO_RECOST03", parentRow, relation)
    End Sub

    Public Sub New(parentRow As RECOView.RECOTable.RECORow, relation As ModelRelation)
        MyBase.New("RECO_RECOST03", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A RECOST03 row can itself act as parent, as a view row here or as a table row in the next
    ''' constructor.
    ''' </summary>
    Public Sub New(parentRow As RECOST03RowView, relation As ModelRelation)
        MyBase.New("RECO_RECOST03", parentRow, relation)
    End Sub

    Public Sub New(parentRow As RECOST03Table.RECOST03Row, relation As ModelRelation)
        MyBase.New("RECO_RECOST03", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds every view column from the tables held in _tables, which must contain entries named
    ''' RECOST03, COMBOBOXDEF and COMBOVARFIELD of the types cast to here, otherwise DirectCast
    ''' throws. Each column is added to Columns right after it is created, so the order of Columns
    ''' follows the order of this method.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim combo As RECOST03Table = DirectCast(_tables("RECOST03"), RECOST03Table)
        Dim comdef As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(_tables("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
        Dim comvar As COMBOVARFIELDTable = DirectCast(_tables("COMBOVARFIELD"), COMBOVARFIELDTable)

        ' The first two columns come straight from RECOST03 and keep their names; COMBODATE stays
        ' DateTime on both sides, so it needs no converter.
        _COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("COMBOBOXVALUE", combo.COMBOBOXVALUEColumn)
        Columns.Add(_COMBOBOXVALUEColumn)
        _COMBODATEColumn = New ModelColumn(Of DateTime, DateTime)("COMBODATE", combo.COMBODATEColumn)
        Columns.Add(_COMBODATEColumn)
        ' The COMBOBOXDEF_ prefix keeps these view names apart from the COMBOVARFIELD_ ones below,
        ' since both child tables own columns named VALUE, VALUEFIC, VALUEQMODE,
        ' VALUEINFOCONDPARAM and VALUEDB.
        _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", comdef.VALUEColumn)
        Columns.Add(_COMBOBOXDEF_VALUEColumn)
        _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", comdef.VALUEFICColumn)
        Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
        _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", comdef.VALUEQMODEColumn)
        Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
        _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", comdef.VALUEINFOCONDPARAMColumn)
        Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", comdef.VALUEDBColumn)
        Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
        ' From here on COMBOBOXDEF's numbered VALUEn columns get readable view names; the number n
        ' reappears in the DisplayName COMBOBOXDEF_VALUEn of the matching RECOST03RowView
        ' property. NULLALLOWED stays a String, so VALUE1 passes through unconverted.
        _NULLALLOWEDColumn = New ModelColumn(Of String, String)("NULLALLOWED", comdef.VALUE1Column)
        Columns.Add(_NULLALLOWEDColumn)
        _INSTEADOFNULLColumn = New ModelColumn(Of String, String)("INSTEADOFNULL", comdef.VALUE2Column)
        Columns.Add(_INSTEADOFNULLColumn)
        _GALBETOColumn = New ModelColumn(Of String, String)("GALBETO", comdef.VALUE3Column)
        Columns.Add(_GALBETOColumn)
        _SQMODEColumn = New ModelColumn(Of String, String)("SQMODE", comdef.VALUE4Column)
        Columns.Add(_SQMODEColumn)
        _LKEYColumn = New ModelColumn(Of String, String)("LKEY", comdef.VALUE5Column)
        Columns.Add(_LKEYColumn)
        _VFCNTXColumn = New ModelColumn(Of String, String)("VFCNTX", comdef.VALUE6Column)
        Columns.Add(_VFCNTXColumn)
        _VFMODEColumn = New ModelColumn(Of String, String)("VFMODE", comdef.VALUE7Column)
        Columns.Add(_VFMODEColumn)
        ' StringBooleanConverter translates between the string stored in VALUE8 and the Boolean
        ' the view exposes; the string forms it accepts and writes are defined by that converter,
        ' not here.
        _WITHDATEColumn = New ModelColumn(Of Boolean, String)("WITHDATE", comdef.VALUE8Column, New StringBooleanConverter())
        Columns.Add(_WITHDATEColumn)
        _WITHREFERENCEColumn = New ModelColumn(Of Boolean, String)("WITHREFERENCE", comdef.VALUE9Column, New StringBooleanConverter())
        Columns.Add(_WITHREFERENCEColumn)
        _PROTECTColumn = New ModelColumn(Of Boolean, String)("PROTECT", comdef.VALUE10Column, New StringBooleanConverter())
        Columns.Add(_PROTECTColumn)
        ' StringInt32Converter does the same for Integer; ATRTYPE (VALUE11) and UNITDECIMAL
        ' (VALUE13) are the only Integer columns of this view.
        _ATRTYPEColumn = New ModelColumn(Of Integer, String)("ATRTYPE", comdef.VALUE11Column, New StringInt32Converter())
        Columns.Add(_ATRTYPEColumn)
        _UNITIDColumn = New ModelColumn(Of String, String)("UNITID", comdef.VALUE12Column)
        Columns.Add(_UNITIDColumn)
        _UNITDECIMALColumn = New ModelColumn(Of Integer, String)("UNITDECIMAL", comdef.VALUE13Column, New StringInt32Converter())
        Columns.Add(_UNITDECIMALColumn)
        ' UNITMIN and UNITMAX stay strings in the view, while their switches USEUNITMIN and
        ' USEUNITMAX (VALUE16, VALUE17) are converted to Boolean.
        _UNITMINColumn = New ModelColumn(Of String, String)("UNITMIN", comdef.VALUE14Column)
        Columns.Add(_UNITMINColumn)
        _UNITMAXColumn = New ModelColumn(Of String, String)("UNITMAX", comdef.VALUE15Column)
        Columns.Add(_UNITMAXColumn)
        _USEUNITMINColumn = New ModelColumn(Of Boolean, String)("USEUNITMIN", comdef.VALUE16Column, New StringBooleanConverter())
        Columns.Add(_USEUNITMINColumn)
        _USEUNITMAXColumn = New ModelColumn(Of Boolean, String)("USEUNITMAX", comdef.VALUE17Column, New StringBooleanConverter())
        Columns.Add(_USEUNITMAXColumn)
        _CURRENCYIDColumn = New ModelColumn(Of String, String)("CURRENCYID", comdef.VALUE18Column)
        Columns.Add(_CURRENCYIDColumn)
        _ISATTRIBUTEColumn = New ModelColumn(Of Boolean, String)("ISATTRIBUTE", comdef.VALUE19Column, New StringBooleanConverter())
        Columns.Add(_ISATTRIBUTEColumn)
        _COLORGRADIENTColumn = New ModelColumn(Of Boolean, String)("COLORGRADIENT", comdef.VALUE20Column, New StringBooleanConverter())
        Columns.Add(_COLORGRADIENTColumn)
        ' UNITIDVALUE (VALUE21) is a separate string column from UNITID (VALUE12); the two are not
        ' linked by this code.
        _UNITIDVALUEColumn = New ModelColumn(Of String, String)("UNITIDVALUE", comdef.VALUE21Column)
        Columns.Add(_UNITIDVALUEColumn)
        _WITHCOLORSCALEColumn = New ModelColumn(Of Boolean, String)("WITHCOLORSCALE", comdef.VALUE22Column, New StringBooleanConverter())
        Columns.Add(_WITHCOLORSCALEColumn)
        _ONLYONCEColumn = New ModelColumn(Of Boolean, String)("ONLYONCE", comdef.VALUE23Column, New StringBooleanConverter())
        Columns.Add(_ONLYONCEColumn)
        ' The COMBOVARFIELD columns come last; COMBOVARFIELD_VALUE and COMBOVARFIELD_VALUEDB read
        ' the same VALUE and VALUEDB fields that RECOST03Row.COMBOVARFIELD_DESC and
        ' RECOST03Row.COMBOVARFIELD use on the table side.
        _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", comvar.VALUEColumn)
        Columns.Add(_COMBOVARFIELD_VALUEColumn)
        _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", comvar.VALUEFICColumn)
        Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
        _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", comvar.VALUEQMODEColumn)
        Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
        _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", comvar.VALUEINFOCONDPARAMColumn)
        Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", comvar.VALUEDBColumn)
        Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
    End Sub

#End Region

#Region " Table Definition "

    ''' <summary>
    ''' The read-only accessors hand out the column objects built in CreateColumns; RECOST03RowView
    ''' passes them to Get and Set, so replacing a field after CreateColumns would leave the Columns
    ''' collection holding the old object.
    ''' </summary>
    Public ReadOnly Property COMBOBOXVALUEColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXVALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' Typed DateTime on both sides, matching RECOST03Table.COMBODATEColumn.
    ''' </summary>
    Public ReadOnly Property COMBODATEColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _COMBODATEColumn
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
    ''' Exposed as String, not Boolean, so callers see VALUE1 exactly as stored.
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
    ''' Boolean accessor whose values pass through StringBooleanConverter on the way to and from
    ''' VALUE8.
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
    ''' Integer accessor over VALUE11 via StringInt32Converter.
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
    ''' Same inner column name as COMBOBOXDEF_VALUEColumn but on the COMBOVARFIELD table.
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
    ''' Typed storage for RECOST03 records. Each record is parent to COMBOBOXDEF rows, reached by
    ''' position, and to COMBOVARFIELD rows, of which RECOST03Row uses only the first.
    ''' </summary>
    Public Class RECOST03Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Primary key. InitRow fills it with the row identifier, and child rows point back to it
        ''' through their REFPKEY, which is also the key of the index the row accessors search.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER")
        ''' <summary>
        ''' REFPKEY and REFPKEYMAIN are plain string columns; nothing in this class fills or reads
        ''' them apart from the typed row properties.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN")
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
        Public ReadOnly COMBOBOXVALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("COMBOBOXVALUE")
        ''' <summary>
        ''' COMBODATE is the only DateTime column of the table.
        ''' </summary>
        Public ReadOnly COMBODATEColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("COMBODATE")

        ''' <summary>
        ''' Used by Clone. It adds the columns and calls InitClass but creates neither child tables
        ''' nor relations, unlike the public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RECOST03")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The order of steps matters. The columns must exist before Columns.Column("PKEY") can
        ''' find PKEY, and the child tables must exist before Column("COMBOBOXDEF", "REFPKEY") can
        ''' find them by name. Each relation joins this table's PKEY to the child's REFPKEY. The
        ''' COMBOVARFIELD relation is named RECOST03_COMBOVARFIELD, while the child table itself is
        ''' named COMBOVARFIELD.
        ''' </summary>
        Public Sub New(parentTable As RECOView.RECOTable)
            MyBase.New("RECOST03", parentTable)
            AddColumns()
            CreateChildTables()
            CreateRelation("COMBOBOXDEF", Columns.Column("PKEY"), Column("COMBOBOXDEF", "REFPKEY"), True)    'Child 0
            CreateRelation("RECOST03_COMBOVARFIELD", Columns.Column("PKEY"), Column("COMBOVARFIELD", "REFPKEY"), True)    'Child 1
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the copy on the protected constructor, so any child tables, relations or rows the
        ''' clone holds come from InitClone and not from that constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RECOST03Table())
        End Function

        ''' <summary>
        ''' Column order here sets the order of Columns; both constructors call it exactly once,
        ''' before anything that looks a column up by name.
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
        End Sub

        ''' <summary>
        ''' The new child tables are kept in no field of this class. They are found later only by
        ''' name (CreateRelation, GetSafeChildTableProperties), which depends on Me being passed to
        ''' them as parent. A subclass overriding this must still supply tables named COMBOBOXDEF
        ''' and COMBOVARFIELD with a REFPKEY column, or the relations in the constructor will not
        ''' find them.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            'Child 0
            Dim comboboxdefTable As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
            'Child 1
            Dim combovarfieldTable As New COMBOVARFIELDTable(Me)
        End Sub

        ''' <summary>
        ''' Picks the view constructor that matches the runtime type of parentRow, testing in the
        ''' order written, so the first match wins. A Nothing parent gives a standalone view over
        ''' this table, and any other row type goes to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New RECOST03View(Me)
            If TypeOf (parentRow) Is RECOView.RECORowView Then Return New RECOST03View(DirectCast(parentRow, RECOView.RECORowView), parentRelation)
            If TypeOf (parentRow) Is RECOView.RECOTable.RECORow Then Return New RECOST03View(DirectCast(parentRow, RECOView.RECOTable.RECORow), parentRelation)
            If TypeOf (parentRow) Is RECOST03RowView Then Return New RECOST03View(DirectCast(parentRow, RECOST03RowView), parentRelation)
            If TypeOf (parentRow) Is RECOST03Table.RECOST03Row Then Return New RECOST03View(DirectCast(parentRow, RECOST03Table.RECOST03Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Every new row starts with its primary key set to its RowIdentifier before any caller
        ''' sees it.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initialises a row but does not add it to the table; callers must still call
        ''' AddRow, as the ensure paths in RECOST03Row do for their child tables.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RECOST03Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RECOST03Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports AuftragDokument, while the child COMBOVARFIELD table reports
        ''' AuftragDokumentPosition.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return enumTableKind.AuftragDokument
            End Get
        End Property

        ''' <summary>
        ''' Typed row of RECOST03Table. Every property casts _container to RECOST03Table, so the row
        ''' only works inside a table of that type, including subclasses.
        ''' </summary>
        Public Class RECOST03Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As RECOST03Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, RECOST03Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, RECOST03Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](DirectCast(_container, RECOST03Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, RECOST03Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](DirectCast(_container, RECOST03Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, RECOST03Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, RECOST03Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, RECOST03Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](DirectCast(_container, RECOST03Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, RECOST03Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, RECOST03Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, RECOST03Table).IDXColumn, value)
                End Set
            End Property
            Public Property COMBOBOXVALUE As String
                Get
                    Return [Get](DirectCast(_container, RECOST03Table).COMBOBOXVALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, RECOST03Table).COMBOBOXVALUEColumn, value)
                End Set
            End Property
            Public Property COMBODATE As DateTime
                Get
                    Return [Get](DirectCast(_container, RECOST03Table).COMBODATEColumn)
                End Get
                Set(value As DateTime)
                    [Set](DirectCast(_container, RECOST03Table).COMBODATEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Returns the COMBOBOXDEF child at position rowIndex among the rows whose REFPKEY
            ''' equals this row's PKEY, in the order of the REFPKEY index. If there are too few and
            ''' ensureRow is True, rows are appended until that position exists. Each appended row
            ''' gets a fresh GUID key, REFPKEY set to this PKEY and IDX set to the count at that
            ''' moment. If ensureRow is False the property returns Nothing instead.
            ''' </summary>
            Default Public ReadOnly Property COMBOBOXDEF_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                Get
                    Dim s As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
                    ' The lookup goes through the REFPKEY index keyed by the current PKEY, not
                    ' through the relation, so children whose REFPKEY still holds an older PKEY
                    ' value are not found here.
                    Dim r As ModelRowCollection = s.IndexContainer.GetIndex(s.REFPKEYColumn).Rows(PKEY)
                    If r.Count > rowIndex Then
                        Return DirectCast(r(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                    End If
                    If ensureRow Then
                        Dim erow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                        ' Example: with one existing child and rowIndex 2, the first pass adds a
                        ' row with IDX 1 and the second a row with IDX 2, after which r.Count is 3
                        ' and the loop stops. The loop ends only because r.Count grows as AddRow
                        ' inserts into the index.
                        Do
                            erow = DirectCast(s.NewRow(), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                            ' The GUID in "N" format is 32 hex digits without hyphens, and it
                            ' replaces whatever key NewRow assigned.
                            erow.PKEY = Guid.NewGuid.ToString("N")
                            erow.REFPKEY = PKEY
                            erow.IDX = r.Count
                            CType(s, ObroFen.Data.ModelTable).AddRow(erow)
                        Loop While r.Count <= rowIndex
                        ' Only the last created row is returned; any rows created before it stay
                        ' in the table as empty children.
                        Return erow
                    Else
                        Return Nothing
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Enumerates the matching COMBOBOXDEF children in index order and never creates rows,
            ''' unlike the default property with ensureRow set.
            ''' </summary>
            Public ReadOnly Property COMBOBOXDEF_Rows As System.Collections.Generic.IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                Get
                    Dim s As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
                    Dim r As ModelRowCollection = s.IndexContainer.GetIndex(s.REFPKEYColumn).Rows(PKEY)
                    Return r.AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)()
                End Get
            End Property
            ''' <summary>
            ''' Returns the first COMBOVARFIELD child of this row, creating and adding one if none
            ''' exists, so even a plain read can change the table. A created row gets a GUID key and
            ''' this PKEY as REFPKEY but no IDX. COMBOVARFIELD and COMBOVARFIELD_DESC both go
            ''' through this getter, so either of them can add that row too.
            ''' </summary>
            Public ReadOnly Property COMBOVARFIELD_Row As RECOST03View.COMBOVARFIELDTable.COMBOVARFIELDRow
                Get
                    Dim s As RECOST03View.COMBOVARFIELDTable = DirectCast(GetSafeChildTableProperties("COMBOVARFIELD"), RECOST03View.COMBOVARFIELDTable)
                    Dim r As ModelRowCollection = s.IndexContainer.GetIndex(s.REFPKEYColumn).Rows(PKEY)
                    ' When several rows match, only the first in index order is used; the rest are
                    ' ignored by this accessor and by the two properties built on it.
                    If r.Count <> 0 Then
                        Return DirectCast(r(0), RECOST03View.COMBOVARFIELDTable.COMBOVARFIELDRow)
                    End If
                    Dim erow As RECOST03View.COMBOVARFIELDTable.COMBOVARFIELDRow = DirectCast(s.NewRow(), RECOST03View.COMBOVARFIELDTable.COMBOVARFIELDRow)
                    erow.PKEY = Guid.NewGuid.ToString("N")
                    erow.REFPKEY = PKEY
                    CType(s, ObroFen.Data.ModelTable).AddRow(erow)
                    Return erow
                End Get
            End Property
            ''' <summary>
            ''' Reads VALUEDB. The setter writes the same text into both VALUEDB and VALUE of the
            ''' child row, so COMBOVARFIELD_DESC returns it too until VALUE is changed by some other
            ''' path.
            ''' </summary>
            Public Property COMBOVARFIELD As String
                Get
                    Return COMBOVARFIELD_Row.VALUEDB
                End Get
                Set(value As String)
                    With COMBOVARFIELD_Row
                        ' If Compare.String judges the values equal, the setter returns before any
                        ' write, so an unchanged value leaves both fields alone, although the
                        ' child row may have just been created by the With expression.
                        If Compare.String(.VALUEDB, value) Then Exit Property
                        .VALUEDB = value
                        .VALUE = value
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Read-only companion to COMBOVARFIELD that returns VALUE rather than VALUEDB; reading
            ''' it can also create the child row.
            ''' </summary>
            Public ReadOnly Property COMBOVARFIELD_DESC As String
                Get
                    Return COMBOVARFIELD_Row.VALUE
                End Get
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Child table of RECOST03Table. Its REFPKEY points at the owning RECOST03 row's PKEY through
    ''' the RECOST03_COMBOVARFIELD relation that the parent's constructor creates, and it has no
    ''' child tables of its own.
    ''' </summary>
    Public Class COMBOVARFIELDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
        ''' <summary>
        ''' IDX is not set by RECOST03Row.COMBOVARFIELD_Row, so rows created there keep whatever
        ''' value a new row starts with.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
        ''' <summary>
        ''' VALUE and VALUEDB both receive the same text from RECOST03Row.COMBOVARFIELD. VALUEFIC,
        ''' VALUEQMODE and VALUEINFOCONDPARAM are written only through their own properties or the
        ''' view columns.
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Used by Clone; like the public constructor it adds columns and calls InitClass, just
        ''' without a parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOVARFIELD")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches to the given RECOST03 parent. The relation to that parent is created by the
        ''' parent's constructor after this one returns, not here.
        ''' </summary>
        Public Sub New(parentTable As RECOST03Table)
            MyBase.New("COMBOVARFIELD", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones through the parameterless constructor, so the copy is not attached to a parent by
        ''' construction.
        ''' </summary>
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
        ''' Presets the primary key to RowIdentifier; RECOST03Row.COMBOVARFIELD_Row then overwrites
        ''' it with a GUID for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns an initialised row that is not yet in the table; RECOST03Row adds it with AddRow
        ''' afterwards.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New COMBOVARFIELDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOVARFIELDRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports AuftragDokumentPosition, in contrast to the parent's AuftragDokument.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return enumTableKind.AuftragDokumentPosition
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties cast _container to COMBOVARFIELDTable.
        ''' </summary>
        Public Class COMBOVARFIELDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As COMBOVARFIELDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, COMBOVARFIELDTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, COMBOVARFIELDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, COMBOVARFIELDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, COMBOVARFIELDTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, COMBOVARFIELDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, COMBOVARFIELDTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, COMBOVARFIELDTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, COMBOVARFIELDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, COMBOVARFIELDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, COMBOVARFIELDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

    ''' <summary>
    ''' After the base registration, also hooks this view to the COMBOBOXDEF table through the
    ''' shared helper on ModelView; COMBOVARFIELD gets no such call here.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
        MyBase.AddLoadedHandler(loadable)
        ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables("COMBOBOXDEF"))
    End Sub

    ''' <summary>
    ''' Wraps each underlying table row in a RECOST03RowView bound to this view; an inner row of any
    ''' other type makes DirectCast throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New RECOST03RowView(Me, DirectCast(innerRow, RECOST03Table.RECOST03Row))
    End Function

    ''' <summary>
    ''' Reports RECOST03RowView, the type that NewRow produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(RECOST03RowView)
        End Get
    End Property

#End Region

#Region " Row Definition "


    Partial Public Class RECOST03RowView
        Inherits ModelRowView

        ''' <summary>
        ''' Each property reads and writes through the matching view column, found by casting
        ''' _container to RECOST03View, so a row view only works in that view. The DisplayName
        ''' values do not always equal the property name, and anything that matches on display names
        ''' sees the names in these attributes.
        ''' </summary>
        <DisplayName("COMBOBOXVALUE")>
        Public Property COMBOBOXVALUE As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBOBOXVALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).COMBOBOXVALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' No converter is involved; the DateTime passes straight to RECOST03.COMBODATE.
        ''' </summary>
        <DisplayName("COMBODATE")>
        Public Property COMBODATE As DateTime
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBODATEColumn)
            End Get
            Set(value As DateTime)
                [Set](DirectCast(_container, RECOST03View).COMBODATEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The display name is COMBOBOXDEF_DESC although the property is COMBOBOXDEF_VALUE; the
        ''' stored-value property COMBOBOXDEF_VALUEDB below is displayed simply as COMBOBOXDEF.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_DESC")>
        Public Property COMBOBOXDEF_VALUE As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBOBOXDEF_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).COMBOBOXDEF_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUEFIC")>
        Public Property COMBOBOXDEF_VALUEFIC As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBOBOXDEF_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).COMBOBOXDEF_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUEQMODE")>
        Public Property COMBOBOXDEF_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBOBOXDEF_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).COMBOBOXDEF_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
        Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Displayed under the child table's own name, COMBOBOXDEF.
        ''' </summary>
        <DisplayName("COMBOBOXDEF")>
        Public Property COMBOBOXDEF_VALUEDB As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBOBOXDEF_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).COMBOBOXDEF_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' From NULLALLOWED to ONLYONCE the display name carries the underlying COMBOBOXDEF_VALUEn
        ''' rather than the property name, e.g. NULLALLOWED shows as COMBOBOXDEF_VALUE1 and ONLYONCE
        ''' as COMBOBOXDEF_VALUE23.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE1")>
        Public Property NULLALLOWED As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).NULLALLOWEDColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).NULLALLOWEDColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE2")>
        Public Property INSTEADOFNULL As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).INSTEADOFNULLColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).INSTEADOFNULLColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE3")>
        Public Property GALBETO As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).GALBETOColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).GALBETOColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE4")>
        Public Property SQMODE As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).SQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).SQMODEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE5")>
        Public Property LKEY As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).LKEYColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).LKEYColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE6")>
        Public Property VFCNTX As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).VFCNTXColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).VFCNTXColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE7")>
        Public Property VFMODE As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).VFMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).VFMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The Boolean written here is stored as a string in VALUE8 through StringBooleanConverter,
        ''' and reads convert it back.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE8")>
        Public Property WITHDATE As Boolean
            Get
                Return [Get](DirectCast(_container, RECOST03View).WITHDATEColumn)
            End Get
            Set(value As Boolean)
                [Set](DirectCast(_container, RECOST03View).WITHDATEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE9")>
        Public Property WITHREFERENCE As Boolean
            Get
                Return [Get](DirectCast(_container, RECOST03View).WITHREFERENCEColumn)
            End Get
            Set(value As Boolean)
                [Set](DirectCast(_container, RECOST03View).WITHREFERENCEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE10")>
        Public Property PROTECT As Boolean
            Get
                Return [Get](DirectCast(_container, RECOST03View).PROTECTColumn)
            End Get
            Set(value As Boolean)
                [Set](DirectCast(_container, RECOST03View).PROTECTColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' ATRTYPE is stored as a string in VALUE11 and converted to and from Integer by
        ''' StringInt32Converter.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE11")>
        Public Property ATRTYPE As Integer
            Get
                Return [Get](DirectCast(_container, RECOST03View).ATRTYPEColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, RECOST03View).ATRTYPEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE12")>
        Public Property UNITID As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).UNITIDColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).UNITIDColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' UNITDECIMAL is likewise an Integer stored as a string, in VALUE13.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE13")>
        Public Property UNITDECIMAL As Integer
            Get
                Return [Get](DirectCast(_container, RECOST03View).UNITDECIMALColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, RECOST03View).UNITDECIMALColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE14")>
        Public Property UNITMIN As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).UNITMINColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).UNITMINColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE15")>
        Public Property UNITMAX As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).UNITMAXColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).UNITMAXColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' USEUNITMIN and USEUNITMAX are Boolean switches stored in VALUE16 and VALUE17, separate
        ''' from the string limits UNITMIN and UNITMAX.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE16")>
        Public Property USEUNITMIN As Boolean
            Get
                Return [Get](DirectCast(_container, RECOST03View).USEUNITMINColumn)
            End Get
            Set(value As Boolean)
                [Set](DirectCast(_container, RECOST03View).USEUNITMINColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE17")>
        Public Property USEUNITMAX As Boolean
            Get
                Return [Get](DirectCast(_container, RECOST03View).USEUNITMAXColumn)
            End Get
            Set(value As Boolean)
                [Set](DirectCast(_container, RECOST03View).USEUNITMAXColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE18")>
        Public Property CURRENCYID As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).CURRENCYIDColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).CURRENCYIDColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE19")>
        Public Property ISATTRIBUTE As Boolean
            Get
                Return [Get](DirectCast(_container, RECOST03View).ISATTRIBUTEColumn)
            End Get
            Set(value As Boolean)
                [Set](DirectCast(_container, RECOST03View).ISATTRIBUTEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE20")>
        Public Property COLORGRADIENT As Boolean
            Get
                Return [Get](DirectCast(_container, RECOST03View).COLORGRADIENTColumn)
            End Get
            Set(value As Boolean)
                [Set](DirectCast(_container, RECOST03View).COLORGRADIENTColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE21")>
        Public Property UNITIDVALUE As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).UNITIDVALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).UNITIDVALUEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE22")>
        Public Property WITHCOLORSCALE As Boolean
            Get
                Return [Get](DirectCast(_container, RECOST03View).WITHCOLORSCALEColumn)
            End Get
            Set(value As Boolean)
                [Set](DirectCast(_container, RECOST03View).WITHCOLORSCALEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUE23")>
        Public Property ONLYONCE As Boolean
            Get
                Return [Get](DirectCast(_container, RECOST03View).ONLYONCEColumn)
            End Get
            Set(value As Boolean)
                [Set](DirectCast(_container, RECOST03View).ONLYONCEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Displayed as COMBOVARFIELD_DESC and backed by COMBOVARFIELD.VALUE, the same field that
        ''' RECOST03Row.COMBOVARFIELD_DESC returns.
        ''' </summary>
        <DisplayName("COMBOVARFIELD_DESC")>
        Public Property COMBOVARFIELD_VALUE As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBOVARFIELD_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).COMBOVARFIELD_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOVARFIELD_VALUEFIC")>
        Public Property COMBOVARFIELD_VALUEFIC As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBOVARFIELD_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).COMBOVARFIELD_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("COMBOVARFIELD_VALUEQMODE")>
        Public Property COMBOVARFIELD_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBOVARFIELD_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).COMBOVARFIELD_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
        Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Displayed as COMBOVARFIELD. Writing here sets only VALUEDB, whereas
        ''' RECOST03Row.COMBOVARFIELD on the table side sets VALUEDB and VALUE together.
        ''' </summary>
        <DisplayName("COMBOVARFIELD")>
        Public Property COMBOVARFIELD_VALUEDB As String
            Get
                Return [Get](DirectCast(_container, RECOST03View).COMBOVARFIELD_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, RECOST03View).COMBOVARFIELD_VALUEDBColumn, value)
            End Set
        End Property

    End Class

#End Region

End Class

End Namespace
