Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized.Generic

Imports PO7DataClassLibrary.Common

Namespace BaseTypes.PO.TODO
	Partial Public Class TODOView
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Abgeleitete Datenspalten"

		''' <summary>
		''' Every column takes the same three steps: a New ModelColumn call with type arguments for
		''' its value type, an assignment to a field named underscore plus view column name plus
		''' Column, and a Columns.Add call. Leaving out the Add keeps the field set but keeps the
		''' wrapper out of the view's collection. Adding a source column means making all three
		''' edits together.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim mytableTODO As TODOTable = CType(Me._tables("TODO"), TODOTable)
			Dim mytableAKTSTATUS As AKTSTATUSTable = CType(Me._tables("AKTSTATUS"), AKTSTATUSTable)
			Dim mytableAKTSTATUSUSER As AKTSTATUSUSERTable = CType(Me._tables("AKTSTATUSUSER"), AKTSTATUSUSERTable)
			Dim mytableAUFWANDUSER As AUFWANDUSERTable = CType(Me._tables("AUFWANDUSER"), AUFWANDUSERTable)
			' FEGRUBER is the only table here whose type is nested in another view class,
			' FEGRUBERView.FEGRUBERTable. A change to that nested type therefore has to be matched
			' in this cast.
			Dim mytableFEGRUBER As FEGRUBERView.FEGRUBERTable = CType(Me._tables("FEGRUBER"), FEGRUBERView.FEGRUBERTable)
			Dim mytableKATEG As KATEGTable = CType(Me._tables("KATEG"), KATEGTable)
			Dim mytablePRIORITAET As PRIORITAETTable = CType(Me._tables("PRIORITAET"), PRIORITAETTable)

			Me._TODO_AKTSTATBEMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("TODO_AKTSTATBEM", _
				mytableTODO.AKTSTATBEMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_AKTSTATBEMColumn)

			' Both type arguments are always the same in this method: Date for AKTSTATUSDAT,
			' AUFTRDAT, AUFWANDDAT, FAELLIGKEIT, GEPLBIS and GEPLVON, Decimal for AUFWANDDAUER,
			' and String for every other column.
			Me._TODO_AKTSTATUSDATColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("TODO_AKTSTATUSDAT", _
				mytableTODO.AKTSTATUSDATColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_AKTSTATUSDATColumn)

			Me._TODO_AUFTRADRSIDColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("TODO_AUFTRADRSID", _
				mytableTODO.AUFTRADRSIDColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_AUFTRADRSIDColumn)

			Me._TODO_AUFTRDATColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("TODO_AUFTRDAT", _
				mytableTODO.AUFTRDATColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_AUFTRDATColumn)

			Me._TODO_AUFTREMPFANGColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("TODO_AUFTREMPFANG", _
				mytableTODO.AUFTREMPFANGColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_AUFTREMPFANGColumn)

			Me._TODO_AUFWANDBEMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("TODO_AUFWANDBEM", _
				mytableTODO.AUFWANDBEMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_AUFWANDBEMColumn)

			Me._TODO_AUFWANDDATColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("TODO_AUFWANDDAT", _
				mytableTODO.AUFWANDDATColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_AUFWANDDATColumn)

			' AUFWANDDAUER is the only Decimal wrapper among the 55 built here.
			Me._TODO_AUFWANDDAUERColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)("TODO_AUFWANDDAUER", _
				mytableTODO.AUFWANDDAUERColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_AUFWANDDAUERColumn)

			Me._TODO_BEZEICHNUNGColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("TODO_BEZEICHNUNG", _
				mytableTODO.BEZEICHNUNGColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_BEZEICHNUNGColumn)

			Me._TODO_FAELLIGKEITColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("TODO_FAELLIGKEIT", _
				mytableTODO.FAELLIGKEITColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_FAELLIGKEITColumn)

			Me._TODO_GEPLBISColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("TODO_GEPLBIS", _
				mytableTODO.GEPLBISColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_GEPLBISColumn)

			Me._TODO_GEPLVONColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Date, Date)("TODO_GEPLVON", _
				mytableTODO.GEPLVONColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_GEPLVONColumn)

			Me._TODO_INHALTColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("TODO_INHALT", _
				mytableTODO.INHALTColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_INHALTColumn)

			' PKEY is wrapped exactly like the other String columns; this method gives it no
			' special treatment.
			Me._TODO_PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("TODO_PKEY", _
				mytableTODO.PKEYColumn, Nothing, Nothing)
			Me.Columns.Add(Me._TODO_PKEYColumn)

			' From here on each lookup table contributes its VALUE family. AKTSTATUS, FEGRUBER and
			' PRIORITAET each give five: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
			' VALUEQMODE. AKTSTATUSUSER and AUFWANDUSER add VALUE1 to VALUE3 for eight each, and
			' KATEG adds VALUE1 to VALUE5 for ten.
			Me._AKTSTATUS_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUS_VALUE", _
				mytableAKTSTATUS.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUS_VALUEColumn)

			Me._AKTSTATUS_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUS_VALUEDB", _
				mytableAKTSTATUS.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUS_VALUEDBColumn)

			Me._AKTSTATUS_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUS_VALUEFIC", _
				mytableAKTSTATUS.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUS_VALUEFICColumn)

			Me._AKTSTATUS_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUS_VALUEINFOCONDPARAM", _
				mytableAKTSTATUS.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUS_VALUEINFOCONDPARAMColumn)

			Me._AKTSTATUS_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUS_VALUEQMODE", _
				mytableAKTSTATUS.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUS_VALUEQMODEColumn)

			' Key AKTSTATUSUSER with source VALUE2Column yields the name AKTSTATUSUSER_VALUE2 in
			' the field _AKTSTATUSUSER_VALUE2Column. Because every name carries its table key as
			' prefix, the identically named VALUE columns of different tables get distinct names
			' in Columns.
			Me._AKTSTATUSUSER_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUSUSER_VALUE", _
				mytableAKTSTATUSUSER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUSUSER_VALUEColumn)

			Me._AKTSTATUSUSER_VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUSUSER_VALUE1", _
				mytableAKTSTATUSUSER.VALUE1Column, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUSUSER_VALUE1Column)

			Me._AKTSTATUSUSER_VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUSUSER_VALUE2", _
				mytableAKTSTATUSUSER.VALUE2Column, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUSUSER_VALUE2Column)

			Me._AKTSTATUSUSER_VALUE3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUSUSER_VALUE3", _
				mytableAKTSTATUSUSER.VALUE3Column, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUSUSER_VALUE3Column)

			Me._AKTSTATUSUSER_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUSUSER_VALUEDB", _
				mytableAKTSTATUSUSER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUSUSER_VALUEDBColumn)

			Me._AKTSTATUSUSER_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUSUSER_VALUEFIC", _
				mytableAKTSTATUSUSER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUSUSER_VALUEFICColumn)

			Me._AKTSTATUSUSER_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUSUSER_VALUEINFOCONDPARAM", _
				mytableAKTSTATUSUSER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUSUSER_VALUEINFOCONDPARAMColumn)

			Me._AKTSTATUSUSER_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTSTATUSUSER_VALUEQMODE", _
				mytableAKTSTATUSUSER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AKTSTATUSUSER_VALUEQMODEColumn)

			' AUFWANDUSER has the same eight suffixes as AKTSTATUSUSER; only the name prefix, the
			' field and the mytable variable differ. When copying a block between them, all three
			' must be changed, or a wrapper ends up bound to the wrong table.
			Me._AUFWANDUSER_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AUFWANDUSER_VALUE", _
				mytableAUFWANDUSER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AUFWANDUSER_VALUEColumn)

			Me._AUFWANDUSER_VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AUFWANDUSER_VALUE1", _
				mytableAUFWANDUSER.VALUE1Column, Nothing, Nothing)
			Me.Columns.Add(Me._AUFWANDUSER_VALUE1Column)

			Me._AUFWANDUSER_VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AUFWANDUSER_VALUE2", _
				mytableAUFWANDUSER.VALUE2Column, Nothing, Nothing)
			Me.Columns.Add(Me._AUFWANDUSER_VALUE2Column)

			Me._AUFWANDUSER_VALUE3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AUFWANDUSER_VALUE3", _
				mytableAUFWANDUSER.VALUE3Column, Nothing, Nothing)
			Me.Columns.Add(Me._AUFWANDUSER_VALUE3Column)

			Me._AUFWANDUSER_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AUFWANDUSER_VALUEDB", _
				mytableAUFWANDUSER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AUFWANDUSER_VALUEDBColumn)

			Me._AUFWANDUSER_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AUFWANDUSER_VALUEFIC", _
				mytableAUFWANDUSER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AUFWANDUSER_VALUEFICColumn)

			Me._AUFWANDUSER_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AUFWANDUSER_VALUEINFOCONDPARAM", _
				mytableAUFWANDUSER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AUFWANDUSER_VALUEINFOCONDPARAMColumn)

			Me._AUFWANDUSER_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("AUFWANDUSER_VALUEQMODE", _
				mytableAUFWANDUSER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._AUFWANDUSER_VALUEQMODEColumn)

			' This block reads from mytableFEGRUBER, the nested table type cast above, and has
			' only the five base VALUE columns, without VALUE1 to VALUE3.
			Me._FEGRUBER_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRUBER_VALUE", _
				mytableFEGRUBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._FEGRUBER_VALUEColumn)

			Me._FEGRUBER_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEDB", _
				mytableFEGRUBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._FEGRUBER_VALUEDBColumn)

			Me._FEGRUBER_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEFIC", _
				mytableFEGRUBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._FEGRUBER_VALUEFICColumn)

			Me._FEGRUBER_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEINFOCONDPARAM", _
				mytableFEGRUBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._FEGRUBER_VALUEINFOCONDPARAMColumn)

			Me._FEGRUBER_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEQMODE", _
				mytableFEGRUBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._FEGRUBER_VALUEQMODEColumn)

			' KATEG is the widest lookup block, with ten wrappers, because it also carries VALUE1
			' through VALUE5.
			Me._KATEG_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEG_VALUE", _
				mytableKATEG.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._KATEG_VALUEColumn)

			Me._KATEG_VALUE1Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEG_VALUE1", _
				mytableKATEG.VALUE1Column, Nothing, Nothing)
			Me.Columns.Add(Me._KATEG_VALUE1Column)

			Me._KATEG_VALUE2Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEG_VALUE2", _
				mytableKATEG.VALUE2Column, Nothing, Nothing)
			Me.Columns.Add(Me._KATEG_VALUE2Column)

			Me._KATEG_VALUE3Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEG_VALUE3", _
				mytableKATEG.VALUE3Column, Nothing, Nothing)
			Me.Columns.Add(Me._KATEG_VALUE3Column)

			Me._KATEG_VALUE4Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEG_VALUE4", _
				mytableKATEG.VALUE4Column, Nothing, Nothing)
			Me.Columns.Add(Me._KATEG_VALUE4Column)

			Me._KATEG_VALUE5Column = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEG_VALUE5", _
				mytableKATEG.VALUE5Column, Nothing, Nothing)
			Me.Columns.Add(Me._KATEG_VALUE5Column)

			Me._KATEG_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEG_VALUEDB", _
				mytableKATEG.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._KATEG_VALUEDBColumn)

			Me._KATEG_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEG_VALUEFIC", _
				mytableKATEG.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._KATEG_VALUEFICColumn)

			Me._KATEG_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEG_VALUEINFOCONDPARAM", _
				mytableKATEG.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._KATEG_VALUEINFOCONDPARAMColumn)

			Me._KATEG_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEG_VALUEQMODE", _
				mytableKATEG.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._KATEG_VALUEQMODEColumn)

			' PRIORITAET closes the method. Its five wrappers are the last added, at positions 51
			' to 55 among the columns this method appends, counting from 1 after 14 + 5 + 8 + 8 +
			' 5 + 10 = 50 earlier ones.
			Me._PRIORITAET_VALUEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PRIORITAET_VALUE", _
				mytablePRIORITAET.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._PRIORITAET_VALUEColumn)

			Me._PRIORITAET_VALUEDBColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PRIORITAET_VALUEDB", _
				mytablePRIORITAET.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._PRIORITAET_VALUEDBColumn)

			Me._PRIORITAET_VALUEFICColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PRIORITAET_VALUEFIC", _
				mytablePRIORITAET.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._PRIORITAET_VALUEFICColumn)

			Me._PRIORITAET_VALUEINFOCONDPARAMColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PRIORITAET_VALUEINFOCONDPARAM", _
				mytablePRIORITAET.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._PRIORITAET_VALUEINFOCONDPARAMColumn)

			Me._PRIORITAET_VALUEQMODEColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("PRIORITAET_VALUEQMODE", _
				mytablePRIORITAET.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._PRIORITAET_VALUEQMODEColumn)

		End Sub

#End Region

#Region "Typisierte View-Spalten"

#End Region

	End Class

End Namespace
