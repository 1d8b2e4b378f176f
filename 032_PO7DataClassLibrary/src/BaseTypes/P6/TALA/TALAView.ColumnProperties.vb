' Describes the column layout of a model view over one table and exposes it to callers as typed,
' read-only column objects, then supplies the row and load hooks required by the ModelView base.
' The nested TALATable holds twenty-eight typed column fields, and the view mirrors each one
' through a TALA_-prefixed property of the same value type. The view also adds sixteen regions of
' String columns, one per related table. NewRow wraps each inner table row in a TALARowView and
' RowType reports that same type. AddLoadedHandler runs the base registration and then passes the
' view and the TAXZHLÜBER table to a shared AddLoadedHandler.
Imports ObroFen.DataModelSpecialized
Imports ObroFen.Core
Imports PatConstants
Imports ObroFen.Data.Columns
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.TALA


Partial Public Class TALAView
	Inherits ObroFen.Data.Specialized.ModelView
#Region "Fields"
#Region "Tables"
	Partial Public Class TALATable
		Inherits ObroFen.Data.Specialized.ModelTable
		''' <summary>
		''' Table-level columns are ReadOnly, so each can be assigned only in a TALATable
		''' constructor or initializer. They take a single type argument, whereas the matching view
		''' properties below take the value type twice. Every field here has a TALA_-prefixed
		''' counterpart in the Data Properties region with the same value type, so adding or
		''' retyping a column means changing both places.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		''' <summary>
		''' Dates and user names come in matched pairs, ÄN1 to ÄN3 and then ZU. Each DATUM column is
		''' typed DateTime and each USER column is typed String.
		''' </summary>
		Public ReadOnly DATUMÄN1Column As ModelColumn(Of DateTime)
		Public ReadOnly USERÄN1Column As ModelColumn(Of String)
		Public ReadOnly DATUMÄN2Column As ModelColumn(Of DateTime)
		Public ReadOnly USERÄN2Column As ModelColumn(Of String)
		Public ReadOnly DATUMÄN3Column As ModelColumn(Of DateTime)
		Public ReadOnly USERÄN3Column As ModelColumn(Of String)
		Public ReadOnly DATUMZUColumn As ModelColumn(Of DateTime)
		Public ReadOnly USERZUColumn As ModelColumn(Of String)
		Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
		Public ReadOnly AKTSTAOPColumn As ModelColumn(Of String)
		Public ReadOnly SACHSTAOPColumn As ModelColumn(Of String)
		Public ReadOnly LFOPTLZColumn As ModelColumn(Of String)
		''' <summary>
		''' SZAOPTENTF, SZAOPTENTFN and SZAOPTGRENZ are Integer columns, as are OPTLDUNABH,
		''' OPTPRUEFSDT and OPTTAXALL further down. Integer holds only whole numbers from
		''' -2147483648 to 2147483647.
		''' </summary>
		Public ReadOnly SZAOPTENTFColumn As ModelColumn(Of Integer)
		Public ReadOnly SZAOPTENTFNColumn As ModelColumn(Of Integer)
		Public ReadOnly SZAOPTGRENZColumn As ModelColumn(Of Integer)
		Public ReadOnly BNLNDOPColumn As ModelColumn(Of String)
		Public ReadOnly GLTLANDOPColumn As ModelColumn(Of String)
		Public ReadOnly OPTLDUNABHColumn As ModelColumn(Of Integer)
		''' <summary>
		''' LFOPTDIFF is the only Double column in the table. Double is binary floating point, so a
		''' decimal such as 0.1 is held approximately and exact equality tests on it can fail.
		''' </summary>
		Public ReadOnly LFOPTDIFFColumn As ModelColumn(Of Double)
		Public ReadOnly HERKUNFTColumn As ModelColumn(Of String)
		Public ReadOnly HERKUNFTOPColumn As ModelColumn(Of String)
		Public ReadOnly OPTPRUEFSDTColumn As ModelColumn(Of Integer)
		Public ReadOnly ENTFVGLOPColumn As ModelColumn(Of String)
		Public ReadOnly HERKUNFT2Column As ModelColumn(Of String)
		Public ReadOnly ALLGDATOPColumn As ModelColumn(Of String)
		Public ReadOnly ALLGDATWRTColumn As ModelColumn(Of String)
		Public ReadOnly OPTTAXALLColumn As ModelColumn(Of Integer)
	End Class 'TALATable
#End Region 'Tables

#End Region 'Fields

#Region "Data Properties"
	''' <summary>
	''' Each data property is a plain getter that returns whatever is stored in its field, with no
	''' creation or null check, so repeated reads share one column object. The properties are listed
	''' in name order, which differs from the field order in TALATable. For example,
	''' TALA_AKTSTAOPColumn comes first here while AKTSTAOPColumn is the eleventh table field.
	''' </summary>
	Public ReadOnly Property TALA_AKTSTAOPColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_AKTSTAOPColumn
		End Get
	End Property
	Public ReadOnly Property TALA_ALLGDATOPColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_ALLGDATOPColumn
		End Get
	End Property
	Public ReadOnly Property TALA_ALLGDATWRTColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_ALLGDATWRTColumn
		End Get
	End Property
	Public ReadOnly Property TALA_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_BEZEICHNUNGColumn
		End Get
	End Property
	Public ReadOnly Property TALA_BNLNDOPColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_BNLNDOPColumn
		End Get
	End Property
	''' <summary>
	''' The four DateTime properties (DATUMÄN1 to DATUMÄN3 and DATUMZU) pair with the four String
	''' USER properties further down, mirroring the paired layout in TALATable.
	''' </summary>
	Public ReadOnly Property TALA_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
		Get
			Return _TALA_DATUMÄN1Column
		End Get
	End Property
	Public ReadOnly Property TALA_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
		Get
			Return _TALA_DATUMÄN2Column
		End Get
	End Property
	Public ReadOnly Property TALA_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
		Get
			Return _TALA_DATUMÄN3Column
		End Get
	End Property
	Public ReadOnly Property TALA_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
		Get
			Return _TALA_DATUMZUColumn
		End Get
	End Property
	Public ReadOnly Property TALA_ENTFVGLOPColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_ENTFVGLOPColumn
		End Get
	End Property
	Public ReadOnly Property TALA_GLTLANDOPColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_GLTLANDOPColumn
		End Get
	End Property
	Public ReadOnly Property TALA_HERKUNFTColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_HERKUNFTColumn
		End Get
	End Property
	Public ReadOnly Property TALA_HERKUNFT2Column As ModelColumn(Of String, String)
		Get
			Return _TALA_HERKUNFT2Column
		End Get
	End Property
	Public ReadOnly Property TALA_HERKUNFTOPColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_HERKUNFTOPColumn
		End Get
	End Property
	''' <summary>
	''' TALA_LFOPTDIFFColumn carries the table's only Double values, so it is the one data property
	''' whose type arguments are Double.
	''' </summary>
	Public ReadOnly Property TALA_LFOPTDIFFColumn As ModelColumn(Of Double, Double)
		Get
			Return _TALA_LFOPTDIFFColumn
		End Get
	End Property
	Public ReadOnly Property TALA_LFOPTLZColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_LFOPTLZColumn
		End Get
	End Property
	''' <summary>
	''' The six Integer properties are TALA_OPTLDUNABH, TALA_OPTPRUEFSDT, TALA_OPTTAXALL and the
	''' three TALA_SZAOPT properties. Every other data property is String or DateTime, apart from
	''' the Double TALA_LFOPTDIFF.
	''' </summary>
	Public ReadOnly Property TALA_OPTLDUNABHColumn As ModelColumn(Of Integer, Integer)
		Get
			Return _TALA_OPTLDUNABHColumn
		End Get
	End Property
	Public ReadOnly Property TALA_OPTPRUEFSDTColumn As ModelColumn(Of Integer, Integer)
		Get
			Return _TALA_OPTPRUEFSDTColumn
		End Get
	End Property
	Public ReadOnly Property TALA_OPTTAXALLColumn As ModelColumn(Of Integer, Integer)
		Get
			Return _TALA_OPTTAXALLColumn
		End Get
	End Property
	''' <summary>
	''' TALA_PKEYColumn wraps the table's first field, PKEYColumn, yet sits among the P entries here
	''' because of the name ordering.
	''' </summary>
	Public ReadOnly Property TALA_PKEYColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_PKEYColumn
		End Get
	End Property
	Public ReadOnly Property TALA_SACHSTAOPColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_SACHSTAOPColumn
		End Get
	End Property
	Public ReadOnly Property TALA_SZAOPTENTFColumn As ModelColumn(Of Integer, Integer)
		Get
			Return _TALA_SZAOPTENTFColumn
		End Get
	End Property
	Public ReadOnly Property TALA_SZAOPTENTFNColumn As ModelColumn(Of Integer, Integer)
		Get
			Return _TALA_SZAOPTENTFNColumn
		End Get
	End Property
	Public ReadOnly Property TALA_SZAOPTGRENZColumn As ModelColumn(Of Integer, Integer)
		Get
			Return _TALA_SZAOPTGRENZColumn
		End Get
	End Property
	''' <summary>
	''' USERÄN1 to USERÄN3 and USERZU are the String halves of the date and user pairs. Because of
	''' the name ordering, each sits beside its name neighbours rather than beside its DATUM
	''' partner.
	''' </summary>
	Public ReadOnly Property TALA_USERÄN1Column As ModelColumn(Of String, String)
		Get
			Return _TALA_USERÄN1Column
		End Get
	End Property
	Public ReadOnly Property TALA_USERÄN2Column As ModelColumn(Of String, String)
		Get
			Return _TALA_USERÄN2Column
		End Get
	End Property
	Public ReadOnly Property TALA_USERÄN3Column As ModelColumn(Of String, String)
		Get
			Return _TALA_USERÄN3Column
		End Get
	End Property
	Public ReadOnly Property TALA_USERZUColumn As ModelColumn(Of String, String)
		Get
			Return _TALA_USERZUColumn
		End Get
	End Property
#End Region 'Data Properties

#Region "FK Columns"
#Region "ALLGDAT"
	''' <summary>
	''' Sixteen regions follow, each named after a related table. Each holds String columns with the
	''' suffixes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, and the getters behave
	''' like the data properties above. In this first group the property names carry the prefix
	''' ALLGDATID_, not the region name ALLGDAT, so a search by region name alone will miss them.
	''' </summary>
	Public ReadOnly Property ALLGDATID_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _ALLGDATID_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property ALLGDATID_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _ALLGDATID_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property ALLGDATID_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _ALLGDATID_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property ALLGDATID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _ALLGDATID_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property ALLGDATID_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _ALLGDATID_VALUEQMODEColumn
		End Get
	End Property
#End Region 'ALLGDAT
#Region "AUFGBLM02"
	''' <summary>
	''' AUFGBLM02, AUFGBLM06, AUFGBLM07 and AUFGBLM14 form four regions with the same five-column
	''' shape that differ only in their prefix.
	''' </summary>
	Public ReadOnly Property AUFGBLM02_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM02_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM02_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM02_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM02_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM02_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM02_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM02_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM02_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM02_VALUEQMODEColumn
		End Get
	End Property
#End Region 'AUFGBLM02
#Region "AUFGBLM06"
	Public ReadOnly Property AUFGBLM06_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM06_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM06_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM06_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM06_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM06_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM06_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM06_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM06_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM06_VALUEQMODEColumn
		End Get
	End Property
#End Region 'AUFGBLM06
#Region "AUFGBLM07"
	Public ReadOnly Property AUFGBLM07_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM07_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM07_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM07_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM07_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM07_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM07_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM07_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM07_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM07_VALUEQMODEColumn
		End Get
	End Property
#End Region 'AUFGBLM07
#Region "AUFGBLM14"
	Public ReadOnly Property AUFGBLM14_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM14_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM14_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM14_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM14_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM14_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM14_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM14_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property AUFGBLM14_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _AUFGBLM14_VALUEQMODEColumn
		End Get
	End Property
#End Region 'AUFGBLM14
#Region "BNLNDSL"
	''' <summary>
	''' BNLNDSL is one of two groups with seven columns instead of five: it adds VALUE1 and VALUE2
	''' between VALUE and VALUEDB. GLTLANDSL has the same extra pair.
	''' </summary>
	Public ReadOnly Property BNLNDSL_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _BNLNDSL_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property BNLNDSL_VALUE1Column As ModelColumn(Of String, String)
		Get
			Return _BNLNDSL_VALUE1Column
		End Get
	End Property
	Public ReadOnly Property BNLNDSL_VALUE2Column As ModelColumn(Of String, String)
		Get
			Return _BNLNDSL_VALUE2Column
		End Get
	End Property
	Public ReadOnly Property BNLNDSL_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _BNLNDSL_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property BNLNDSL_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _BNLNDSL_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property BNLNDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _BNLNDSL_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property BNLNDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _BNLNDSL_VALUEQMODEColumn
		End Get
	End Property
#End Region 'BNLNDSL
#Region "BNLNDSTATUS"
	''' <summary>
	''' BNLNDSTATUS shares the BNLND prefix with BNLNDSL but has only the standard five columns.
	''' </summary>
	Public ReadOnly Property BNLNDSTATUS_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _BNLNDSTATUS_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property BNLNDSTATUS_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _BNLNDSTATUS_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property BNLNDSTATUS_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _BNLNDSTATUS_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property BNLNDSTATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _BNLNDSTATUS_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property BNLNDSTATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _BNLNDSTATUS_VALUEQMODEColumn
		End Get
	End Property
#End Region 'BNLNDSTATUS
#Region "ENDELZY"
	Public ReadOnly Property ENDELZY_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _ENDELZY_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property ENDELZY_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _ENDELZY_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property ENDELZY_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _ENDELZY_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property ENDELZY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _ENDELZY_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property ENDELZY_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _ENDELZY_VALUEQMODEColumn
		End Get
	End Property
#End Region 'ENDELZY
#Region "ENTFSTGSL1"
	''' <summary>
	''' ENTFSTGSL1 and ENTFSTGSL2 are separate groups with five columns each. They are not numbered
	''' variants inside one group, unlike the VALUE1 and VALUE2 columns of BNLNDSL.
	''' </summary>
	Public ReadOnly Property ENTFSTGSL1_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _ENTFSTGSL1_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property ENTFSTGSL1_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _ENTFSTGSL1_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property ENTFSTGSL1_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _ENTFSTGSL1_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property ENTFSTGSL1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _ENTFSTGSL1_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property ENTFSTGSL1_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _ENTFSTGSL1_VALUEQMODEColumn
		End Get
	End Property
#End Region 'ENTFSTGSL1
#Region "ENTFSTGSL2"
	Public ReadOnly Property ENTFSTGSL2_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _ENTFSTGSL2_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property ENTFSTGSL2_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _ENTFSTGSL2_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property ENTFSTGSL2_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _ENTFSTGSL2_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property ENTFSTGSL2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _ENTFSTGSL2_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property ENTFSTGSL2_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _ENTFSTGSL2_VALUEQMODEColumn
		End Get
	End Property
#End Region 'ENTFSTGSL2
#Region "ERSTALGO"
	Public ReadOnly Property ERSTALGO_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _ERSTALGO_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property ERSTALGO_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _ERSTALGO_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property ERSTALGO_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _ERSTALGO_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property ERSTALGO_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _ERSTALGO_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property ERSTALGO_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _ERSTALGO_VALUEQMODEColumn
		End Get
	End Property
#End Region 'ERSTALGO
#Region "ERSTLZY"
	Public ReadOnly Property ERSTLZY_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _ERSTLZY_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property ERSTLZY_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _ERSTLZY_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property ERSTLZY_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _ERSTLZY_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property ERSTLZY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _ERSTLZY_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property ERSTLZY_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _ERSTLZY_VALUEQMODEColumn
		End Get
	End Property
#End Region 'ERSTLZY
#Region "GLTLANDSL"
	''' <summary>
	''' GLTLANDSL repeats the seven-column shape of BNLNDSL, so these two groups hold 14 of the 84
	''' foreign-key column properties: fourteen groups of five plus two groups of seven.
	''' </summary>
	Public ReadOnly Property GLTLANDSL_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _GLTLANDSL_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property GLTLANDSL_VALUE1Column As ModelColumn(Of String, String)
		Get
			Return _GLTLANDSL_VALUE1Column
		End Get
	End Property
	Public ReadOnly Property GLTLANDSL_VALUE2Column As ModelColumn(Of String, String)
		Get
			Return _GLTLANDSL_VALUE2Column
		End Get
	End Property
	Public ReadOnly Property GLTLANDSL_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _GLTLANDSL_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property GLTLANDSL_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _GLTLANDSL_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property GLTLANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _GLTLANDSL_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property GLTLANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _GLTLANDSL_VALUEQMODEColumn
		End Get
	End Property
#End Region 'GLTLANDSL
#Region "STATUSAKT"
	''' <summary>
	''' STATUSAKT and STATUSSACH are two separate five-column groups, each with its own prefix.
	''' </summary>
	Public ReadOnly Property STATUSAKT_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _STATUSAKT_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property STATUSAKT_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _STATUSAKT_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property STATUSAKT_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _STATUSAKT_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property STATUSAKT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _STATUSAKT_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property STATUSAKT_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _STATUSAKT_VALUEQMODEColumn
		End Get
	End Property
#End Region 'STATUSAKT
#Region "STATUSSACH"
	Public ReadOnly Property STATUSSACH_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _STATUSSACH_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property STATUSSACH_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _STATUSSACH_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property STATUSSACH_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _STATUSSACH_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property STATUSSACH_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _STATUSSACH_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property STATUSSACH_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _STATUSSACH_VALUEQMODEColumn
		End Get
	End Property
#End Region 'STATUSSACH
#Region "TAXZHLÜBER"
	''' <summary>
	''' TAXZHLÜBER is the only related table referenced by name in the Infrastructure region.
	''' AddLoadedHandler looks it up with this same spelling, including the Ü.
	''' </summary>
	Public ReadOnly Property TAXZHLÜBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _TAXZHLÜBER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property TAXZHLÜBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _TAXZHLÜBER_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property TAXZHLÜBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _TAXZHLÜBER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property TAXZHLÜBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _TAXZHLÜBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property TAXZHLÜBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _TAXZHLÜBER_VALUEQMODEColumn
		End Get
	End Property
#End Region 'TAXZHLÜBER
#End Region 'FK Columns

#Region "Infrastructure"
	''' <summary>
	''' Extends the base load-handler registration. The loadable argument goes only to the base
	''' implementation, and the extra call works with the view and the TAXZHLÜBER table instead.
	''' </summary>
	Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
		' The base call comes first, so its handling of the passed loadable is done before the
		' extra registration. Removing it would drop that handling entirely, because the next line
		' never uses loadable.
		MyBase.AddLoadedHandler(loadable)
		' The fully qualified ObroFen.Data.ModelView name selects a two-argument AddLoadedHandler
		' on that type, distinct from this one-argument override inherited from
		' ObroFen.Data.Specialized.ModelView. Tables is indexed by the string key TAXZHLÜBER, so
		' renaming that table requires changing this literal as well.
		ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables("TAXZHLÜBER"))
	End Sub 'AddLoadedHandler

	''' <summary>
	''' Wraps an inner row in this view's row type. The view passes itself, so each TALARowView is
	''' bound to the view that created it.
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		' DirectCast performs no conversion. It throws InvalidCastException unless innerRow is a
		' TALATable.TALARow or derives from it, and a Nothing innerRow reaches the constructor as
		' Nothing.
		Return New TALARowView(Me, DirectCast(innerRow, TALATable.TALARow))
	End Function 'NewRow

	''' <summary>
	''' Reports GetType(TALARowView), the same type NewRow creates. If NewRow is changed to build a
	''' different row class, this property must change with it to stay consistent.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(TALARowView)
		End Get
	End Property
#End Region
End Class 'TALAView
End Namespace
