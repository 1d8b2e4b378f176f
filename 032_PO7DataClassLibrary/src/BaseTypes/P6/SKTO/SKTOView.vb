' Defines a view named "SKTO" on top of ModelView, declaring one strongly typed ModelColumn field
' per column. Every constructor ends in a ModelView base constructor with the fixed name "SKTO". A
' view can be made from an SKTOTable directly, or from an SKTODocument by first wrapping it in a
' new SKTOTable. It can also be made as a dependent view from a parent row plus a ModelRelation.
' The constructors only forward to the base and set none of the column fields, which are Protected
' so derived classes can reach them.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.SKTO

Partial Public Class SKTOView

	Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns Definition Block"

	''' <summary>
	''' Columns prefixed SKTO_ carry typed values (String, Date, Integer, and one Decimal). Each
	''' ModelColumn repeats the same type for both of its type arguments, so a change to a column's
	''' type must update both.
	''' </summary>
	Protected _SKTO_BANKNAMColumn As ModelColumn(Of String, String)

	Protected _SKTO_BEBUBISColumn As ModelColumn(Of Date, Date)

	Protected _SKTO_BEMDATColumn As ModelColumn(Of Integer, Integer)

	Protected _SKTO_BEMERKUNGColumn As ModelColumn(Of String, String)

	Protected _SKTO_BERSTAColumn As ModelColumn(Of String, String)

	Protected _SKTO_BESTDATColumn As ModelColumn(Of Integer, Integer)

	Protected _SKTO_BEZEICHNUNGColumn As ModelColumn(Of String, String)

	Protected _SKTO_BLZColumn As ModelColumn(Of String, String)

	Protected _SKTO_BWADATColumn As ModelColumn(Of Integer, Integer)

	Protected _SKTO_DATEVAUTOMATIKColumn As ModelColumn(Of Integer, Integer)

	Protected _SKTO_DATUMÄN1Column As ModelColumn(Of Date, Date)

	Protected _SKTO_DATUMÄN2Column As ModelColumn(Of Date, Date)

	Protected _SKTO_DATUMÄN3Column As ModelColumn(Of Date, Date)

	Protected _SKTO_DATUMZUColumn As ModelColumn(Of Date, Date)

	Protected _SKTO_GELDDATColumn As ModelColumn(Of Integer, Integer)

	Protected _SKTO_IBANColumn As ModelColumn(Of String, String)

	Protected _SKTO_KREDITColumn As ModelColumn(Of String, String)

	Protected _SKTO_KSTDATColumn As ModelColumn(Of Integer, Integer)

	Protected _SKTO_KSTOBLColumn As ModelColumn(Of Integer, Integer)

	Protected _SKTO_KTOBAColumn As ModelColumn(Of String, String)

	Protected _SKTO_KTOBLJAHRESWColumn As ModelColumn(Of Integer, Integer)

	Protected _SKTO_PABUDATColumn As ModelColumn(Of Integer, Integer)

	''' <summary>
	''' This is the only Decimal column in the class. Code handling it must not assume Integer, as
	''' it might for the neighbouring PABUDAT and PERSOBL fields.
	''' </summary>
	Protected _SKTO_PABUMANPZColumn As ModelColumn(Of Decimal, Decimal)

	Protected _SKTO_PERSOBLColumn As ModelColumn(Of Integer, Integer)

	Protected _SKTO_PKEYColumn As ModelColumn(Of String, String)

	Protected _SKTO_STATUSColumn As ModelColumn(Of String, String)

	Protected _SKTO_SWIFTColumn As ModelColumn(Of String, String)

	Protected _SKTO_USERÄN1Column As ModelColumn(Of String, String)

	Protected _SKTO_USERÄN2Column As ModelColumn(Of String, String)

	Protected _SKTO_USERÄN3Column As ModelColumn(Of String, String)

	Protected _SKTO_USERZUColumn As ModelColumn(Of String, String)

	Protected _SKTO_USTVAZUOColumn As ModelColumn(Of Integer, Integer)

	Protected _SKTO_UZOBLColumn As ModelColumn(Of Integer, Integer)

	''' <summary>
	''' From here on every column is String-typed, and the columns come in groups that share a
	''' prefix. Each group repeats the suffixes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
	''' VALUEQMODE, so a new group should declare all five to keep the pattern.
	''' </summary>
	Protected _ASLHAB_VALUEColumn As ModelColumn(Of String, String)

	Protected _ASLHAB_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _ASLHAB_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _ASLHAB_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _ASLHAB_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _ASLSOL_VALUEColumn As ModelColumn(Of String, String)

	Protected _ASLSOL_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _ASLSOL_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _ASLSOL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _ASLSOL_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _ASLSUS_VALUEColumn As ModelColumn(Of String, String)

	Protected _ASLSUS_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _ASLSUS_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _ASLSUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _ASLSUS_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _KSTNR_VALUEColumn As ModelColumn(Of String, String)

	Protected _KSTNR_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _KSTNR_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _KSTNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _KSTNR_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _KTKL_VALUEColumn As ModelColumn(Of String, String)

	Protected _KTKL_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _KTKL_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _KTKL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _KTKL_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _PABUHABENKTO_VALUEColumn As ModelColumn(Of String, String)

	Protected _PABUHABENKTO_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _PABUHABENKTO_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _PABUHABENKTO_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _PABUHABENKTO_VALUEQMODEColumn As ModelColumn(Of String, String)

	''' <summary>
	''' This group has eight members instead of five: VALUE1, VALUE2 and VALUE3 sit between VALUE
	''' and VALUEDB.
	''' </summary>
	Protected _PABUKENSH_VALUEColumn As ModelColumn(Of String, String)

	Protected _PABUKENSH_VALUE1Column As ModelColumn(Of String, String)

	Protected _PABUKENSH_VALUE2Column As ModelColumn(Of String, String)

	Protected _PABUKENSH_VALUE3Column As ModelColumn(Of String, String)

	Protected _PABUKENSH_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _PABUKENSH_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _PABUKENSH_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _PABUKENSH_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _PABUSOLLKTO_VALUEColumn As ModelColumn(Of String, String)

	Protected _PABUSOLLKTO_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _PABUSOLLKTO_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _PABUSOLLKTO_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _PABUSOLLKTO_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _SECZUO_VALUEColumn As ModelColumn(Of String, String)

	Protected _SECZUO_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _SECZUO_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _SECZUO_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _SECZUO_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _UST_VALUEColumn As ModelColumn(Of String, String)

	Protected _UST_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _UST_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _UST_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _UST_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _USTVAKENNZAHL_VALUEColumn As ModelColumn(Of String, String)

	Protected _USTVAKENNZAHL_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _USTVAKENNZAHL_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _USTVAKENNZAHL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _USTVAKENNZAHL_VALUEQMODEColumn As ModelColumn(Of String, String)

	''' <summary>
	''' Identifiers containing Ä, here and in the DATUMÄN and USERÄN fields, are legal Visual Basic
	''' names. Renaming them to plain ASCII would change the member names that any referencing code
	''' binds to.
	''' </summary>
	Protected _WÄHRBEZ_VALUEColumn As ModelColumn(Of String, String)

	Protected _WÄHRBEZ_VALUEDBColumn As ModelColumn(Of String, String)

	Protected _WÄHRBEZ_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _WÄHRBEZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _WÄHRBEZ_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region 'Columns Definition Block

#Region "Constructors"

	''' <summary>
	''' This overload creates a fresh SKTOTable from the document on every call, then chains to the
	''' table overload. Two views built from the same document therefore each get their own table
	''' instance rather than sharing one.
	''' </summary>
	Public Sub New(document As SKTODocument)
		Me.New(New SKTOTable(document))
	End Sub

	''' <summary>
	''' This is the entry point for a top-level view over a table. The view name passed to the base
	''' is the same literal "SKTO" that every other overload uses.
	''' </summary>
	Public Sub New(mt As SKTOTable)
		MyBase.New("SKTO", mt)
	End Sub

	''' <summary>
	''' This overload builds a dependent view under a parent that is itself an SKTORowView, so SKTO
	''' views can be nested under SKTO rows. The parent and the relation go to the base unchanged.
	''' </summary>
	Public Sub New(parentRow As SKTORowView, relation As ModelRelation)
		MyBase.New("SKTO", parentRow, relation)
	End Sub

	''' <summary>
	''' This overload matches the row-view one but takes the table's own SKTOTable.SKTORow as
	''' parent. Which overload runs depends on the static type of the parent argument.
	''' </summary>
	Public Sub New(parentRow As SKTOTable.SKTORow, relation As ModelRelation)
		MyBase.New("SKTO", parentRow, relation)
	End Sub

#End Region 'Constructors

End Class

End Namespace
