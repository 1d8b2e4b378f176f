Imports PatConstants.enumTableKind
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel
Imports System.Windows.Forms
Imports ObroFen.ValueConverter
Imports ObroFen.ValueConverter.Generic

Namespace BaseTypes.PS.QERY
Partial Public Class QERYST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Presents filter-step rows as one flat, typed view that joins the step's own QERYST01 columns
    ''' with columns of its FILT child table, and splits the XML settings strings of both into
    ''' separate named columns. QERYST01Table stores the steps, attaches the FILT table and the
    ''' QERYST01_FILT relation from PKEY to FILT REFPKEY in its public constructor, and stamps each
    ''' new row's key in InitRow. QERYST01Row reads its own columns and finds or creates its FILT
    ''' children through the REFPKEY index. The view builds its column objects in CreateColumns,
    ''' looking both tables up by name, and QERYST01RowView reaches every value through those
    ''' objects, so converters and defaults apply on each get and set. CreateView on the table picks
    ''' the view constructor that fits a given parent row.
    ''' </summary>
    Protected _QERYST01_EXAMPLEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The fields are Protected, so code derived from this view can reach the same column objects
    ''' that the public read-only properties hand out.
    ''' </summary>
    Protected _QERYST01_HINTColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Unlike the other own-table columns, its source is a GuidColumn, which the row class reads
    ''' only after casting it to ModelColumn(Of String).
    ''' </summary>
    Protected _GUIDColumn As ModelColumn(Of String, String)
    Protected _IDXColumn As ModelColumn(Of Integer, Integer)
    Protected _BoolOpColumn As ModelColumn(Of String, String)
    Protected _TemplateAssemblyColumn As ModelColumn(Of String, String)
    Protected _FilterNameColumn As ModelColumn(Of String, String)
    Protected _CaptionColumn As ModelColumn(Of String, String)
    Protected _FilterControlContextColumn As ModelColumn(Of String, String)
    Protected _SubQueryContextColumn As ModelColumn(Of String, String)
    Protected _TitleColumn As ModelColumn(Of String, String)
    Protected _SQMinimizedColumn As ModelColumn(Of String, String)
    Protected _FixBoolOpColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The second type argument, String, matches the ST01PREDEFINEDVALUES text and the first,
    ''' Boolean, is what the view hands out; this and the next field are the only ones whose two
    ''' types differ.
    ''' </summary>
    Protected _NoInputColumn As ModelColumn(Of Boolean, String)
    Protected _UseSQCheckstateColumn As ModelColumn(Of Integer, String)
    Protected _CaptionBerColumn As ModelColumn(Of String, String)
    Protected _Caption2Column As ModelColumn(Of String, String)
    Protected _Caption3Column As ModelColumn(Of String, String)
    Protected _VALUEColumn As ModelColumn(Of String, String)
    Protected _IDColumn As ModelColumn(Of String, String)
    Protected _XamlColumn As ModelColumn(Of String, String)
    Protected _VALUEMINColumn As ModelColumn(Of String, String)
    Protected _VALUEMAXColumn As ModelColumn(Of String, String)
    Protected _FIContextColumn As ModelColumn(Of String, String)
    Protected _FIQModeColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The doubled Column suffix comes from the stored column itself being named
    ''' ST01PrivateSortColumn.
    ''' </summary>
    Protected _ST01PrivateSortColumnColumn As ModelColumn(Of Integer, Integer)
    Protected _FIInfoCondPaColumn As ModelColumn(Of String, String)
    Protected _FIInfoCondP2Column As ModelColumn(Of String, String)
    Protected _FIContext2Column As ModelColumn(Of String, String)
    Protected _FIQMode2Column As ModelColumn(Of String, String)
    Protected _FromColumn As ModelColumn(Of String, String)
    Protected _ToColumn As ModelColumn(Of String, String)
    Protected _Radio1LabelColumn As ModelColumn(Of String, String)
    Protected _Radio2LabelColumn As ModelColumn(Of String, String)
    Protected _Radio3LabelColumn As ModelColumn(Of String, String)
    Protected _VALUENUMMINColumn As ModelColumn(Of String, String)
    Protected _VALUENUMMAXColumn As ModelColumn(Of String, String)
    Protected _VALUEDESCColumn As ModelColumn(Of String, String)
    Protected _IDDESCColumn As ModelColumn(Of String, String)
    Protected _HINTColumn As ModelColumn(Of String, String)
    Protected _FILTCTRLIDColumn As ModelColumn(Of String, String)
    Protected _ENABLEVALUEOPColumn As ModelColumn(Of String, String)
    Protected _VALUEOPERATIONColumn As ModelColumn(Of Integer, Integer)
    Protected _EXAMPLEColumn As ModelColumn(Of String, String)
    Protected _INVISIBLEColumn As ModelColumn(Of Integer, Integer)


    ''' <summary>
    ''' A view over the whole step table without a parent row. The view name QERY_QERYST01 is the
    ''' same for every overload.
    ''' </summary>
    Public Sub New(mt As QERYST01Table)
        MyBase.New("QERY_QERYST01", mt)
    End Sub
    ''' <summary>
    ''' The remaining overloads scope the view to the children of one parent row, either a QERY row
    ''' or a QERYST01 row, as raw row or row view, through the given relation.
    ''' </summary>
    Public Sub New(parentRow As QERYView.QERYRowView, relation As ModelRelation)
        ' There is no null check here: a Nothing parentRow goes straight to the base constructor.
        ' CreateView avoids that by sending a Nothing parent to the table overload instead.
        MyBase.New("QERY_QERYST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Taking the raw QERY row as well as its row view lets CreateView pass whichever one it holds
    ''' without unwrapping it.
    ''' </summary>
    Public Sub New(parentRow As QERYView.QERYTable.QERYRow, relation As ModelRelation)
        MyBase.New("QERY_QERYST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' With a QERYST01 parent, the view is scoped to rows reached from another step. The given
    ''' relation, not this constructor, decides which columns link them.
    ''' </summary>
    Public Sub New(parentRow As QERYST01RowView, relation As ModelRelation)
        MyBase.New("QERY_QERYST01", parentRow, relation)
    End Sub
    Public Sub New(parentRow As QERYST01Table.QERYST01Row, relation As ModelRelation)
        MyBase.New("QERY_QERYST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's columns from two sources: t is this step's own table and t3 is the FILT
    ''' child table. Each column with an XmlNodeStringConverter reads and writes one named node
    ''' inside a shared string column. BoolOp, SQMinimized, FixBoolOp, NoInput, UseSQCheckstate,
    ''' VALUE, ID, VALUEMIN, VALUEMAX, VALUENUMMIN, VALUENUMMAX, VALUEDESC and IDDESC all live in
    ''' ST01PREDEFINEDVALUES, so a write to any of them changes that one stored string.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        ' If either lookup leaves its variable Nothing, the first member access below throws
        ' NullReferenceException before any further column is added. The FILT key is the same name
        ' the QERYST01_FILT relation uses.
        Dim t As QERYST01Table = Me._tables.Value("QERYST01")
        ' t3 is the FILT table that CreateChildTables attaches under this step table.
        Dim t3 As FILTView.FILTTable = Me._tables.Value("FILT")
        ' QERYST01_EXAMPLE and QERYST01_HINT come from this step's own table, whereas EXAMPLE and
        ' HINT further down come from FILT VALUE7 and VALUE6. The QERYST01_ prefix keeps the view
        ' column names distinct.
        _QERYST01_EXAMPLEColumn = New ModelColumn(Of String, String)("QERYST01_EXAMPLE", t.EXAMPLEColumn)
        ' Each column is added right after it is built, so the field, its property and the view's
        ' Columns entry are one and the same object.
        Me.Columns.Add(_QERYST01_EXAMPLEColumn)
        _QERYST01_HINTColumn = New ModelColumn(Of String, String)("QERYST01_HINT", t.HINTColumn)
        Me.Columns.Add(_QERYST01_HINTColumn)
        _GUIDColumn = New ModelColumn(Of String, String)("GUID", t.GUIDColumn)
        Me.Columns.Add(_GUIDColumn)
        ' The Integer columns pass no converter and default to 0.
        _IDXColumn = New ModelColumn(Of Integer, Integer)("IDX", t.IDXColumn, Nothing, 0)
        Me.Columns.Add(_IDXColumn)
        ' The node name passed to the converter, BOOLOP in capitals, is what is read and written
        ' in the XML. The column name BoolOp only names the view column, and XML node names are
        ' case-sensitive.
        _BoolOpColumn = New ModelColumn(Of String, String)("BoolOp", t.ST01PREDEFINEDVALUESColumn, New XmlNodeStringConverter("BOOLOP"))
        Me.Columns.Add(_BoolOpColumn)
        ' TemplateAssembly and Title both map to VALUE3 without a converter, so they always show
        ' the same value and setting one overwrites the other.
        _TemplateAssemblyColumn = New ModelColumn(Of String, String)("TemplateAssembly", t3.VALUE3Column)
        Me.Columns.Add(_TemplateAssemblyColumn)
        ' FilterName reads FILT VALUEDB whole, without a converter.
        _FilterNameColumn = New ModelColumn(Of String, String)("FilterName", t3.VALUEDBColumn)
        Me.Columns.Add(_FilterNameColumn)
        ' CAPTION, CAPTION2, CAPTION3, FIContext, FIQMode, FIInfoCondPa, FIInfoCondP2, FIContext2,
        ' FIQMode2, From, To and the three radio labels are all nodes within the single VALUE4
        ' string of FILT.
        _CaptionColumn = New ModelColumn(Of String, String)("Caption", t3.VALUE4Column, New XmlNodeStringConverter("CAPTION"))
        Me.Columns.Add(_CaptionColumn)
        ' VALUE1 and VALUE2 are exposed whole, so FilterControlContext and SubQueryContext show
        ' and replace their full strings.
        _FilterControlContextColumn = New ModelColumn(Of String, String)("FilterControlContext", t3.VALUE1Column)
        Me.Columns.Add(_FilterControlContextColumn)
        _SubQueryContextColumn = New ModelColumn(Of String, String)("SubQueryContext", t3.VALUE2Column)
        Me.Columns.Add(_SubQueryContextColumn)
        _TitleColumn = New ModelColumn(Of String, String)("Title", t3.VALUE3Column)
        Me.Columns.Add(_TitleColumn)
        ' SQMinimized stays a String that holds the node's text, unlike NoInput, which goes
        ' through a Boolean converter.
        _SQMinimizedColumn = New ModelColumn(Of String, String)("SQMinimized", t.ST01PREDEFINEDVALUESColumn, New XmlNodeStringConverter("SQMinimized"))
        Me.Columns.Add(_SQMinimizedColumn)
        ' FixBoolOp is its own node, separate from BOOLOP, so setting one leaves the other
        ' unchanged.
        _FixBoolOpColumn = New ModelColumn(Of String, String)("FixBoolOp", t.ST01PREDEFINEDVALUESColumn, New XmlNodeStringConverter("FixBoolOp"))
        Me.Columns.Add(_FixBoolOpColumn)
        ' NoInput is Boolean in the view but stored as text in the XML string;
        ' XmlInnerTextIsEmptyConverter does the conversion, and False is the default.
        _NoInputColumn = New ModelColumn(Of Boolean, String)("NoInput", t.ST01PREDEFINEDVALUESColumn, New XmlInnerTextIsEmptyConverter(), False)
        Me.Columns.Add(_NoInputColumn)
        ' The node is converted through the Windows Forms CheckState enum, and the view exposes
        ' its Integer value. The default 0 is CheckState.Unchecked, 1 is Checked and 2 is
        ' Indeterminate.
        _UseSQCheckstateColumn = New ModelColumn(Of Integer, String)("UseSQCheckstate", t.ST01PREDEFINEDVALUESColumn, New XmlNodeEnumConverter(Of CheckState)("UseSQCheckstate"), 0)
        Me.Columns.Add(_UseSQCheckstateColumn)
        ' CaptionBer has no converter, so it exposes the whole VALUE4 string, including every node
        ' the Caption, context and label columns read.
        _CaptionBerColumn = New ModelColumn(Of String, String)("CaptionBer", t3.VALUE4Column)
        Me.Columns.Add(_CaptionBerColumn)
        _Caption2Column = New ModelColumn(Of String, String)("Caption2", t3.VALUE4Column, New XmlNodeStringConverter("CAPTION2"))
        Me.Columns.Add(_Caption2Column)
        _Caption3Column = New ModelColumn(Of String, String)("Caption3", t3.VALUE4Column, New XmlNodeStringConverter("CAPTION3"))
        Me.Columns.Add(_Caption3Column)
        ' VALUE and ID are two separate nodes of ST01PREDEFINEDVALUES, and VALUEDESC and IDDESC
        ' further down are two more. Writing one leaves the others unchanged.
        _VALUEColumn = New ModelColumn(Of String, String)("VALUE", t.ST01PREDEFINEDVALUESColumn, New XmlNodeStringConverter("VALUE"))
        Me.Columns.Add(_VALUEColumn)
        _IDColumn = New ModelColumn(Of String, String)("ID", t.ST01PREDEFINEDVALUESColumn, New XmlNodeStringConverter("ID"))
        Me.Columns.Add(_IDColumn)
        ' Xaml maps FILT VALUE5 whole, so the view shows that text exactly as stored.
        _XamlColumn = New ModelColumn(Of String, String)("Xaml", t3.VALUE5Column)
        Me.Columns.Add(_XamlColumn)
        ' VALUEMIN and VALUEMAX are separate nodes from VALUENUMMIN and VALUENUMMAX below, and all
        ' four stay text.
        _VALUEMINColumn = New ModelColumn(Of String, String)("VALUEMIN", t.ST01PREDEFINEDVALUESColumn, New XmlNodeStringConverter("VALUEMIN"))
        Me.Columns.Add(_VALUEMINColumn)
        _VALUEMAXColumn = New ModelColumn(Of String, String)("VALUEMAX", t.ST01PREDEFINEDVALUESColumn, New XmlNodeStringConverter("VALUEMAX"))
        Me.Columns.Add(_VALUEMAXColumn)
        ' FIContext and FIQMode have the counterparts FIContext2 and FIQMode2 further down, and
        ' each of the four is its own node in VALUE4.
        _FIContextColumn = New ModelColumn(Of String, String)("FIContext", t3.VALUE4Column, New XmlNodeStringConverter("FIContext"))
        Me.Columns.Add(_FIContextColumn)
        _FIQModeColumn = New ModelColumn(Of String, String)("FIQMode", t3.VALUE4Column, New XmlNodeStringConverter("FIQMode"))
        Me.Columns.Add(_FIQModeColumn)
        ' The default 0 here, as for IDX, VALUEOPERATION and INVISIBLE, matches the default that
        ' QERYST01Table gives the stored column.
        _ST01PrivateSortColumnColumn = New ModelColumn(Of Integer, Integer)("ST01PrivateSortColumn", t.ST01PrivateSortColumnColumn, Nothing, 0)
        Me.Columns.Add(_ST01PrivateSortColumnColumn)
        _FIInfoCondPaColumn = New ModelColumn(Of String, String)("FIInfoCondPa", t3.VALUE4Column, New XmlNodeStringConverter("FIInfoCondPa"))
        Me.Columns.Add(_FIInfoCondPaColumn)
        _FIInfoCondP2Column = New ModelColumn(Of String, String)("FIInfoCondP2", t3.VALUE4Column, New XmlNodeStringConverter("FIInfoCondP2"))
        Me.Columns.Add(_FIInfoCondP2Column)
        _FIContext2Column = New ModelColumn(Of String, String)("FIContext2", t3.VALUE4Column, New XmlNodeStringConverter("FIContext2"))
        Me.Columns.Add(_FIContext2Column)
        _FIQMode2Column = New ModelColumn(Of String, String)("FIQMode2", t3.VALUE4Column, New XmlNodeStringConverter("FIQMode2"))
        Me.Columns.Add(_FIQMode2Column)
        ' From and To are plain text nodes; nothing in this view compares or parses them.
        _FromColumn = New ModelColumn(Of String, String)("From", t3.VALUE4Column, New XmlNodeStringConverter("From"))
        Me.Columns.Add(_FromColumn)
        _ToColumn = New ModelColumn(Of String, String)("To", t3.VALUE4Column, New XmlNodeStringConverter("To"))
        Me.Columns.Add(_ToColumn)
        _Radio1LabelColumn = New ModelColumn(Of String, String)("Radio1Label", t3.VALUE4Column, New XmlNodeStringConverter("Radio1Label"))
        Me.Columns.Add(_Radio1LabelColumn)
        _Radio2LabelColumn = New ModelColumn(Of String, String)("Radio2Label", t3.VALUE4Column, New XmlNodeStringConverter("Radio2Label"))
        Me.Columns.Add(_Radio2LabelColumn)
        _Radio3LabelColumn = New ModelColumn(Of String, String)("Radio3Label", t3.VALUE4Column, New XmlNodeStringConverter("Radio3Label"))
        Me.Columns.Add(_Radio3LabelColumn)
        _VALUENUMMINColumn = New ModelColumn(Of String, String)("VALUENUMMIN", t.ST01PREDEFINEDVALUESColumn, New XmlNodeStringConverter("VALUENUMMIN"))
        Me.Columns.Add(_VALUENUMMINColumn)
        _VALUENUMMAXColumn = New ModelColumn(Of String, String)("VALUENUMMAX", t.ST01PREDEFINEDVALUESColumn, New XmlNodeStringConverter("VALUENUMMAX"))
        Me.Columns.Add(_VALUENUMMAXColumn)
        ' VALUEDESC and IDDESC default to an empty string, as do HINT, FILTCTRLID and
        ' ENABLEVALUEOP. The other string columns pass no default.
        _VALUEDESCColumn = New ModelColumn(Of String, String)("VALUEDESC", t.ST01PREDEFINEDVALUESColumn, New XmlNodeStringConverter("VALUEDESC"), "")
        Me.Columns.Add(_VALUEDESCColumn)
        _IDDESCColumn = New ModelColumn(Of String, String)("IDDESC", t.ST01PREDEFINEDVALUESColumn, New XmlNodeStringConverter("IDDESC"), "")
        Me.Columns.Add(_IDDESCColumn)
        ' HINT, FILTCTRLID and ENABLEVALUEOP map FILT VALUE6, VALUE11 and VALUE12 whole, each
        ' without a converter.
        _HINTColumn = New ModelColumn(Of String, String)("HINT", t3.VALUE6Column, Nothing, "")
        Me.Columns.Add(_HINTColumn)
        _FILTCTRLIDColumn = New ModelColumn(Of String, String)("FILTCTRLID", t3.VALUE11Column, Nothing, "")
        Me.Columns.Add(_FILTCTRLIDColumn)
        _ENABLEVALUEOPColumn = New ModelColumn(Of String, String)("ENABLEVALUEOP", t3.VALUE12Column, Nothing, "")
        Me.Columns.Add(_ENABLEVALUEOPColumn)
        _VALUEOPERATIONColumn = New ModelColumn(Of Integer, Integer)("VALUEOPERATION", t.VALUEOPERATIONColumn, Nothing, 0)
        Me.Columns.Add(_VALUEOPERATIONColumn)
        _EXAMPLEColumn = New ModelColumn(Of String, String)("EXAMPLE", t3.VALUE7Column)
        Me.Columns.Add(_EXAMPLEColumn)
        _INVISIBLEColumn = New ModelColumn(Of Integer, Integer)("INVISIBLE", t.INVISIBLEColumn, Nothing, 0)
        Me.Columns.Add(_INVISIBLEColumn)
    End Sub
    ''' <summary>
    ''' These properties return the fields unchanged, so they are Nothing until CreateColumns has
    ''' run. QERYST01RowView reads every value through them.
    ''' </summary>
    Public ReadOnly Property QERYST01_EXAMPLEColumn As ModelColumn(Of String, String)
        Get
            Return _QERYST01_EXAMPLEColumn
        End Get
    End Property
    Public ReadOnly Property QERYST01_HINTColumn As ModelColumn(Of String, String)
        Get
            Return _QERYST01_HINTColumn
        End Get
    End Property
    Public ReadOnly Property GUIDColumn As ModelColumn(Of String, String)
        Get
            Return _GUIDColumn
        End Get
    End Property
    Public ReadOnly Property IDXColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _IDXColumn
        End Get
    End Property
    Public ReadOnly Property BoolOpColumn As ModelColumn(Of String, String)
        Get
            Return _BoolOpColumn
        End Get
    End Property
    ''' <summary>
    ''' TemplateAssemblyColumn and TitleColumn are two distinct objects over the same FILT VALUE3
    ''' column.
    ''' </summary>
    Public ReadOnly Property TemplateAssemblyColumn As ModelColumn(Of String, String)
        Get
            Return _TemplateAssemblyColumn
        End Get
    End Property
    Public ReadOnly Property FilterNameColumn As ModelColumn(Of String, String)
        Get
            Return _FilterNameColumn
        End Get
    End Property
    Public ReadOnly Property CaptionColumn As ModelColumn(Of String, String)
        Get
            Return _CaptionColumn
        End Get
    End Property
    Public ReadOnly Property FilterControlContextColumn As ModelColumn(Of String, String)
        Get
            Return _FilterControlContextColumn
        End Get
    End Property
    Public ReadOnly Property SubQueryContextColumn As ModelColumn(Of String, String)
        Get
            Return _SubQueryContextColumn
        End Get
    End Property
    Public ReadOnly Property TitleColumn As ModelColumn(Of String, String)
        Get
            Return _TitleColumn
        End Get
    End Property
    Public ReadOnly Property SQMinimizedColumn As ModelColumn(Of String, String)
        Get
            Return _SQMinimizedColumn
        End Get
    End Property
    Public ReadOnly Property FixBoolOpColumn As ModelColumn(Of String, String)
        Get
            Return _FixBoolOpColumn
        End Get
    End Property
    ''' <summary>
    ''' Callers get a Boolean column here, not the String column behind it.
    ''' </summary>
    Public ReadOnly Property NoInputColumn As ModelColumn(Of Boolean, String)
        Get
            Return _NoInputColumn
        End Get
    End Property
    ''' <summary>
    ''' Values read through this column are Integers, so comparing them with CheckState needs a
    ''' cast.
    ''' </summary>
    Public ReadOnly Property UseSQCheckstateColumn As ModelColumn(Of Integer, String)
        Get
            Return _UseSQCheckstateColumn
        End Get
    End Property
    ''' <summary>
    ''' CaptionBerColumn is the only column over VALUE4 that has no converter.
    ''' </summary>
    Public ReadOnly Property CaptionBerColumn As ModelColumn(Of String, String)
        Get
            Return _CaptionBerColumn
        End Get
    End Property
    Public ReadOnly Property Caption2Column As ModelColumn(Of String, String)
        Get
            Return _Caption2Column
        End Get
    End Property
    Public ReadOnly Property Caption3Column As ModelColumn(Of String, String)
        Get
            Return _Caption3Column
        End Get
    End Property
    Public ReadOnly Property VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _VALUEColumn
        End Get
    End Property
    Public ReadOnly Property IDColumn As ModelColumn(Of String, String)
        Get
            Return _IDColumn
        End Get
    End Property
    Public ReadOnly Property XamlColumn As ModelColumn(Of String, String)
        Get
            Return _XamlColumn
        End Get
    End Property
    Public ReadOnly Property VALUEMINColumn As ModelColumn(Of String, String)
        Get
            Return _VALUEMINColumn
        End Get
    End Property
    Public ReadOnly Property VALUEMAXColumn As ModelColumn(Of String, String)
        Get
            Return _VALUEMAXColumn
        End Get
    End Property
    Public ReadOnly Property FIContextColumn As ModelColumn(Of String, String)
        Get
            Return _FIContextColumn
        End Get
    End Property
    Public ReadOnly Property FIQModeColumn As ModelColumn(Of String, String)
        Get
            Return _FIQModeColumn
        End Get
    End Property
    Public ReadOnly Property ST01PrivateSortColumnColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _ST01PrivateSortColumnColumn
        End Get
    End Property
    Public ReadOnly Property FIInfoCondPaColumn As ModelColumn(Of String, String)
        Get
            Return _FIInfoCondPaColumn
        End Get
    End Property
    Public ReadOnly Property FIInfoCondP2Column As ModelColumn(Of String, String)
        Get
            Return _FIInfoCondP2Column
        End Get
    End Property
    Public ReadOnly Property FIContext2Column As ModelColumn(Of String, String)
        Get
            Return _FIContext2Column
        End Get
    End Property
    Public ReadOnly Property FIQMode2Column As ModelColumn(Of String, String)
        Get
            Return _FIQMode2Column
        End Get
    End Property
    Public ReadOnly Property FromColumn As ModelColumn(Of String, String)
        Get
            Return _FromColumn
        End Get
    End Property
    Public ReadOnly Property ToColumn As ModelColumn(Of String, String)
        Get
            Return _ToColumn
        End Get
    End Property
    Public ReadOnly Property Radio1LabelColumn As ModelColumn(Of String, String)
        Get
            Return _Radio1LabelColumn
        End Get
    End Property
    Public ReadOnly Property Radio2LabelColumn As ModelColumn(Of String, String)
        Get
            Return _Radio2LabelColumn
        End Get
    End Property
    Public ReadOnly Property Radio3LabelColumn As ModelColumn(Of String, String)
        Get
            Return _Radio3LabelColumn
        End Get
    End Property
    Public ReadOnly Property VALUENUMMINColumn As ModelColumn(Of String, String)
        Get
            Return _VALUENUMMINColumn
        End Get
    End Property
    Public ReadOnly Property VALUENUMMAXColumn As ModelColumn(Of String, String)
        Get
            Return _VALUENUMMAXColumn
        End Get
    End Property
    Public ReadOnly Property VALUEDESCColumn As ModelColumn(Of String, String)
        Get
            Return _VALUEDESCColumn
        End Get
    End Property
    Public ReadOnly Property IDDESCColumn As ModelColumn(Of String, String)
        Get
            Return _IDDESCColumn
        End Get
    End Property
    Public ReadOnly Property HINTColumn As ModelColumn(Of String, String)
        Get
            Return _HINTColumn
        End Get
    End Property
    Public ReadOnly Property FILTCTRLIDColumn As ModelColumn(Of String, String)
        Get
            Return _FILTCTRLIDColumn
        End Get
    End Property
    Public ReadOnly Property ENABLEVALUEOPColumn As ModelColumn(Of String, String)
        Get
            Return _ENABLEVALUEOPColumn
        End Get
    End Property
    Public ReadOnly Property VALUEOPERATIONColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _VALUEOPERATIONColumn
        End Get
    End Property
    Public ReadOnly Property EXAMPLEColumn As ModelColumn(Of String, String)
        Get
            Return _EXAMPLEColumn
        End Get
    End Property
    Public ReadOnly Property INVISIBLEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _INVISIBLEColumn
        End Get
    End Property

    ''' <summary>
    ''' Storage table for filter steps. ST01PREDEFINEDVALUES holds the XML settings that the view
    ''' splits into separate columns, and each step owns FILT child rows through REFPKEY.
    ''' </summary>
    Public Class QERYST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column marked IsPKey. InitRow fills the primary key from RowIdentifier,
        ''' and QERYST01_FILT joins FILT rows on it.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' PKEY, USERDATZUIDBER, USERDATAENIDBER, REFPKEY, REFPKEYMAIN and PARENTGUID are stored
        ''' here but have no column in QERYST01View; they are reached through QERYST01Row or these
        ''' fields.
        ''' </summary>
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
        ''' <summary>
        ''' This REFPKEY is the step's own link field. The QERYST01_FILT relation uses the REFPKEY
        ''' of FILT, not this one.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
        ''' <summary>
        ''' IDX, VALUEOPERATION, INVISIBLE and ST01PrivateSortColumn are this table's Integer
        ''' columns, and each defaults to 0.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' It is held as one plain string, which the view's converters split into BoolOp, VALUE,
        ''' NoInput and the other settings.
        ''' </summary>
        Public ReadOnly ST01PREDEFINEDVALUESColumn As New ModelColumn(Of String)("ST01PREDEFINEDVALUES")
        ''' <summary>
        ''' GUID is the only column built as a GuidColumn rather than a ModelColumn.
        ''' </summary>
        Public ReadOnly GUIDColumn As New GuidColumn("GUID")
        Public ReadOnly PARENTGUIDColumn As New ModelColumn(Of String)("PARENTGUID")
        Public ReadOnly EXAMPLEColumn As New ModelColumn(Of String)("EXAMPLE")
        Public ReadOnly VALUEOPERATIONColumn As New ModelColumn(Of Integer)("VALUEOPERATION", 0)
        Public ReadOnly INVISIBLEColumn As New ModelColumn(Of Integer)("INVISIBLE", 0)
        Public ReadOnly HINTColumn As New ModelColumn(Of String)("HINT")
        Public ReadOnly ST01PrivateSortColumnColumn As New ModelColumn(Of Integer)("ST01PrivateSortColumn", 0)
        ''' <summary>
        ''' Clone calls this constructor. It adds the columns but creates no child tables and no
        ''' QERYST01_FILT relation.
        ''' </summary>
        Protected Sub New()
            ' Both constructors give the base the name QERYST01, which is the key CreateColumns in
            ' the view looks up.
            MyBase.New("QERYST01")
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(parentTable As QERYView.QERYTable)
            ' Passes the QERY parent table to the base, which the protected constructor does not
            ' do.
            MyBase.New("QERYST01", parentTable)
            ' Order matters here. The columns must exist before CreateRelation looks up PKEY, and
            ' CreateChildTables must run first so that FILT and its REFPKEY column can be found by
            ' name.
            AddColumns()
            CreateChildTables()
            '_____________________________________
            ' CreateRelations
            CreateRelation("QERYST01_FILT", Columns.Column("PKEY"), MyBase.Column("FILT", "REFPKEY"), True)
            ' InitClass runs last in both constructors: after the columns exist and, in this one,
            ' after the FILT table and the relation exist too.
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone comes from the protected constructor, is finished by InitClone, and is
        ''' returned as the base ModelTable type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New QERYST01Table())
        End Function
        ''' <summary>
        ''' Adds all fourteen declared columns. Both constructors call it before anything that looks
        ''' a column up by name.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(USERDATZUIDBERColumn)
            Me.Columns.Add(USERDATAENIDBERColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(REFPKEYMAINColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(ST01PREDEFINEDVALUESColumn)
            Me.Columns.Add(GUIDColumn)
            ' Flags GUID through ExtendedProperties in addition to its GuidColumn type.
            GUIDColumn.ExtendedProperties("IsGuidColumn") = True
            Me.Columns.Add(PARENTGUIDColumn)
            Me.Columns.Add(EXAMPLEColumn)
            Me.Columns.Add(VALUEOPERATIONColumn)
            Me.Columns.Add(INVISIBLEColumn)
            Me.Columns.Add(HINTColumn)
            Me.Columns.Add(ST01PrivateSortColumnColumn)
        End Sub
        ''' <summary>
        ''' An override must still leave a table named FILT with a REFPKEY column, because the
        ''' constructor's CreateRelation looks both up right after this call.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' The new table is not kept beyond this line; the relation in the constructor finds it
            ' only by the name FILT.
            Dim t As New FILTView.FILTTable(Me)
        End Sub

        ''' <summary>
        ''' Picks the constructor that matches the parent row's runtime type. No parent gives a view
        ''' over the whole table, and any other parent type falls to the base implementation. A new
        ''' parent type needs both a constructor overload and a branch here.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' A Nothing parent has to be caught here. Otherwise every TryCast below would yield
            ' Nothing and the call would fall through to the base implementation.
            If parentRow Is Nothing Then
                Return New QERYST01View(Me)
            End If
            ' QERY parents are tried first and QERYST01 parents after them. Each match passes
            ' parentRelation unchanged to the view.
            Dim p1 = TryCast(parentRow, QERYView.QERYRowView)
            If p1 IsNot Nothing Then
                Return New QERYST01View(p1, parentRelation)
            End If
            Dim p3 = TryCast(parentRow, QERYView.QERYTable.QERYRow)
            If p3 IsNot Nothing Then
                Return New QERYST01View(p3, parentRelation)
            End If

            ' A QERYST01 parent, as row view or as raw row, selects the overloads that scope the
            ' view to rows reached from another step.
            Dim trv = TryCast(parentRow, QERYST01RowView)
            If trv IsNot Nothing Then
                Return New QERYST01View(trv, parentRelation)
            End If
            ' QERYST01Row here resolves to this table's nested row class.
            Dim tr = TryCast(parentRow, QERYST01Row)
            If tr IsNot Nothing Then
                Return New QERYST01View(tr, parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every new row gets its RowIdentifier as primary key before it is returned. PKEY is
            ' therefore set before the row is added, and child FILT rows can reference it.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Rows made here already carry their PKEY. A QERYST01Row created directly with New does
        ''' not pass through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New QERYST01Row(Me))
        End Function
        ''' <summary>
        ''' Names QERYST01Row as this table's row class; the view reports QERYST01RowView
        ''' separately.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(QERYST01Row)
            End Get
        End Property
        ''' <summary>
        ''' Reports UserData from the imported PatConstants.enumTableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return UserData
            End Get
        End Property
        ''' <summary>
        ''' Every typed property casts _container to QERYST01Table on each access, so the row must
        ''' belong to a QERYST01Table or the cast throws InvalidCastException.
        ''' </summary>
        Public Class QERYST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As QERYST01Table)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' The setter only stores the value; existing FILT rows keep their REFPKEY.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, QERYST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, QERYST01Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER As String
                Get
                    Return Me.Get(CType(_container, QERYST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, QERYST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER As String
                Get
                    Return Me.Get(CType(_container, QERYST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, QERYST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY holds whatever a caller sets; nothing in this class fills it in, not even
            ''' NewRow or InitRow.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, QERYST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, QERYST01Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(CType(_container, QERYST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, QERYST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, QERYST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, QERYST01Table).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Writing this raw string replaces, in one step, every setting the view reads from it,
            ''' such as BoolOp, VALUE and NoInput.
            ''' </summary>
            Public Property ST01PREDEFINEDVALUES As String
                Get
                    Return Me.Get(CType(_container, QERYST01Table).ST01PREDEFINEDVALUESColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, QERYST01Table).ST01PREDEFINEDVALUESColumn, value)
                End Set
            End Property
            Public Property GUID As String
                Get
                    ' GUIDColumn is declared as GuidColumn, so it is cast to ModelColumn(Of
                    ' String) for the typed Get and Set.
                    Return Me.Get(Of String)(CType(CType(_container, QERYST01Table).GUIDColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(CType(_container, QERYST01Table).GUIDColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property PARENTGUID As String
                Get
                    Return Me.Get(CType(_container, QERYST01Table).PARENTGUIDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, QERYST01Table).PARENTGUIDColumn, value)
                End Set
            End Property
            Public Property EXAMPLE As String
                Get
                    Return Me.Get(CType(_container, QERYST01Table).EXAMPLEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, QERYST01Table).EXAMPLEColumn, value)
                End Set
            End Property
            Public Property VALUEOPERATION As Integer
                Get
                    Return Me.Get(CType(_container, QERYST01Table).VALUEOPERATIONColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, QERYST01Table).VALUEOPERATIONColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' INVISIBLE is stored as an Integer that defaults to 0, not as a Boolean.
            ''' </summary>
            Public Property INVISIBLE As Integer
                Get
                    Return Me.Get(CType(_container, QERYST01Table).INVISIBLEColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, QERYST01Table).INVISIBLEColumn, value)
                End Set
            End Property
            Public Property HINT As String
                Get
                    Return Me.Get(CType(_container, QERYST01Table).HINTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, QERYST01Table).HINTColumn, value)
                End Set
            End Property
            Public Property ST01PrivateSortColumn As Integer
                Get
                    Return Me.Get(CType(_container, QERYST01Table).ST01PrivateSortColumnColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, QERYST01Table).ST01PrivateSortColumnColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Default indexer over this row's FILT children by position. With ensureRow True it
            ''' creates missing rows and adds them to the FILT table, so a read can change data.
            ''' </summary>
            Default Public ReadOnly Property FILT_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FILTView.FILTTable.FILTRow
                Get
                    Dim result As FILTView.FILTTable.FILTRow

                    ' The FILT table is looked up by the same name the QERYST01_FILT relation
                    ' uses.
                    Dim dt As FILTView.FILTTable = GetSafeChildTableProperties("FILT")
                    Dim row As FILTView.FILTTable.FILTRow
                    ' Children are found through the REFPKEY index keyed by this row's PKEY, so a
                    ' row whose PKEY is unset or changed sees a different set of FILT rows.
                    With dt.IndexContainer.GetIndex(dt.REFPKEYColumn).Rows(PKEY)
                        ' Within range the existing row is returned and nothing is created,
                        ' whatever ensureRow says.
                        If (.Count > rowIndex) Then
                            ' A negative rowIndex also takes this branch, because Count is never
                            ' below zero, and is passed on to Item unchanged. If the stored row is
                            ' not a FILTRow, CType throws.
                            row = CType(.Item(rowIndex), FILTView.FILTTable.FILTRow)
                        ElseIf ensureRow Then
                            ' Appends rows until the child list is long enough for rowIndex. With
                            ' 2 existing rows and rowIndex 4, it creates three rows with IDX 2, 3
                            ' and 4 and returns the last one. The loop ends only because the
                            ' collection taken in the With line is the live index result, whose
                            ' Count grows with each AddRow.
                            Do
                                ' The row comes from the FILT table's own NewRow. Whatever that
                                ' put into PKEY is replaced just below.
                                row = CType(dt.NewRow(), FILTView.FILTTable.FILTRow)
                                ' Each new child gets a fresh key of 32 hex digits without hyphens
                                ' ("N" format).
                                row.PKEY = System.Guid.NewGuid().ToString("N")
                                ' Setting REFPKEY to this row's PKEY puts the new row into the
                                ' index read above and links it through the QERYST01_FILT
                                ' relation.
                                row.REFPKEY = PKEY
                                ' IDX takes the count before the add, so it equals the row's
                                ' position only when the existing children are numbered from 0
                                ' without gaps.
                                row.IDX = .Count
                                ' The loop test comes after the body, so at least one row is
                                ' always added on this branch. With no children and rowIndex 0,
                                ' exactly one row is created, with IDX 0.
                                dt.AddRow(row)
                            Loop While .Count <= rowIndex
                        Else
                            ' Out of range without ensureRow yields Nothing rather than an error,
                            ' so callers must check the result.
                            row = Nothing
                        End If
                    End With
                    ' row is Nothing only on the out-of-range branch without ensureRow; every
                    ' other branch assigns a row.
                    result = row
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Yields the FILT rows whose REFPKEY equals this row's PKEY, through the same index
            ''' the indexer uses, and never creates rows.
            ''' </summary>
            Public ReadOnly Property FILT_Rows As IEnumerable(Of FILTView.FILTTable.FILTRow)
                Get
                    Dim dt As FILTView.FILTTable = GetSafeChildTableProperties("FILT")
                    ' Returns existing children only; the indexer with ensureRow True is the way
                    ' to add missing ones.
                    Return dt.IndexContainer.GetIndex(dt.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FILTView.FILTTable.FILTRow)()
                End Get
            End Property

        End Class
    End Class

    ''' <summary>
    ''' Wraps each table row in a row view. The inner row must be a QERYST01Row, or the CType throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New QERYST01RowView(Me, CType(innerRow, QERYST01Table.QERYST01Row))
    End Function
    ''' <summary>
    ''' Reports the row-view class, while QERYST01Table.RowType reports the raw row class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(QERYST01RowView)
        End Get
    End Property
    Partial Public Class QERYST01RowView
        Inherits ModelRowView

        ''' <summary>
        ''' The display name EXAMPLE is also used by the EXAMPLE property below, which reads FILT
        ''' VALUE7 instead; only the property name tells them apart.
        ''' </summary>
        <DisplayName("EXAMPLE")>
        Public Property QERYST01_EXAMPLE As String
            Get
                ' Every getter and setter in this class casts _container to QERYST01View and goes
                ' through that view's column object, so the column's converter and default apply.
                ' A row view held by any other view type throws InvalidCastException.
                Return Me.Get(Of String)(CType(_container, QERYST01View).QERYST01_EXAMPLEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).QERYST01_EXAMPLEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The display name HINT is also used by the HINT property below, which reads FILT VALUE6
        ''' instead; only the property name tells them apart.
        ''' </summary>
        <DisplayName("HINT")>
        Public Property QERYST01_HINT As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).QERYST01_HINTColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).QERYST01_HINTColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The DisplayName matches the view column name for every property except QERYST01_EXAMPLE
        ''' and QERYST01_HINT.
        ''' </summary>
        <DisplayName("GUID")>
        Public Property GUID As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).GUIDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).GUIDColumn, value)
            End Set
        End Property
        <DisplayName("IDX")>
        Public Property IDX As Integer
            Get
                ' Setting IDX changes only this step's stored IDX; FILT children keep their own
                ' IDX values.
                Return Me.Get(Of Integer)(CType(_container, QERYST01View).IDXColumn)
            End Get
            Set(ByVal value As Integer)
                Me.Set(Of Integer)(CType(_container, QERYST01View).IDXColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Reads and writes go through the XML node converter, so setting BoolOp rewrites the
        ''' ST01PREDEFINEDVALUES string shared with the other settings columns.
        ''' </summary>
        <DisplayName("BoolOp")>
        Public Property BoolOp As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).BoolOpColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).BoolOpColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This value lives in the same column as Title, so setting it also changes Title.
        ''' </summary>
        <DisplayName("TemplateAssembly")>
        Public Property TemplateAssembly As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).TemplateAssemblyColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).TemplateAssemblyColumn, value)
            End Set
        End Property
        <DisplayName("FilterName")>
        Public Property FilterName As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).FilterNameColumn)
            End Get
            Set(ByVal value As String)
                ' The setter writes straight through to the FILT VALUEDB value that this view row
                ' maps to.
                Me.Set(Of String)(CType(_container, QERYST01View).FilterNameColumn, value)
            End Set
        End Property
        <DisplayName("Caption")>
        Public Property Caption As String
            Get
                ' Reads only the CAPTION node; CaptionBer returns the whole VALUE4 string around
                ' it.
                Return Me.Get(Of String)(CType(_container, QERYST01View).CaptionColumn)
            End Get
            Set(ByVal value As String)
                ' Writing Caption changes the VALUE4 string, so CaptionBer shows the new string on
                ' its next read, while the other nodes keep their values.
                Me.Set(Of String)(CType(_container, QERYST01View).CaptionColumn, value)
            End Set
        End Property
        <DisplayName("FilterControlContext")>
        Public Property FilterControlContext As String
            Get
                ' The whole FILT VALUE1 string, with no converter.
                Return Me.Get(Of String)(CType(_container, QERYST01View).FilterControlContextColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).FilterControlContextColumn, value)
            End Set
        End Property
        <DisplayName("SubQueryContext")>
        Public Property SubQueryContext As String
            Get
                ' The whole FILT VALUE2 string, with no converter.
                Return Me.Get(Of String)(CType(_container, QERYST01View).SubQueryContextColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).SubQueryContextColumn, value)
            End Set
        End Property
        <DisplayName("Title")>
        Public Property Title As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).TitleColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).TitleColumn, value)
            End Set
        End Property
        <DisplayName("SQMinimized")>
        Public Property SQMinimized As String
            Get
                ' The text of the SQMinimized node, returned as stored, with no conversion to
                ' Boolean.
                Return Me.Get(Of String)(CType(_container, QERYST01View).SQMinimizedColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).SQMinimizedColumn, value)
            End Set
        End Property
        <DisplayName("FixBoolOp")>
        Public Property FixBoolOp As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).FixBoolOpColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).FixBoolOpColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Boolean here although the stored setting is text inside the XML string.
        ''' </summary>
        <DisplayName("NoInput")>
        Public Property NoInput As Boolean
            Get
                Return Me.Get(Of Boolean)(CType(_container, QERYST01View).NoInputColumn)
            End Get
            Set(ByVal value As Boolean)
                Me.Set(Of Boolean)(CType(_container, QERYST01View).NoInputColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The Integer is the CheckState value: 0, 1 and 2 are Unchecked, Checked and
        ''' Indeterminate.
        ''' </summary>
        <DisplayName("UseSQCheckstate")>
        Public Property UseSQCheckstate As Integer
            Get
                ' A value other than 0, 1 or 2 is handed to the column's converter as it is; this
                ' property does no range check.
                Return Me.Get(Of Integer)(CType(_container, QERYST01View).UseSQCheckstateColumn)
            End Get
            Set(ByVal value As Integer)
                Me.Set(Of Integer)(CType(_container, QERYST01View).UseSQCheckstateColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Returns and replaces the whole VALUE4 string, so a set here also replaces every caption,
        ''' context and label node stored in it.
        ''' </summary>
        <DisplayName("CaptionBer")>
        Public Property CaptionBer As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).CaptionBerColumn)
            End Get
            Set(ByVal value As String)
                ' A string written here is stored whole, with no check that it contains the nodes
                ' the converter columns expect.
                Me.Set(Of String)(CType(_container, QERYST01View).CaptionBerColumn, value)
            End Set
        End Property
        <DisplayName("Caption2")>
        Public Property Caption2 As String
            Get
                ' Reads and writes only the CAPTION2 node in VALUE4.
                Return Me.Get(Of String)(CType(_container, QERYST01View).Caption2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).Caption2Column, value)
            End Set
        End Property
        <DisplayName("Caption3")>
        Public Property Caption3 As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).Caption3Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).Caption3Column, value)
            End Set
        End Property
        <DisplayName("VALUE")>
        Public Property VALUE As String
            Get
                ' VALUE is a node of ST01PREDEFINEDVALUES and has nothing to do with the FILT
                ' VALUE1 to VALUE12 columns.
                Return Me.Get(Of String)(CType(_container, QERYST01View).VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).VALUEColumn, value)
            End Set
        End Property
        <DisplayName("ID")>
        Public Property ID As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).IDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).IDColumn, value)
            End Set
        End Property
        <DisplayName("Xaml")>
        Public Property Xaml As String
            Get
                ' The whole FILT VALUE5 string; nothing here parses it as XAML.
                Return Me.Get(Of String)(CType(_container, QERYST01View).XamlColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).XamlColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Kept as text from the XML node; nothing here parses it or checks it against VALUEMAX.
        ''' </summary>
        <DisplayName("VALUEMIN")>
        Public Property VALUEMIN As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).VALUEMINColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).VALUEMINColumn, value)
            End Set
        End Property
        <DisplayName("VALUEMAX")>
        Public Property VALUEMAX As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).VALUEMAXColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).VALUEMAXColumn, value)
            End Set
        End Property
        <DisplayName("FIContext")>
        Public Property FIContext As String
            Get
                ' The FIContext node of VALUE4; FIContext2 is a separate node.
                Return Me.Get(Of String)(CType(_container, QERYST01View).FIContextColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).FIContextColumn, value)
            End Set
        End Property
        <DisplayName("FIQMode")>
        Public Property FIQMode As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).FIQModeColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).FIQModeColumn, value)
            End Set
        End Property
        <DisplayName("ST01PrivateSortColumn")>
        Public Property ST01PrivateSortColumn As Integer
            Get
                ' The sort value from the step's own table, defaulting to 0 through the view
                ' column.
                Return Me.Get(Of Integer)(CType(_container, QERYST01View).ST01PrivateSortColumnColumn)
            End Get
            Set(ByVal value As Integer)
                Me.Set(Of Integer)(CType(_container, QERYST01View).ST01PrivateSortColumnColumn, value)
            End Set
        End Property
        <DisplayName("FIInfoCondPa")>
        Public Property FIInfoCondPa As String
            Get
                ' FIInfoCondPa and FIInfoCondP2 are separate VALUE4 nodes, so setting one leaves
                ' the other as it was.
                Return Me.Get(Of String)(CType(_container, QERYST01View).FIInfoCondPaColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).FIInfoCondPaColumn, value)
            End Set
        End Property
        <DisplayName("FIInfoCondP2")>
        Public Property FIInfoCondP2 As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).FIInfoCondP2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).FIInfoCondP2Column, value)
            End Set
        End Property
        <DisplayName("FIContext2")>
        Public Property FIContext2 As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).FIContext2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).FIContext2Column, value)
            End Set
        End Property
        <DisplayName("FIQMode2")>
        Public Property FIQMode2 As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).FIQMode2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).FIQMode2Column, value)
            End Set
        End Property
        <DisplayName("From")>
        Public Property From As String
            Get
                ' The From node's text; this property does not compare it with To.
                Return Me.Get(Of String)(CType(_container, QERYST01View).FromColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).FromColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Brackets are needed because To is a Visual Basic keyword.
        ''' </summary>
        <DisplayName("To")>
        Public Property [To] As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).ToColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).ToColumn, value)
            End Set
        End Property
        <DisplayName("Radio1Label")>
        Public Property Radio1Label As String
            Get
                ' Radio1Label, Radio2Label and Radio3Label are three separate VALUE4 nodes.
                Return Me.Get(Of String)(CType(_container, QERYST01View).Radio1LabelColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).Radio1LabelColumn, value)
            End Set
        End Property
        <DisplayName("Radio2Label")>
        Public Property Radio2Label As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).Radio2LabelColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).Radio2LabelColumn, value)
            End Set
        End Property
        <DisplayName("Radio3Label")>
        Public Property Radio3Label As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).Radio3LabelColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).Radio3LabelColumn, value)
            End Set
        End Property
        <DisplayName("VALUENUMMIN")>
        Public Property VALUENUMMIN As String
            Get
                ' VALUENUMMIN and VALUENUMMAX are held as text, like VALUEMIN and VALUEMAX;
                ' nothing here converts them to numbers.
                Return Me.Get(Of String)(CType(_container, QERYST01View).VALUENUMMINColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).VALUENUMMINColumn, value)
            End Set
        End Property
        <DisplayName("VALUENUMMAX")>
        Public Property VALUENUMMAX As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).VALUENUMMAXColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).VALUENUMMAXColumn, value)
            End Set
        End Property
        <DisplayName("VALUEDESC")>
        Public Property VALUEDESC As String
            Get
                ' VALUEDESC reads through a column whose default is an empty string.
                Return Me.Get(Of String)(CType(_container, QERYST01View).VALUEDESCColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).VALUEDESCColumn, value)
            End Set
        End Property
        <DisplayName("IDDESC")>
        Public Property IDDESC As String
            Get
                Return Me.Get(Of String)(CType(_container, QERYST01View).IDDESCColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).IDDESCColumn, value)
            End Set
        End Property
        <DisplayName("HINT")>
        Public Property HINT As String
            Get
                ' Although it shares its display name with QERYST01_HINT, setting this property
                ' leaves the step's own HINT unchanged.
                Return Me.Get(Of String)(CType(_container, QERYST01View).HINTColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).HINTColumn, value)
            End Set
        End Property
        <DisplayName("FILTCTRLID")>
        Public Property FILTCTRLID As String
            Get
                ' FILT VALUE11, with an empty-string default.
                Return Me.Get(Of String)(CType(_container, QERYST01View).FILTCTRLIDColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).FILTCTRLIDColumn, value)
            End Set
        End Property
        <DisplayName("ENABLEVALUEOP")>
        Public Property ENABLEVALUEOP As String
            Get
                ' FILT VALUE12 as text; this property does not convert it to a number or a flag.
                Return Me.Get(Of String)(CType(_container, QERYST01View).ENABLEVALUEOPColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).ENABLEVALUEOPColumn, value)
            End Set
        End Property
        <DisplayName("VALUEOPERATION")>
        Public Property VALUEOPERATION As Integer
            Get
                ' VALUEOPERATION is stored in the step's own table, while ENABLEVALUEOP above
                ' comes from FILT.
                Return Me.Get(Of Integer)(CType(_container, QERYST01View).VALUEOPERATIONColumn)
            End Get
            Set(ByVal value As Integer)
                Me.Set(Of Integer)(CType(_container, QERYST01View).VALUEOPERATIONColumn, value)
            End Set
        End Property
        <DisplayName("EXAMPLE")>
        Public Property EXAMPLE As String
            Get
                ' Setting EXAMPLE writes FILT VALUE7 and leaves QERYST01_EXAMPLE, the step's own
                ' EXAMPLE, unchanged.
                Return Me.Get(Of String)(CType(_container, QERYST01View).EXAMPLEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(_container, QERYST01View).EXAMPLEColumn, value)
            End Set
        End Property
        <DisplayName("INVISIBLE")>
        Public Property INVISIBLE As Integer
            Get
                ' An Integer with default 0, stored in the step's own table.
                Return Me.Get(Of Integer)(CType(_container, QERYST01View).INVISIBLEColumn)
            End Get
            Set(ByVal value As Integer)
                Me.Set(Of Integer)(CType(_container, QERYST01View).INVISIBLEColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
