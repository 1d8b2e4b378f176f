' Exposes string-typed column descriptors on DOVEView, a ModelView subclass, and ties the view to
' its row wrapper type. Each property is a plain getter over a backing field. The properties are
' grouped by a base name such as MAPSEND or WOFLID, with suffixes drawn from _VALUE, _VALUE1,
' _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE. The protected NewRow override turns an
' inner ModelRowBase into a DOVERowView, and RowType reports that same type, so the two must stay
' in agreement. The nested DOVETable, a ModelTable, declares its typed columns as public ReadOnly
' fields, which VB allows to be assigned only during construction of the table.
Imports PO7DataClassLibrary.BaseTypes.P6
Imports PO7DataClassLibrary.UseTypes
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.General
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Language
Imports PatConstants

Imports System.ComponentModel

Namespace BaseTypes.P6.DOVE
Partial Public Class DOVEView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Properties "
    ''' <summary>
    ''' MAPOWNER group: each getter returns its backing field as is, with no lazy creation, check or
    ''' copy. If the field was never assigned, the caller receives Nothing. All view columns here
    ''' use the two-argument ModelColumn(Of String, String). VB treats that as a different generic
    ''' type from the one-argument ModelColumn(Of T) used by DOVETable below, so the two cannot be
    ''' assigned to one another.
    ''' </summary>
    Public ReadOnly Property MAPOWNER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPOWNER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property MAPOWNER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPOWNER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property MAPOWNER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPOWNER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property MAPOWNER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPOWNER_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' MAPOWNEROE group: same suffix pattern as MAPOWNER, but it starts with the bare _VALUE
    ''' column. Each getter returns its field directly, with no _VALUE1 variant.
    ''' </summary>
    Public ReadOnly Property MAPOWNEROE_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPOWNEROE_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property MAPOWNEROE_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPOWNEROE_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property MAPOWNEROE_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPOWNEROE_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property MAPOWNEROE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPOWNEROE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property MAPOWNEROE_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPOWNEROE_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' MAPSEND group: unlike the OE groups, it carries both _VALUE and _VALUE1 ahead of the DB,
    ''' FIC, INFOCONDPARAM and QMODE columns. Adding a suffix means adding a matching backing field,
    ''' or the getter will not compile.
    ''' </summary>
    Public ReadOnly Property MAPSEND_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSEND_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property MAPSEND_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _MAPSEND_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property MAPSEND_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSEND_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property MAPSEND_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSEND_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property MAPSEND_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSEND_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property MAPSEND_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSEND_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' MAPSENDOE group: five getters following the OE pattern (_VALUE, DB, FIC, INFOCONDPARAM,
    ''' QMODE). There is no _VALUE1 column, so code that walks all groups uniformly must not expect
    ''' one here.
    ''' </summary>
    Public ReadOnly Property MAPSENDOE_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSENDOE_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property MAPSENDOE_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSENDOE_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property MAPSENDOE_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSENDOE_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property MAPSENDOE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSENDOE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property MAPSENDOE_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSENDOE_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' MAPSTAP group: six getters, including _VALUE1, in the same order as MAPSEND. Each returns
    ''' its own field, so two properties never share one column object unless the fields themselves
    ''' were set to the same instance.
    ''' </summary>
    Public ReadOnly Property MAPSTAP_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSTAP_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property MAPSTAP_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _MAPSTAP_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property MAPSTAP_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSTAP_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property MAPSTAP_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSTAP_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property MAPSTAP_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSTAP_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property MAPSTAP_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPSTAP_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' MAPVORB group: six getters with the _VALUE1 variant, mirroring MAPSEND and MAPSTAP.
    ''' </summary>
    Public ReadOnly Property MAPVORB_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPVORB_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property MAPVORB_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _MAPVORB_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property MAPVORB_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPVORB_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property MAPVORB_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPVORB_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property MAPVORB_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPVORB_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property MAPVORB_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPVORB_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' MAPVORBOE group: five getters without _VALUE1, mirroring MAPSENDOE.
    ''' </summary>
    Public ReadOnly Property MAPVORBOE_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPVORBOE_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property MAPVORBOE_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPVORBOE_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property MAPVORBOE_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPVORBOE_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property MAPVORBOE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPVORBOE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property MAPVORBOE_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPVORBOE_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' MAPZRK group: six getters with _VALUE1. It is the last of the groups shown here that carry
    ''' that extra column.
    ''' </summary>
    Public ReadOnly Property MAPZRK_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPZRK_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property MAPZRK_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _MAPZRK_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property MAPZRK_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPZRK_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property MAPZRK_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPZRK_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property MAPZRK_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPZRK_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property MAPZRK_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPZRK_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' MAPZRKOE group: five getters without _VALUE1, completing the pairing of each MAP base name
    ''' with an OE counterpart.
    ''' </summary>
    Public ReadOnly Property MAPZRKOE_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPZRKOE_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property MAPZRKOE_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPZRKOE_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property MAPZRKOE_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPZRKOE_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property MAPZRKOE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPZRKOE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property MAPZRKOE_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _MAPZRKOE_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' SPRSL group: from here on each base name has exactly five getters (_VALUE, DB, FIC,
    ''' INFOCONDPARAM, QMODE), with no OE counterpart and no _VALUE1.
    ''' </summary>
    Public ReadOnly Property SPRSL_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property SPRSL_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property SPRSL_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property SPRSL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property SPRSL_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _SPRSL_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' STATUS group: five getters over their fields. Like every property in this region, they are
    ''' ReadOnly, so callers can use the column object but cannot replace it through the property.
    ''' </summary>
    Public ReadOnly Property STATUS_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property STATUS_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _STATUS_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' STORELOC group: five getters returning their fields directly.
    ''' </summary>
    Public ReadOnly Property STORELOC_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _STORELOC_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property STORELOC_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _STORELOC_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property STORELOC_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _STORELOC_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property STORELOC_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _STORELOC_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property STORELOC_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _STORELOC_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' TAXFSID group: five getters returning their fields directly.
    ''' </summary>
    Public ReadOnly Property TAXFSID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _TAXFSID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property TAXFSID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _TAXFSID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property TAXFSID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _TAXFSID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property TAXFSID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _TAXFSID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property TAXFSID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _TAXFSID_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' VERFSTAND group: five getters returning their fields directly.
    ''' </summary>
    Public ReadOnly Property VERFSTAND_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _VERFSTAND_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property VERFSTAND_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _VERFSTAND_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property VERFSTAND_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _VERFSTAND_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property VERFSTAND_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _VERFSTAND_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property VERFSTAND_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _VERFSTAND_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' VERZID group: five getters returning their fields directly.
    ''' </summary>
    Public ReadOnly Property VERZID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _VERZID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property VERZID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _VERZID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property VERZID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _VERZID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property VERZID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _VERZID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property VERZID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _VERZID_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' WOFLID group: the last five getters, all still typed ModelColumn(Of String, String). A new
    ''' group should follow the same five-suffix shape so that it lines up with the existing ones.
    ''' </summary>
    Public ReadOnly Property WOFLID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property WOFLID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property WOFLID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property WOFLID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property WOFLID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _WOFLID_VALUEQMODEColumn
        End Get
    End Property
#End Region 'Properties

    ''' <summary>
    ''' Wraps the inner row in a DOVERowView and passes Me, so the row view is bound to this view
    ''' instance and can reach the column properties above. The returned object must be of the type
    ''' that RowType reports.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' A new wrapper is created on each call; nothing here caches or reuses row views.
        Return New DOVERowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Reports DOVERowView as the row type. If NewRow is changed to return a different class, this
    ''' must change with it, or the reported type and the actual row objects will disagree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(DOVERowView)
        End Get
    End Property

    Partial Public Class DOVETable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Data Columns "
        ''' <summary>
        ''' Primary key column, typed String. The fields from here on are single-argument
        ''' ModelColumn(Of T), typed per column as String, Date, Integer or Double, unlike the
        ''' string-only view columns above.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' DATUMÄN1 to DATUMÄN3 and USERÄN1 to USERÄN3 form three numbered Date/String pairs.
        ''' Identifiers containing Ä are legal in VB, so code referencing these fields must keep the
        ''' exact spelling.
        ''' </summary>
        Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN1Column As ModelColumn(Of String)
        Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN2Column As ModelColumn(Of String)
        Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN3Column As ModelColumn(Of String)
        ''' <summary>
        ''' DATUMZU and USERZU form another Date/String pair, like the numbered ÄN pairs above.
        ''' </summary>
        Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
        Public ReadOnly USERZUColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly TXTDATUMÄNColumn As ModelColumn(Of Date)
        Public ReadOnly TXTDATUMZUColumn As ModelColumn(Of Date)
        Public ReadOnly STATUSDATColumn As ModelColumn(Of Date)
        Public ReadOnly PARAMColumn As ModelColumn(Of String)
        Public ReadOnly CONTAINERColumn As ModelColumn(Of String)
        Public ReadOnly VERBDATEIColumn As ModelColumn(Of String)
        Public ReadOnly EMAILVONColumn As ModelColumn(Of String)
        Public ReadOnly EMAILDATColumn As ModelColumn(Of Date)
        Public ReadOnly EMAILANColumn As ModelColumn(Of String)
        Public ReadOnly EMAILSUBJColumn As ModelColumn(Of String)
        Public ReadOnly RICHTUNGColumn As ModelColumn(Of String)
        ''' <summary>
        ''' ANSICHTSTEUER is typed Integer, while its neighbours are String or Date. Values read
        ''' through this column come back as Integer, not text.
        ''' </summary>
        Public ReadOnly ANSICHTSTEUERColumn As ModelColumn(Of Integer)
        Public ReadOnly HERKUNFTColumn As ModelColumn(Of String)
        Public ReadOnly AMTAZColumn As ModelColumn(Of String)
        Public ReadOnly AMTAZIDColumn As ModelColumn(Of String)
        ''' <summary>
        ''' ANZTXTAUFZ and ANZTXTSEITE are the only Double columns in the table.
        ''' </summary>
        Public ReadOnly ANZTXTAUFZColumn As ModelColumn(Of Double)
        Public ReadOnly ANZTXTSEITEColumn As ModelColumn(Of Double)
        Public ReadOnly FORMBRColumn As ModelColumn(Of String)
        Public ReadOnly WORDINFOColumn As ModelColumn(Of String)
        Public ReadOnly DATUMUEBTRAColumn As ModelColumn(Of Date)
        Public ReadOnly USERUEBTRAColumn As ModelColumn(Of String)
        Public ReadOnly URSPIDColumn As ModelColumn(Of String)
        Public ReadOnly EDITDATZUColumn As ModelColumn(Of Date)
        Public ReadOnly EDITUSRZUColumn As ModelColumn(Of String)
        ''' <summary>
        ''' The EDITDATÄN and EDITUSRÄN fields are grouped by kind (all dates, then all users)
        ''' rather than interleaved like the DATUMÄN/USERÄN pairs, so their order differs from the
        ''' earlier set.
        ''' </summary>
        Public ReadOnly EDITDATÄN1Column As ModelColumn(Of Date)
        Public ReadOnly EDITDATÄN2Column As ModelColumn(Of Date)
        Public ReadOnly EDITDATÄN3Column As ModelColumn(Of Date)
        Public ReadOnly EDITUSRÄN1Column As ModelColumn(Of String)
        Public ReadOnly EDITUSRÄN2Column As ModelColumn(Of String)
        Public ReadOnly EDITUSRÄN3Column As ModelColumn(Of String)
        Public ReadOnly EMAEMPFColumn As ModelColumn(Of String)
        ''' <summary>
        ''' EMAMAKEDOVE, EMAASATT and EMAPDF are typed Integer, as are ANSICHTT11, EMAILUNSENT,
        ''' DOMEDATMAN and DLGWOFL below.
        ''' </summary>
        Public ReadOnly EMAMAKEDOVEColumn As ModelColumn(Of Integer)
        Public ReadOnly EMAASATTColumn As ModelColumn(Of Integer)
        Public ReadOnly EMAPDFColumn As ModelColumn(Of Integer)
        Public ReadOnly EMABPPColumn As ModelColumn(Of String)
        Public ReadOnly EMABETREFFColumn As ModelColumn(Of String)
        Public ReadOnly ANSICHTT11Column As ModelColumn(Of Integer)
        Public ReadOnly EMAILUNSENTColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' DOMEDAT is a Date column; DOMEDATMAN, declared further down, is a separate Integer
        ''' column despite the shared prefix.
        ''' </summary>
        Public ReadOnly DOMEDATColumn As ModelColumn(Of Date)
        Public ReadOnly WOFLABSColumn As ModelColumn(Of String)
        Public ReadOnly INARBHINColumn As ModelColumn(Of String)
        Public ReadOnly DONEDATEWOFLColumn As ModelColumn(Of Date)
        Public ReadOnly DONEUSERWOFLColumn As ModelColumn(Of String)
        Public ReadOnly DONEDATETAXColumn As ModelColumn(Of Date)
        Public ReadOnly DONEUSERTAXColumn As ModelColumn(Of String)
        Public ReadOnly STATUSUIDColumn As ModelColumn(Of String)
        Public ReadOnly MESSAGEIDColumn As ModelColumn(Of String)
        Public ReadOnly DOVEMASKColumn As ModelColumn(Of String)
        Public ReadOnly EMACCColumn As ModelColumn(Of String)
        Public ReadOnly DOMEDATMANColumn As ModelColumn(Of Integer)
        Public ReadOnly DLGWOFLColumn As ModelColumn(Of Integer)
        Public ReadOnly UNIFLDColumn As ModelColumn(Of String)
        Public ReadOnly REINPKEYColumn As ModelColumn(Of String)
        Public ReadOnly PROCESSINGCODEColumn As ModelColumn(Of String)
        Public ReadOnly ORIGINALFILENAMEColumn As ModelColumn(Of String)
        Public ReadOnly MASKBEZColumn As ModelColumn(Of String)
        Public ReadOnly EMAILCCColumn As ModelColumn(Of String)
        Public ReadOnly EMAILBCCColumn As ModelColumn(Of String)
        ''' <summary>
        ''' The MAP columns start here: MAPSKZ and MAPID are String, followed by a run of Date
        ''' columns.
        ''' </summary>
        Public ReadOnly MAPSKZColumn As ModelColumn(Of String)
        Public ReadOnly MAPIDColumn As ModelColumn(Of String)
        Public ReadOnly MAPSENDDATColumn As ModelColumn(Of Date)
        Public ReadOnly MAPSENDERLColumn As ModelColumn(Of Date)
        Public ReadOnly MAPEMPFDATColumn As ModelColumn(Of Date)
        Public ReadOnly MAPZRKDATColumn As ModelColumn(Of Date)
        Public ReadOnly MAPSTAPBEZColumn As ModelColumn(Of String)
        Public ReadOnly MAPFREIDATColumn As ModelColumn(Of Date)
        Public ReadOnly MAPABZDATColumn As ModelColumn(Of Date)
        Public ReadOnly MAPGESDATColumn As ModelColumn(Of Date)
        Public ReadOnly MAPKOMMColumn As ModelColumn(Of String)
        Public ReadOnly MAPHISTColumn As ModelColumn(Of String)
        ''' <summary>
        ''' MAPHISTANZ is Integer while MAPHIST just above is String, so the two are read through
        ''' different column types.
        ''' </summary>
        Public ReadOnly MAPHISTANZColumn As ModelColumn(Of Integer)
        Public ReadOnly MAPZRKDATBISColumn As ModelColumn(Of Date)
        Public ReadOnly MAPCLOSEDATColumn As ModelColumn(Of Date)
        ''' <summary>
        ''' THREADID is the last column, typed String. Because these fields are ReadOnly, a new
        ''' column must be declared here and assigned during construction of the table.
        ''' </summary>
        Public ReadOnly THREADIDColumn As ModelColumn(Of String)
#End Region 'Data Columns

    End Class

End Class
End Namespace
