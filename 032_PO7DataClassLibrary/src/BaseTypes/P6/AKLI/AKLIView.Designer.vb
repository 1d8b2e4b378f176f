Option Explicit On
Option Infer Off
Option Strict On

Imports PatConstants

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

#Disable Warning CA1822
#Disable Warning IDE0003 ' P7-2136 Do not comment in Designer sections...
#Disable Warning BC42105, BC42106 'yes we want to return something from a Function!

Namespace BaseTypes.P6.AKLI


	Partial Public Class AKLIView
		Inherits Global.ObroFen.Data.Specialized.ModelView

#Region "View columns"

		Protected _AKLI_ANSICHTBASISColumn As ModelColumn(Of Integer, Integer)
		Protected _AKLI_BEMERKUNGColumn As ModelColumn(Of String, String)
		Protected _AKLI_BEZDATSEGColumn As ModelColumn(Of String, String)
		Protected _AKLI_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected _AKLI_DATUMÄN1Column As ModelColumn(Of Date, Date)
		Protected _AKLI_DATUMÄN2Column As ModelColumn(Of Date, Date)
		Protected _AKLI_DATUMÄN3Column As ModelColumn(Of Date, Date)
		Protected _AKLI_DATUMZUColumn As ModelColumn(Of Date, Date)
		Protected _AKLI_ERLBEAColumn As ModelColumn(Of String, String)
		Protected _AKLI_ERLDATColumn As ModelColumn(Of Date, Date)
		Protected _AKLI_ERLEDIGTColumn As ModelColumn(Of Integer, Integer)
		Protected _AKLI_FORTSCHRITTColumn As ModelColumn(Of Decimal, Decimal)
		Protected _AKLI_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
		Protected _AKLI_ISTZEITColumn As ModelColumn(Of Decimal, Decimal)
		Protected _AKLI_NOTIZDATUMColumn As ModelColumn(Of Date, Date)
		Protected _AKLI_PKEYColumn As ModelColumn(Of String, String)
		Protected _AKLI_SOLLZEITColumn As ModelColumn(Of Decimal, Decimal)
		Protected _AKLI_STARTTERMINColumn As ModelColumn(Of Date, Date)
		Protected _AKLI_STICHWORTColumn As ModelColumn(Of String, String)
		Protected _AKLI_TERMINColumn As ModelColumn(Of Date, Date)
		Protected _AKLI_USERÄN1Column As ModelColumn(Of String, String)
		Protected _AKLI_USERÄN2Column As ModelColumn(Of String, String)
		Protected _AKLI_USERÄN3Column As ModelColumn(Of String, String)
		Protected _AKLI_USERZUColumn As ModelColumn(Of String, String)
		Protected _AKLI_VORTERMINColumn As ModelColumn(Of Date, Date)
		Protected _ANLASS_VALUEColumn As ModelColumn(Of String, String)
		Protected _ANLASS_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _ANLASS_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ANLASS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ANLASS_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _STATUS_VALUEColumn As ModelColumn(Of String, String)
		Protected _STATUS_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _STATUS_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _VERSCHIEBBARKEIT_VALUEColumn As ModelColumn(Of String, String)
		Protected _VERSCHIEBBARKEIT_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _VERSCHIEBBARKEIT_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _VERSCHIEBBARKEIT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _VERSCHIEBBARKEIT_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _VERWART_VALUEColumn As ModelColumn(Of String, String)
		Protected _VERWART_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _VERWART_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _VERWART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _VERWART_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#Region "View construction"
		Public Sub New(document As AKLIDocument)
			Me.New(New AKLITable(document))
		End Sub

		Public Sub New(mt As AKLITable)
			MyBase.New("AKLI", mt)
		End Sub

		Public Sub New(parentRow As AKLIRowView, relation As ModelRelation)
			MyBase.New("AKLI", parentRow, relation)
		End Sub

		Public Sub New(parentRow As AKLITable.AKLIRow, relation As ModelRelation)
			MyBase.New("AKLI", parentRow, relation)
		End Sub

		Protected Overrides Sub CreateColumns()
			Dim tableAKLI As AKLITable = DirectCast(_tables.Value("AKLI"), AKLITable)
			Dim tableANLASS As ANLASSTable = DirectCast(_tables.Value("ANLASS"), ANLASSTable)
			Dim tableSTATUS As STATUSTable = DirectCast(_tables.Value("STATUS"), STATUSTable)
			Dim tableVERSCHIEBBARKEIT As VERSCHIEBBARKEITTable = DirectCast(_tables.Value("VERSCHIEBBARKEIT"), VERSCHIEBBARKEITTable)
			Dim tableVERWART As VERWARTTable = DirectCast(_tables.Value("VERWART"), VERWARTTable)

			_AKLI_ANSICHTBASISColumn = New ModelColumn(Of Integer, Integer)("AKLI_ANSICHTBASIS", tableAKLI.ANSICHTBASISColumn, Nothing, 0)
			Columns.Add(_AKLI_ANSICHTBASISColumn)
			_AKLI_BEMERKUNGColumn = New ModelColumn(Of String, String)("AKLI_BEMERKUNG", tableAKLI.BEMERKUNGColumn, Nothing, Nothing)
			Columns.Add(_AKLI_BEMERKUNGColumn)
			_AKLI_BEZDATSEGColumn = New ModelColumn(Of String, String)("AKLI_BEZDATSEG", tableAKLI.BEZDATSEGColumn, Nothing, Nothing)
			Columns.Add(_AKLI_BEZDATSEGColumn)
			_AKLI_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("AKLI_BEZEICHNUNG", tableAKLI.BEZEICHNUNGColumn, Nothing, Nothing)
			Columns.Add(_AKLI_BEZEICHNUNGColumn)
			_AKLI_DATUMÄN1Column = New ModelColumn(Of Date, Date)("AKLI_DATUMÄN1", tableAKLI.DATUMÄN1Column, Nothing, Date.MinValue)
			Columns.Add(_AKLI_DATUMÄN1Column)
			_AKLI_DATUMÄN2Column = New ModelColumn(Of Date, Date)("AKLI_DATUMÄN2", tableAKLI.DATUMÄN2Column, Nothing, Date.MinValue)
			Columns.Add(_AKLI_DATUMÄN2Column)
			_AKLI_DATUMÄN3Column = New ModelColumn(Of Date, Date)("AKLI_DATUMÄN3", tableAKLI.DATUMÄN3Column, Nothing, Date.MinValue)
			Columns.Add(_AKLI_DATUMÄN3Column)
			_AKLI_DATUMZUColumn = New ModelColumn(Of Date, Date)("AKLI_DATUMZU", tableAKLI.DATUMZUColumn, Nothing, Date.MinValue)
			Columns.Add(_AKLI_DATUMZUColumn)
			_AKLI_ERLBEAColumn = New ModelColumn(Of String, String)("AKLI_ERLBEA", tableAKLI.ERLBEAColumn, Nothing, Nothing)
			Columns.Add(_AKLI_ERLBEAColumn)
			_AKLI_ERLDATColumn = New ModelColumn(Of Date, Date)("AKLI_ERLDAT", tableAKLI.ERLDATColumn, Nothing, Date.MinValue)
			Columns.Add(_AKLI_ERLDATColumn)
			_AKLI_ERLEDIGTColumn = New ModelColumn(Of Integer, Integer)("AKLI_ERLEDIGT", tableAKLI.ERLEDIGTColumn, Nothing, 0)
			Columns.Add(_AKLI_ERLEDIGTColumn)
			_AKLI_FORTSCHRITTColumn = New ModelColumn(Of Decimal, Decimal)("AKLI_FORTSCHRITT", tableAKLI.FORTSCHRITTColumn, Nothing, 0D)
			Columns.Add(_AKLI_FORTSCHRITTColumn)
			_AKLI_ISMUSTERMASKEColumn = New ModelColumn(Of Integer, Integer)("AKLI_ISMUSTERMASKE", tableAKLI.ISMUSTERMASKEColumn, Nothing, 0)
			Columns.Add(_AKLI_ISMUSTERMASKEColumn)
			_AKLI_ISTZEITColumn = New ModelColumn(Of Decimal, Decimal)("AKLI_ISTZEIT", tableAKLI.ISTZEITColumn, Nothing, 0D)
			Columns.Add(_AKLI_ISTZEITColumn)
			_AKLI_NOTIZDATUMColumn = New ModelColumn(Of Date, Date)("AKLI_NOTIZDATUM", tableAKLI.NOTIZDATUMColumn, Nothing, Date.MinValue)
			Columns.Add(_AKLI_NOTIZDATUMColumn)
			_AKLI_PKEYColumn = New ModelColumn(Of String, String)("AKLI_PKEY", tableAKLI.PKEYColumn, Nothing, Nothing)
			Columns.Add(_AKLI_PKEYColumn)
			_AKLI_SOLLZEITColumn = New ModelColumn(Of Decimal, Decimal)("AKLI_SOLLZEIT", tableAKLI.SOLLZEITColumn, Nothing, 0D)
			Columns.Add(_AKLI_SOLLZEITColumn)
			_AKLI_STARTTERMINColumn = New ModelColumn(Of Date, Date)("AKLI_STARTTERMIN", tableAKLI.STARTTERMINColumn, Nothing, Date.MinValue)
			Columns.Add(_AKLI_STARTTERMINColumn)
			_AKLI_STICHWORTColumn = New ModelColumn(Of String, String)("AKLI_STICHWORT", tableAKLI.STICHWORTColumn, Nothing, Nothing)
			Columns.Add(_AKLI_STICHWORTColumn)
			_AKLI_TERMINColumn = New ModelColumn(Of Date, Date)("AKLI_TERMIN", tableAKLI.TERMINColumn, Nothing, Date.MinValue)
			Columns.Add(_AKLI_TERMINColumn)
			_AKLI_USERÄN1Column = New ModelColumn(Of String, String)("AKLI_USERÄN1", tableAKLI.USERÄN1Column, Nothing, Nothing)
			Columns.Add(_AKLI_USERÄN1Column)
			_AKLI_USERÄN2Column = New ModelColumn(Of String, String)("AKLI_USERÄN2", tableAKLI.USERÄN2Column, Nothing, Nothing)
			Columns.Add(_AKLI_USERÄN2Column)
			_AKLI_USERÄN3Column = New ModelColumn(Of String, String)("AKLI_USERÄN3", tableAKLI.USERÄN3Column, Nothing, Nothing)
			Columns.Add(_AKLI_USERÄN3Column)
			_AKLI_USERZUColumn = New ModelColumn(Of String, String)("AKLI_USERZU", tableAKLI.USERZUColumn, Nothing, Nothing)
			Columns.Add(_AKLI_USERZUColumn)
			_AKLI_VORTERMINColumn = New ModelColumn(Of Date, Date)("AKLI_VORTERMIN", tableAKLI.VORTERMINColumn, Nothing, Date.MinValue)
			Columns.Add(_AKLI_VORTERMINColumn)
			_ANLASS_VALUEColumn = New ModelColumn(Of String, String)("ANLASS_VALUE", tableANLASS.VALUEColumn, Nothing, Nothing)
			Columns.Add(_ANLASS_VALUEColumn)
			_ANLASS_VALUEDBColumn = New ModelColumn(Of String, String)("ANLASS_VALUEDB", tableANLASS.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_ANLASS_VALUEDBColumn)
			_ANLASS_VALUEFICColumn = New ModelColumn(Of String, String)("ANLASS_VALUEFIC", tableANLASS.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_ANLASS_VALUEFICColumn)
			_ANLASS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANLASS_VALUEINFOCONDPARAM", tableANLASS.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_ANLASS_VALUEINFOCONDPARAMColumn)
			_ANLASS_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANLASS_VALUEQMODE", tableANLASS.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_ANLASS_VALUEQMODEColumn)
			_STATUS_VALUEColumn = New ModelColumn(Of String, String)("STATUS_VALUE", tableSTATUS.VALUEColumn, Nothing, Nothing)
			Columns.Add(_STATUS_VALUEColumn)
			_STATUS_VALUEDBColumn = New ModelColumn(Of String, String)("STATUS_VALUEDB", tableSTATUS.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_STATUS_VALUEDBColumn)
			_STATUS_VALUEFICColumn = New ModelColumn(Of String, String)("STATUS_VALUEFIC", tableSTATUS.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_STATUS_VALUEFICColumn)
			_STATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STATUS_VALUEINFOCONDPARAM", tableSTATUS.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_STATUS_VALUEINFOCONDPARAMColumn)
			_STATUS_VALUEQMODEColumn = New ModelColumn(Of String, String)("STATUS_VALUEQMODE", tableSTATUS.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_STATUS_VALUEQMODEColumn)
			_VERSCHIEBBARKEIT_VALUEColumn = New ModelColumn(Of String, String)("VERSCHIEBBARKEIT_VALUE", tableVERSCHIEBBARKEIT.VALUEColumn, Nothing, Nothing)
			Columns.Add(_VERSCHIEBBARKEIT_VALUEColumn)
			_VERSCHIEBBARKEIT_VALUEDBColumn = New ModelColumn(Of String, String)("VERSCHIEBBARKEIT_VALUEDB", tableVERSCHIEBBARKEIT.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_VERSCHIEBBARKEIT_VALUEDBColumn)
			_VERSCHIEBBARKEIT_VALUEFICColumn = New ModelColumn(Of String, String)("VERSCHIEBBARKEIT_VALUEFIC", tableVERSCHIEBBARKEIT.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_VERSCHIEBBARKEIT_VALUEFICColumn)
			_VERSCHIEBBARKEIT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERSCHIEBBARKEIT_VALUEINFOCONDPARAM", tableVERSCHIEBBARKEIT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_VERSCHIEBBARKEIT_VALUEINFOCONDPARAMColumn)
			_VERSCHIEBBARKEIT_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERSCHIEBBARKEIT_VALUEQMODE", tableVERSCHIEBBARKEIT.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_VERSCHIEBBARKEIT_VALUEQMODEColumn)
			_VERWART_VALUEColumn = New ModelColumn(Of String, String)("VERWART_VALUE", tableVERWART.VALUEColumn, Nothing, Nothing)
			Columns.Add(_VERWART_VALUEColumn)
			_VERWART_VALUEDBColumn = New ModelColumn(Of String, String)("VERWART_VALUEDB", tableVERWART.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_VERWART_VALUEDBColumn)
			_VERWART_VALUEFICColumn = New ModelColumn(Of String, String)("VERWART_VALUEFIC", tableVERWART.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_VERWART_VALUEFICColumn)
			_VERWART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERWART_VALUEINFOCONDPARAM", tableVERWART.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_VERWART_VALUEINFOCONDPARAMColumn)
			_VERWART_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERWART_VALUEQMODE", tableVERWART.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_VERWART_VALUEQMODEColumn)
		End Sub
#End Region

#Region "View column properties"
		Public ReadOnly Property AKLI_ANSICHTBASISColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _AKLI_ANSICHTBASISColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_BEMERKUNGColumn As ModelColumn(Of String, String)
			Get
				Return _AKLI_BEMERKUNGColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_BEZDATSEGColumn As ModelColumn(Of String, String)
			Get
				Return _AKLI_BEZDATSEGColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_BEZEICHNUNGColumn As ModelColumn(Of String, String)
			Get
				Return _AKLI_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_DATUMÄN1Column As ModelColumn(Of Date, Date)
			Get
				Return _AKLI_DATUMÄN1Column
			End Get
		End Property

		Public ReadOnly Property AKLI_DATUMÄN2Column As ModelColumn(Of Date, Date)
			Get
				Return _AKLI_DATUMÄN2Column
			End Get
		End Property

		Public ReadOnly Property AKLI_DATUMÄN3Column As ModelColumn(Of Date, Date)
			Get
				Return _AKLI_DATUMÄN3Column
			End Get
		End Property

		Public ReadOnly Property AKLI_DATUMZUColumn As ModelColumn(Of Date, Date)
			Get
				Return _AKLI_DATUMZUColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_ERLBEAColumn As ModelColumn(Of String, String)
			Get
				Return _AKLI_ERLBEAColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_ERLDATColumn As ModelColumn(Of Date, Date)
			Get
				Return _AKLI_ERLDATColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_ERLEDIGTColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _AKLI_ERLEDIGTColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_FORTSCHRITTColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _AKLI_FORTSCHRITTColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _AKLI_ISMUSTERMASKEColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_ISTZEITColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _AKLI_ISTZEITColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_NOTIZDATUMColumn As ModelColumn(Of Date, Date)
			Get
				Return _AKLI_NOTIZDATUMColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_PKEYColumn As ModelColumn(Of String, String)
			Get
				Return _AKLI_PKEYColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_SOLLZEITColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _AKLI_SOLLZEITColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_STARTTERMINColumn As ModelColumn(Of Date, Date)
			Get
				Return _AKLI_STARTTERMINColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_STICHWORTColumn As ModelColumn(Of String, String)
			Get
				Return _AKLI_STICHWORTColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_TERMINColumn As ModelColumn(Of Date, Date)
			Get
				Return _AKLI_TERMINColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_USERÄN1Column As ModelColumn(Of String, String)
			Get
				Return _AKLI_USERÄN1Column
			End Get
		End Property

		Public ReadOnly Property AKLI_USERÄN2Column As ModelColumn(Of String, String)
			Get
				Return _AKLI_USERÄN2Column
			End Get
		End Property

		Public ReadOnly Property AKLI_USERÄN3Column As ModelColumn(Of String, String)
			Get
				Return _AKLI_USERÄN3Column
			End Get
		End Property

		Public ReadOnly Property AKLI_USERZUColumn As ModelColumn(Of String, String)
			Get
				Return _AKLI_USERZUColumn
			End Get
		End Property

		Public ReadOnly Property AKLI_VORTERMINColumn As ModelColumn(Of Date, Date)
			Get
				Return _AKLI_VORTERMINColumn
			End Get
		End Property

		Public ReadOnly Property ANLASS_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _ANLASS_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property ANLASS_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _ANLASS_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property ANLASS_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _ANLASS_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property ANLASS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ANLASS_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property ANLASS_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ANLASS_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _STATUS_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property VERSCHIEBBARKEIT_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _VERSCHIEBBARKEIT_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property VERSCHIEBBARKEIT_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _VERSCHIEBBARKEIT_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property VERSCHIEBBARKEIT_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _VERSCHIEBBARKEIT_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property VERSCHIEBBARKEIT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _VERSCHIEBBARKEIT_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property VERSCHIEBBARKEIT_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _VERSCHIEBBARKEIT_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property VERWART_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _VERWART_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property VERWART_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _VERWART_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property VERWART_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _VERWART_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property VERWART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _VERWART_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property VERWART_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _VERWART_VALUEQMODEColumn
			End Get
		End Property
#End Region

		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New AKLIRowView(Me, DirectCast(innerRow, AKLITable.AKLIRow))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(AKLIRowView)
			End Get
		End Property

		Public Class AKLITable
			Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "Columns"

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
			Public ReadOnly USERÄN1Column As ModelColumn(Of String)
			Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
			Public ReadOnly USERÄN2Column As ModelColumn(Of String)
			Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
			Public ReadOnly USERÄN3Column As ModelColumn(Of String)
			Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
			Public ReadOnly USERZUColumn As ModelColumn(Of String)
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
			Public ReadOnly TERMINColumn As ModelColumn(Of Date)
			Public ReadOnly ERLEDIGTColumn As ModelColumn(Of Integer)
			Public ReadOnly ERLDATColumn As ModelColumn(Of Date)
			Public ReadOnly ERLBEAColumn As ModelColumn(Of String)
			Public ReadOnly BEMERKUNGColumn As ModelColumn(Of String)
			Public ReadOnly BEZDATSEGColumn As ModelColumn(Of String)
			Public ReadOnly STICHWORTColumn As ModelColumn(Of String)
			Public ReadOnly SOLLZEITColumn As ModelColumn(Of Decimal)
			Public ReadOnly ISTZEITColumn As ModelColumn(Of Decimal)
			Public ReadOnly FORTSCHRITTColumn As ModelColumn(Of Decimal)
			Public ReadOnly VORTERMINColumn As ModelColumn(Of Date)
			Public ReadOnly ANSICHTBASISColumn As ModelColumn(Of Integer)
			Public ReadOnly STARTTERMINColumn As ModelColumn(Of Date)
			Public ReadOnly NOTIZDATUMColumn As ModelColumn(Of Date)
			Public ReadOnly ISMUSTERMASKEColumn As ModelColumn(Of Integer)
#End Region

#Region "Construction"
			Protected Sub New()
				MyBase.New("AKLI")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
				USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
				DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
				USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
				DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
				USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
				DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
				USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
				TERMINColumn = New ModelColumn(Of Date)("TERMIN", Date.MinValue)
				ERLEDIGTColumn = New ModelColumn(Of Integer)("ERLEDIGT", 0)
				ERLDATColumn = New ModelColumn(Of Date)("ERLDAT", Date.MinValue)
				ERLBEAColumn = New ModelColumn(Of String)("ERLBEA", Nothing)
				BEMERKUNGColumn = New ModelColumn(Of String)("BEMERKUNG", Nothing)
				BEZDATSEGColumn = New ModelColumn(Of String)("BEZDATSEG", Nothing)
				STICHWORTColumn = New ModelColumn(Of String)("STICHWORT", Nothing)
				SOLLZEITColumn = New ModelColumn(Of Decimal)("SOLLZEIT", 0D)
				ISTZEITColumn = New ModelColumn(Of Decimal)("ISTZEIT", 0D)
				FORTSCHRITTColumn = New ModelColumn(Of Decimal)("FORTSCHRITT", 0D)
				VORTERMINColumn = New ModelColumn(Of Date)("VORTERMIN", Date.MinValue)
				ANSICHTBASISColumn = New ModelColumn(Of Integer)("ANSICHTBASIS", 0)
				STARTTERMINColumn = New ModelColumn(Of Date)("STARTTERMIN", Date.MinValue)
				NOTIZDATUMColumn = New ModelColumn(Of Date)("NOTIZDATUM", Date.MinValue)
				ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0)

				AddColumns()
				InitClass()
			End Sub

			Public Sub New(document As AKLIDocument)
				MyBase.New("AKLI", document)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
				USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
				DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
				USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
				DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
				USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
				DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
				USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
				TERMINColumn = New ModelColumn(Of Date)("TERMIN", Date.MinValue)
				ERLEDIGTColumn = New ModelColumn(Of Integer)("ERLEDIGT", 0)
				ERLDATColumn = New ModelColumn(Of Date)("ERLDAT", Date.MinValue)
				ERLBEAColumn = New ModelColumn(Of String)("ERLBEA", Nothing)
				BEMERKUNGColumn = New ModelColumn(Of String)("BEMERKUNG", Nothing)
				BEZDATSEGColumn = New ModelColumn(Of String)("BEZDATSEG", Nothing)
				STICHWORTColumn = New ModelColumn(Of String)("STICHWORT", Nothing)
				SOLLZEITColumn = New ModelColumn(Of Decimal)("SOLLZEIT", 0D)
				ISTZEITColumn = New ModelColumn(Of Decimal)("ISTZEIT", 0D)
				FORTSCHRITTColumn = New ModelColumn(Of Decimal)("FORTSCHRITT", 0D)
				VORTERMINColumn = New ModelColumn(Of Date)("VORTERMIN", Date.MinValue)
				ANSICHTBASISColumn = New ModelColumn(Of Integer)("ANSICHTBASIS", 0)
				STARTTERMINColumn = New ModelColumn(Of Date)("STARTTERMIN", Date.MinValue)
				NOTIZDATUMColumn = New ModelColumn(Of Date)("NOTIZDATUM", Date.MinValue)
				ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0)

				AddColumns()
				CreateChildTables()

				CreateRelation("AKLI_AKLIST01", Me.Columns.Column("PKEY"), Me.Column("AKLIST01", "REFPKEY"), True)
				CreateRelation("AKLI_AKLIST02", Me.Columns.Column("PKEY"), Me.Column("AKLIST02", "REFPKEY"), True)
				CreateRelation("AKLI_AKLIST03", Me.Columns.Column("PKEY"), Me.Column("AKLIST03", "REFPKEY"), True)
				CreateRelation("AKLI_AKLIST04", Me.Columns.Column("PKEY"), Me.Column("AKLIST04", "REFPKEY"), True)
				CreateRelation("AKLI_AKLIST05", Me.Columns.Column("PKEY"), Me.Column("AKLIST05", "REFPKEY"), True)
				CreateRelation("AKLI_ANLASS", Me.Columns.Column("PKEY"), Me.Column("ANLASS", "REFPKEY"), True)
				CreateRelation("AKLI_STATUS", Me.Columns.Column("PKEY"), Me.Column("STATUS", "REFPKEY"), True)
				CreateRelation("AKLI_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("AKLI_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
				CreateRelation("AKLI_VERSCHIEBBARKEIT", Me.Columns.Column("PKEY"), Me.Column("VERSCHIEBBARKEIT", "REFPKEY"), True)
				CreateRelation("AKLI_VERWART", Me.Columns.Column("PKEY"), Me.Column("VERWART", "REFPKEY"), True)

				InitClass()
			End Sub

			Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
				Return InitClone(New AKLITable())
			End Function

			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(DATUMÄN1Column)
				Columns.Add(USERÄN1Column)
				Columns.Add(DATUMÄN2Column)
				Columns.Add(USERÄN2Column)
				Columns.Add(DATUMÄN3Column)
				Columns.Add(USERÄN3Column)
				Columns.Add(DATUMZUColumn)
				Columns.Add(USERZUColumn)
				Columns.Add(BEZEICHNUNGColumn)
				Columns.Add(TERMINColumn)
				Columns.Add(ERLEDIGTColumn)
				Columns.Add(ERLDATColumn)
				Columns.Add(ERLBEAColumn)
				Columns.Add(BEMERKUNGColumn)
				Columns.Add(BEZDATSEGColumn)
				Columns.Add(STICHWORTColumn)
				Columns.Add(SOLLZEITColumn)
				Columns.Add(ISTZEITColumn)
				Columns.Add(FORTSCHRITTColumn)
				Columns.Add(VORTERMINColumn)
				Columns.Add(ANSICHTBASISColumn)
				Columns.Add(STARTTERMINColumn)
				Columns.Add(NOTIZDATUMColumn)
				Columns.Add(ISMUSTERMASKEColumn)
			End Sub

			Protected Overridable Sub CreateChildTables()
				Dim childTable As Global.ObroFen.Data.ModelTable
				childTable = New AKLIST01View.AKLIST01Table(Me)
				childTable = New AKLIST02View.AKLIST02Table(Me)
				childTable = New AKLIST03View.AKLIST03Table(Me)
				childTable = New AKLIST04View.AKLIST04Table(Me)
				childTable = New AKLIST05View.AKLIST05Table(Me)
				childTable = New ANLASSTable(Me)
				childTable = New STATUSTable(Me)
				childTable = New USERDATAENIDBERTable(Me)
				childTable = New USERDATZUIDBERTable(Me)
				childTable = New VERSCHIEBBARKEITTable(Me)
				childTable = New VERWARTTable(Me)
			End Sub

			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As Global.ObroFen.Data.ModelView
				Return New AKLIView(Me)
			End Function

			Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = Global.ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New AKLIRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(AKLIRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.Root
				End Get
			End Property
#End Region

			Partial Public Class AKLIRow
				Inherits Global.ObroFen.Data.ModelRow

				Public Sub New(table As AKLITable)
					MyBase.New(table)
				End Sub

#Region "Columns"
				Public Property PKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKLITable).PKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, AKLITable).PKEYColumn, value)
					End Set
				End Property

				Public Property DATUMÄN1 As Date
					Get
						Return [Get](Of Date)(DirectCast(_container, AKLITable).DATUMÄN1Column)
					End Get
					Set
						[Set](Of Date)(DirectCast(_container, AKLITable).DATUMÄN1Column, value)
					End Set
				End Property

				Public Property USERÄN1 As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKLITable).USERÄN1Column)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, AKLITable).USERÄN1Column, value)
					End Set
				End Property

				Public Property DATUMÄN2 As Date
					Get
						Return [Get](Of Date)(DirectCast(_container, AKLITable).DATUMÄN2Column)
					End Get
					Set
						[Set](Of Date)(DirectCast(_container, AKLITable).DATUMÄN2Column, value)
					End Set
				End Property

				Public Property USERÄN2 As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKLITable).USERÄN2Column)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, AKLITable).USERÄN2Column, value)
					End Set
				End Property

				Public Property DATUMÄN3 As Date
					Get
						Return [Get](Of Date)(DirectCast(_container, AKLITable).DATUMÄN3Column)
					End Get
					Set
						[Set](Of Date)(DirectCast(_container, AKLITable).DATUMÄN3Column, value)
					End Set
				End Property

				Public Property USERÄN3 As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKLITable).USERÄN3Column)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, AKLITable).USERÄN3Column, value)
					End Set
				End Property

				Public Property DATUMZU As Date
					Get
						Return [Get](Of Date)(DirectCast(_container, AKLITable).DATUMZUColumn)
					End Get
					Set
						[Set](Of Date)(DirectCast(_container, AKLITable).DATUMZUColumn, value)
					End Set
				End Property

				Public Property USERZU As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKLITable).USERZUColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, AKLITable).USERZUColumn, value)
					End Set
				End Property

				Public Property BEZEICHNUNG As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKLITable).BEZEICHNUNGColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, AKLITable).BEZEICHNUNGColumn, value)
					End Set
				End Property

				Public Property TERMIN As Date
					Get
						Return [Get](Of Date)(DirectCast(_container, AKLITable).TERMINColumn)
					End Get
					Set
						[Set](Of Date)(DirectCast(_container, AKLITable).TERMINColumn, value)
					End Set
				End Property

				Public Property ERLEDIGT As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, AKLITable).ERLEDIGTColumn)
					End Get
					Set
						[Set](Of Integer)(DirectCast(_container, AKLITable).ERLEDIGTColumn, value)
					End Set
				End Property

				Public Property ERLDAT As Date
					Get
						Return [Get](Of Date)(DirectCast(_container, AKLITable).ERLDATColumn)
					End Get
					Set
						[Set](Of Date)(DirectCast(_container, AKLITable).ERLDATColumn, value)
					End Set
				End Property

				Public Property ERLBEA As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKLITable).ERLBEAColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, AKLITable).ERLBEAColumn, value)
					End Set
				End Property

				Public Property BEMERKUNG As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKLITable).BEMERKUNGColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, AKLITable).BEMERKUNGColumn, value)
					End Set
				End Property

				Public Property BEZDATSEG As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKLITable).BEZDATSEGColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, AKLITable).BEZDATSEGColumn, value)
					End Set
				End Property

				Public Property STICHWORT As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKLITable).STICHWORTColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, AKLITable).STICHWORTColumn, value)
					End Set
				End Property

				Public Property SOLLZEIT As Decimal
					Get
						Return [Get](Of Decimal)(DirectCast(_container, AKLITable).SOLLZEITColumn)
					End Get
					Set
						[Set](Of Decimal)(DirectCast(_container, AKLITable).SOLLZEITColumn, value)
					End Set
				End Property

				Public Property ISTZEIT As Decimal
					Get
						Return [Get](Of Decimal)(DirectCast(_container, AKLITable).ISTZEITColumn)
					End Get
					Set
						[Set](Of Decimal)(DirectCast(_container, AKLITable).ISTZEITColumn, value)
					End Set
				End Property

				Public Property FORTSCHRITT As Decimal
					Get
						Return [Get](Of Decimal)(DirectCast(_container, AKLITable).FORTSCHRITTColumn)
					End Get
					Set
						[Set](Of Decimal)(DirectCast(_container, AKLITable).FORTSCHRITTColumn, value)
					End Set
				End Property

				Public Property VORTERMIN As Date
					Get
						Return [Get](Of Date)(DirectCast(_container, AKLITable).VORTERMINColumn)
					End Get
					Set
						[Set](Of Date)(DirectCast(_container, AKLITable).VORTERMINColumn, value)
					End Set
				End Property

				Public Property ANSICHTBASIS As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, AKLITable).ANSICHTBASISColumn)
					End Get
					Set
						[Set](Of Integer)(DirectCast(_container, AKLITable).ANSICHTBASISColumn, value)
					End Set
				End Property

				Public Property STARTTERMIN As Date
					Get
						Return [Get](Of Date)(DirectCast(_container, AKLITable).STARTTERMINColumn)
					End Get
					Set
						[Set](Of Date)(DirectCast(_container, AKLITable).STARTTERMINColumn, value)
					End Set
				End Property

				Public Property NOTIZDATUM As Date
					Get
						Return [Get](Of Date)(DirectCast(_container, AKLITable).NOTIZDATUMColumn)
					End Get
					Set
						[Set](Of Date)(DirectCast(_container, AKLITable).NOTIZDATUMColumn, value)
					End Set
				End Property

				Public Property ISMUSTERMASKE As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, AKLITable).ISMUSTERMASKEColumn)
					End Get
					Set
						[Set](Of Integer)(DirectCast(_container, AKLITable).ISMUSTERMASKEColumn, value)
					End Set
				End Property
#End Region

#Region "childtables"

#Region "Subroot AKLI_AKLIST01"

				Default Public ReadOnly Property AKLIST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKLIST01View.AKLIST01Table.AKLIST01Row
					Get
						Dim childTable As AKLIST01View.AKLIST01Table = DirectCast(Me.GetSafeChildTableProperties("AKLIST01"), AKLIST01View.AKLIST01Table)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							AKLIST01_Row = DirectCast(rows(rowIndex), AKLIST01View.AKLIST01Table.AKLIST01Row)
						ElseIf ensureRow Then
							Do
								AKLIST01_Row = DirectCast(childTable.NewRow(), AKLIST01View.AKLIST01Table.AKLIST01Row)
								AKLIST01_Row.PKEY = Guid.NewGuid.ToString("N")
								AKLIST01_Row.REFPKEY = PKEY
								AKLIST01_Row.IDX = rows.Count
								childTable.AddRow(AKLIST01_Row)
							Loop While rows.Count <= rowIndex
						Else
							AKLIST01_Row = Nothing
						End If
					End Get
				End Property

				Public ReadOnly Property AKLIST01_Rows As IEnumerable(Of AKLIST01View.AKLIST01Table.AKLIST01Row)
					Get
						Dim childTable As AKLIST01View.AKLIST01Table = DirectCast(Me.GetSafeChildTableProperties("AKLIST01"), AKLIST01View.AKLIST01Table)
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKLIST01View.AKLIST01Table.AKLIST01Row)()
					End Get
				End Property
#End Region

#Region "Subroot AKLI_AKLIST02"

				Public ReadOnly Property AKLIST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKLIST02View.AKLIST02Table.AKLIST02Row
					Get
						Dim childTable As AKLIST02View.AKLIST02Table = DirectCast(Me.GetSafeChildTableProperties("AKLIST02"), AKLIST02View.AKLIST02Table)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							AKLIST02_Row = DirectCast(rows(rowIndex), AKLIST02View.AKLIST02Table.AKLIST02Row)
						ElseIf ensureRow Then
							Do
								AKLIST02_Row = DirectCast(childTable.NewRow(), AKLIST02View.AKLIST02Table.AKLIST02Row)
								AKLIST02_Row.PKEY = Guid.NewGuid.ToString("N")
								AKLIST02_Row.REFPKEY = PKEY
								AKLIST02_Row.IDX = rows.Count
								childTable.AddRow(AKLIST02_Row)
							Loop While rows.Count <= rowIndex
						Else
							AKLIST02_Row = Nothing
						End If
					End Get
				End Property

				Public ReadOnly Property AKLIST02_Rows As IEnumerable(Of AKLIST02View.AKLIST02Table.AKLIST02Row)
					Get
						Dim childTable As AKLIST02View.AKLIST02Table = DirectCast(Me.GetSafeChildTableProperties("AKLIST02"), AKLIST02View.AKLIST02Table)
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKLIST02View.AKLIST02Table.AKLIST02Row)()
					End Get
				End Property
#End Region

#Region "Subroot AKLI_AKLIST03"

				Public ReadOnly Property AKLIST03_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKLIST03View.AKLIST03Table.AKLIST03Row
					Get
						Dim childTable As AKLIST03View.AKLIST03Table = DirectCast(Me.GetSafeChildTableProperties("AKLIST03"), AKLIST03View.AKLIST03Table)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							AKLIST03_Row = DirectCast(rows(rowIndex), AKLIST03View.AKLIST03Table.AKLIST03Row)
						ElseIf ensureRow Then
							Do
								AKLIST03_Row = DirectCast(childTable.NewRow(), AKLIST03View.AKLIST03Table.AKLIST03Row)
								AKLIST03_Row.PKEY = Guid.NewGuid.ToString("N")
								AKLIST03_Row.REFPKEY = PKEY
								AKLIST03_Row.IDX = rows.Count
								childTable.AddRow(AKLIST03_Row)
							Loop While rows.Count <= rowIndex
						Else
							AKLIST03_Row = Nothing
						End If
					End Get
				End Property

				Public ReadOnly Property AKLIST03_Rows As IEnumerable(Of AKLIST03View.AKLIST03Table.AKLIST03Row)
					Get
						Dim childTable As AKLIST03View.AKLIST03Table = DirectCast(Me.GetSafeChildTableProperties("AKLIST03"), AKLIST03View.AKLIST03Table)
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKLIST03View.AKLIST03Table.AKLIST03Row)()
					End Get
				End Property
#End Region

#Region "Subroot AKLI_AKLIST04"

				Public ReadOnly Property AKLIST04_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKLIST04View.AKLIST04Table.AKLIST04Row
					Get
						Dim childTable As AKLIST04View.AKLIST04Table = DirectCast(Me.GetSafeChildTableProperties("AKLIST04"), AKLIST04View.AKLIST04Table)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							AKLIST04_Row = DirectCast(rows(rowIndex), AKLIST04View.AKLIST04Table.AKLIST04Row)
						ElseIf ensureRow Then
							Do
								AKLIST04_Row = DirectCast(childTable.NewRow(), AKLIST04View.AKLIST04Table.AKLIST04Row)
								AKLIST04_Row.PKEY = Guid.NewGuid.ToString("N")
								AKLIST04_Row.REFPKEY = PKEY
								AKLIST04_Row.IDX = rows.Count
								childTable.AddRow(AKLIST04_Row)
							Loop While rows.Count <= rowIndex
						Else
							AKLIST04_Row = Nothing
						End If
					End Get
				End Property

				Public ReadOnly Property AKLIST04_Rows As IEnumerable(Of AKLIST04View.AKLIST04Table.AKLIST04Row)
					Get
						Dim childTable As AKLIST04View.AKLIST04Table = DirectCast(Me.GetSafeChildTableProperties("AKLIST04"), AKLIST04View.AKLIST04Table)
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKLIST04View.AKLIST04Table.AKLIST04Row)()
					End Get
				End Property
#End Region

#Region "Subroot AKLI_AKLIST05"

				Public ReadOnly Property AKLIST05_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKLIST05View.AKLIST05Table.AKLIST05Row
					Get
						Dim childTable As AKLIST05View.AKLIST05Table = DirectCast(Me.GetSafeChildTableProperties("AKLIST05"), AKLIST05View.AKLIST05Table)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							AKLIST05_Row = DirectCast(rows(rowIndex), AKLIST05View.AKLIST05Table.AKLIST05Row)
						ElseIf ensureRow Then
							Do
								AKLIST05_Row = DirectCast(childTable.NewRow(), AKLIST05View.AKLIST05Table.AKLIST05Row)
								AKLIST05_Row.PKEY = Guid.NewGuid.ToString("N")
								AKLIST05_Row.REFPKEY = PKEY
								AKLIST05_Row.IDX = rows.Count
								childTable.AddRow(AKLIST05_Row)
							Loop While rows.Count <= rowIndex
						Else
							AKLIST05_Row = Nothing
						End If
					End Get
				End Property

				Public ReadOnly Property AKLIST05_Rows As IEnumerable(Of AKLIST05View.AKLIST05Table.AKLIST05Row)
					Get
						Dim childTable As AKLIST05View.AKLIST05Table = DirectCast(Me.GetSafeChildTableProperties("AKLIST05"), AKLIST05View.AKLIST05Table)
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKLIST05View.AKLIST05Table.AKLIST05Row)()
					End Get
				End Property
#End Region

#Region "Subroot AKLI_ANLASS"

				Public ReadOnly Property ANLASS_Row As AKLIView.ANLASSTable.ANLASSRow
					Get
						Dim childTable As AKLIView.ANLASSTable = DirectCast(Me.GetSafeChildTableProperties("ANLASS"), AKLIView.ANLASSTable)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count <> 0 Then
							ANLASS_Row = DirectCast(rows(0), AKLIView.ANLASSTable.ANLASSRow)
						Else
							ANLASS_Row = DirectCast(childTable.NewRow, AKLIView.ANLASSTable.ANLASSRow)
							ANLASS_Row.PKEY = Guid.NewGuid.ToString("N")
							ANLASS_Row.REFPKEY = PKEY
							childTable.AddRow(ANLASS_Row)
						End If
					End Get
				End Property

				Public Property ANLASS As String
					Get
						Return ANLASS_Row.VALUEDB
					End Get
					Set
						With ANLASS_Row
							If Not Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
								.VALUEDB = Value
								' update the description
								.VALUE = Value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property ANLASS_DESC As String
					Get
						Return ANLASS_Row.VALUE
					End Get
				End Property
#End Region

#Region "Subroot AKLI_STATUS"

				Public ReadOnly Property STATUS_Row As AKLIView.STATUSTable.STATUSRow
					Get
						Dim childTable As AKLIView.STATUSTable = DirectCast(Me.GetSafeChildTableProperties("STATUS"), AKLIView.STATUSTable)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count <> 0 Then
							STATUS_Row = DirectCast(rows(0), AKLIView.STATUSTable.STATUSRow)
						Else
							STATUS_Row = DirectCast(childTable.NewRow, AKLIView.STATUSTable.STATUSRow)
							STATUS_Row.PKEY = Guid.NewGuid.ToString("N")
							STATUS_Row.REFPKEY = PKEY
							childTable.AddRow(STATUS_Row)
						End If
					End Get
				End Property

				Public Property STATUS As String
					Get
						Return STATUS_Row.VALUEDB
					End Get
					Set
						With STATUS_Row
							If Not Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
								.VALUEDB = Value
								' update the description
								.VALUE = Value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property STATUS_DESC As String
					Get
						Return STATUS_Row.VALUE
					End Get
				End Property
#End Region

#Region "Subroot AKLI_USERDATAENIDBER"

				Public ReadOnly Property USERDATAENIDBER_Row As AKLIView.USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						Dim childTable As AKLIView.USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), AKLIView.USERDATAENIDBERTable)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count <> 0 Then
							USERDATAENIDBER_Row = DirectCast(rows(0), AKLIView.USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							USERDATAENIDBER_Row = DirectCast(childTable.NewRow, AKLIView.USERDATAENIDBERTable.USERDATAENIDBERRow)
							USERDATAENIDBER_Row.PKEY = Guid.NewGuid.ToString("N")
							USERDATAENIDBER_Row.REFPKEY = PKEY
							childTable.AddRow(USERDATAENIDBER_Row)
						End If
					End Get
				End Property

				Public Property LastModifiedBy As String
					Get
						Return USERDATAENIDBER_Row.VALUEDB
					End Get
					Set
						With USERDATAENIDBER_Row
							If Not Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
								.VALUEDB = Value
								' update the description
								.VALUE = Value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property LastModifiedBy_DESC As String
					Get
						Return USERDATAENIDBER_Row.VALUE
					End Get
				End Property
#End Region

#Region "Subroot AKLI_USERDATZUIDBER"

				Public ReadOnly Property USERDATZUIDBER_Row As AKLIView.USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						Dim childTable As AKLIView.USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), AKLIView.USERDATZUIDBERTable)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count <> 0 Then
							USERDATZUIDBER_Row = DirectCast(rows(0), AKLIView.USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							USERDATZUIDBER_Row = DirectCast(childTable.NewRow, AKLIView.USERDATZUIDBERTable.USERDATZUIDBERRow)
							USERDATZUIDBER_Row.PKEY = Guid.NewGuid.ToString("N")
							USERDATZUIDBER_Row.REFPKEY = PKEY
							childTable.AddRow(USERDATZUIDBER_Row)
						End If
					End Get
				End Property

				Public Property Author As String
					Get
						Return USERDATZUIDBER_Row.VALUEDB
					End Get
					Set
						With USERDATZUIDBER_Row
							If Not Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
								.VALUEDB = Value
								' update the description
								.VALUE = Value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property Author_DESC As String
					Get
						Return USERDATZUIDBER_Row.VALUE
					End Get
				End Property
#End Region

#Region "Subroot AKLI_VERSCHIEBBARKEIT"

				Public ReadOnly Property VERSCHIEBBARKEIT_Row As AKLIView.VERSCHIEBBARKEITTable.VERSCHIEBBARKEITRow
					Get
						Dim childTable As AKLIView.VERSCHIEBBARKEITTable = DirectCast(Me.GetSafeChildTableProperties("VERSCHIEBBARKEIT"), AKLIView.VERSCHIEBBARKEITTable)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count <> 0 Then
							VERSCHIEBBARKEIT_Row = DirectCast(rows(0), AKLIView.VERSCHIEBBARKEITTable.VERSCHIEBBARKEITRow)
						Else
							VERSCHIEBBARKEIT_Row = DirectCast(childTable.NewRow, AKLIView.VERSCHIEBBARKEITTable.VERSCHIEBBARKEITRow)
							VERSCHIEBBARKEIT_Row.PKEY = Guid.NewGuid.ToString("N")
							VERSCHIEBBARKEIT_Row.REFPKEY = PKEY
							childTable.AddRow(VERSCHIEBBARKEIT_Row)
						End If
					End Get
				End Property

				Public Property VERSCHIEBBARKEIT As String
					Get
						Return VERSCHIEBBARKEIT_Row.VALUEDB
					End Get
					Set
						With VERSCHIEBBARKEIT_Row
							If Not Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
								.VALUEDB = Value
								' update the description
								.VALUE = Value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property VERSCHIEBBARKEIT_DESC As String
					Get
						Return VERSCHIEBBARKEIT_Row.VALUE
					End Get
				End Property
#End Region

#Region "Subroot AKLI_VERWART"

				Public ReadOnly Property VERWART_Row As AKLIView.VERWARTTable.VERWARTRow
					Get
						Dim childTable As AKLIView.VERWARTTable = DirectCast(Me.GetSafeChildTableProperties("VERWART"), AKLIView.VERWARTTable)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count <> 0 Then
							VERWART_Row = DirectCast(rows(0), AKLIView.VERWARTTable.VERWARTRow)
						Else
							VERWART_Row = DirectCast(childTable.NewRow, AKLIView.VERWARTTable.VERWARTRow)
							VERWART_Row.PKEY = Guid.NewGuid.ToString("N")
							VERWART_Row.REFPKEY = PKEY
							childTable.AddRow(VERWART_Row)
						End If
					End Get
				End Property

				Public Property VERWART As String
					Get
						Return VERWART_Row.VALUEDB
					End Get
					Set
						With VERWART_Row
							If Not Common.CommonFunctions.Compare.String(.VALUEDB, Value) Then
								.VALUEDB = Value
								' update the description
								.VALUE = Value
							End If
						End With
					End Set
				End Property

				Public ReadOnly Property VERWART_DESC As String
					Get
						Return VERWART_Row.VALUE
					End Get
				End Property
#End Region

#End Region

			End Class

		End Class

		Public Class ANLASSTable
			Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "Columns"

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Construction"
			Protected Sub New()
				MyBase.New("ANLASS")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Sub New(parentTable As AKLITable)
				MyBase.New("ANLASS", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
				Return InitClone(New ANLASSTable())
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

			Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New ANLASSRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(ANLASSRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.SubRoot
				End Get
			End Property
#End Region

			Partial Public Class ANLASSRow
				Inherits Global.ObroFen.Data.ModelRow

				Public Sub New(table As ANLASSTable)
					MyBase.New(table)
				End Sub

#Region "Columns"
				Public Property PKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, ANLASSTable).PKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, ANLASSTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, ANLASSTable).REFPKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, ANLASSTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, ANLASSTable).IDXColumn)
					End Get
					Set
						[Set](Of Integer)(DirectCast(_container, ANLASSTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](Of String)(DirectCast(_container, ANLASSTable).VALUEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, ANLASSTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](Of String)(DirectCast(_container, ANLASSTable).VALUEFICColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, ANLASSTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](Of String)(DirectCast(_container, ANLASSTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, ANLASSTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](Of String)(DirectCast(_container, ANLASSTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, ANLASSTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](Of String)(DirectCast(_container, ANLASSTable).VALUEDBColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, ANLASSTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class

		End Class

		Public Class STATUSTable
			Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "Columns"

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Construction"
			Protected Sub New()
				MyBase.New("STATUS")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Sub New(parentTable As AKLITable)
				MyBase.New("STATUS", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
				Return InitClone(New STATUSTable())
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

			Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New STATUSRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(STATUSRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.SubRoot
				End Get
			End Property
#End Region

			Partial Public Class STATUSRow
				Inherits Global.ObroFen.Data.ModelRow

				Public Sub New(table As STATUSTable)
					MyBase.New(table)
				End Sub

#Region "Columns"
				Public Property PKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, STATUSTable).PKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, STATUSTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, STATUSTable).REFPKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, STATUSTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, STATUSTable).IDXColumn)
					End Get
					Set
						[Set](Of Integer)(DirectCast(_container, STATUSTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](Of String)(DirectCast(_container, STATUSTable).VALUEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, STATUSTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](Of String)(DirectCast(_container, STATUSTable).VALUEFICColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, STATUSTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](Of String)(DirectCast(_container, STATUSTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, STATUSTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](Of String)(DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](Of String)(DirectCast(_container, STATUSTable).VALUEDBColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, STATUSTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class

		End Class

		Public Class VERSCHIEBBARKEITTable
			Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "Columns"

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Construction"
			Protected Sub New()
				MyBase.New("VERSCHIEBBARKEIT")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Sub New(parentTable As AKLITable)
				MyBase.New("VERSCHIEBBARKEIT", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
				Return InitClone(New VERSCHIEBBARKEITTable())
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

			Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New VERSCHIEBBARKEITRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(VERSCHIEBBARKEITRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.SubRoot
				End Get
			End Property
#End Region

			Partial Public Class VERSCHIEBBARKEITRow
				Inherits Global.ObroFen.Data.ModelRow

				Public Sub New(table As VERSCHIEBBARKEITTable)
					MyBase.New(table)
				End Sub

#Region "Columns"
				Public Property PKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).PKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).REFPKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, VERSCHIEBBARKEITTable).IDXColumn)
					End Get
					Set
						[Set](Of Integer)(DirectCast(_container, VERSCHIEBBARKEITTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).VALUEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).VALUEFICColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).VALUEDBColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERSCHIEBBARKEITTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class

		End Class

		Public Class VERWARTTable
			Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "Columns"

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Construction"
			Protected Sub New()
				MyBase.New("VERWART")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Sub New(parentTable As AKLITable)
				MyBase.New("VERWART", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
				Return InitClone(New VERWARTTable())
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

			Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New VERWARTRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(VERWARTRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.SubRoot
				End Get
			End Property
#End Region

			Partial Public Class VERWARTRow
				Inherits Global.ObroFen.Data.ModelRow

				Public Sub New(table As VERWARTTable)
					MyBase.New(table)
				End Sub

#Region "Columns"
				Public Property PKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERWARTTable).PKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERWARTTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERWARTTable).REFPKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERWARTTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, VERWARTTable).IDXColumn)
					End Get
					Set
						[Set](Of Integer)(DirectCast(_container, VERWARTTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERWARTTable).VALUEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERWARTTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERWARTTable).VALUEFICColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERWARTTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERWARTTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERWARTTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERWARTTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERWARTTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](Of String)(DirectCast(_container, VERWARTTable).VALUEDBColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, VERWARTTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class

		End Class

		Public Class USERDATAENIDBERTable
			Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "Columns"

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly IDColumn As ModelColumn(Of String)
			Public ReadOnly IDFICColumn As ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly IDDBColumn As ModelColumn(Of String)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Construction"
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Sub New(parentTable As AKLITable)
				MyBase.New("USERDATAENIDBER", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
				Return InitClone(New USERDATAENIDBERTable())
			End Function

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

			Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.SubRoot
				End Get
			End Property
#End Region

			Partial Public Class USERDATAENIDBERRow
				Inherits Global.ObroFen.Data.ModelRow

				Public Sub New(table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

#Region "Columns"
				Public Property PKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set
						[Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property ID As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class

		End Class

		Public Class USERDATZUIDBERTable
			Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "Columns"

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly IDColumn As ModelColumn(Of String)
			Public ReadOnly IDFICColumn As ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly IDDBColumn As ModelColumn(Of String)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

#Region "Construction"
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Sub New(parentTable As AKLITable)
				MyBase.New("USERDATZUIDBER", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()

			End Sub

			Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable())
			End Function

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

			Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.SubRoot
				End Get
			End Property
#End Region

			Partial Public Class USERDATZUIDBERRow
				Inherits Global.ObroFen.Data.ModelRow

				Public Sub New(table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

#Region "Columns"
				Public Property PKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set
						[Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property ID As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set
						[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region

			End Class

		End Class


#Region "RowView"
		Partial Public Class AKLIRowView
			Inherits ModelRowView

			<Global.System.ComponentModel.DisplayNameAttribute("ANSICHTBASIS")>
			Public Property AKLI_ANSICHTBASIS() As Integer
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_ANSICHTBASISColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(CType(_container, AKLIView).AKLI_ANSICHTBASISColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("BEMERKUNG")>
			Public Property AKLI_BEMERKUNG() As String
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_BEMERKUNGColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).AKLI_BEMERKUNGColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("BEZDATSEG")>
			Public Property AKLI_BEZDATSEG() As String
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_BEZDATSEGColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).AKLI_BEZDATSEGColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("BEZEICHNUNG")>
			Public Property AKLI_BEZEICHNUNG() As String
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_BEZEICHNUNGColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).AKLI_BEZEICHNUNGColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("DATUMÄN1")>
			Public Property AKLI_DATUMÄN1() As Date
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_DATUMÄN1Column)
				End Get
				Set(ByVal value As Date)
					Me.Set(CType(_container, AKLIView).AKLI_DATUMÄN1Column, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("DATUMÄN2")>
			Public Property AKLI_DATUMÄN2() As Date
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_DATUMÄN2Column)
				End Get
				Set(ByVal value As Date)
					Me.Set(CType(_container, AKLIView).AKLI_DATUMÄN2Column, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("DATUMÄN3")>
			Public Property AKLI_DATUMÄN3() As Date
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_DATUMÄN3Column)
				End Get
				Set(ByVal value As Date)
					Me.Set(CType(_container, AKLIView).AKLI_DATUMÄN3Column, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("DATUMZU")>
			Public Property AKLI_DATUMZU() As Date
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_DATUMZUColumn)
				End Get
				Set(ByVal value As Date)
					Me.Set(CType(_container, AKLIView).AKLI_DATUMZUColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("ERLBEA")>
			Public Property AKLI_ERLBEA() As String
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_ERLBEAColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).AKLI_ERLBEAColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("ERLDAT")>
			Public Property AKLI_ERLDAT() As Date
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_ERLDATColumn)
				End Get
				Set(ByVal value As Date)
					Me.Set(CType(_container, AKLIView).AKLI_ERLDATColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("ERLEDIGT")>
			Public Property AKLI_ERLEDIGT() As Integer
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_ERLEDIGTColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(CType(_container, AKLIView).AKLI_ERLEDIGTColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("FORTSCHRITT")>
			Public Property AKLI_FORTSCHRITT() As Decimal
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_FORTSCHRITTColumn)
				End Get
				Set(ByVal value As Decimal)
					Me.Set(CType(_container, AKLIView).AKLI_FORTSCHRITTColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("ISMUSTERMASKE")>
			Public Property AKLI_ISMUSTERMASKE() As Integer
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_ISMUSTERMASKEColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(CType(_container, AKLIView).AKLI_ISMUSTERMASKEColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("ISTZEIT")>
			Public Property AKLI_ISTZEIT() As Decimal
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_ISTZEITColumn)
				End Get
				Set(ByVal value As Decimal)
					Me.Set(CType(_container, AKLIView).AKLI_ISTZEITColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("NOTIZDATUM")>
			Public Property AKLI_NOTIZDATUM() As Date
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_NOTIZDATUMColumn)
				End Get
				Set(ByVal value As Date)
					Me.Set(CType(_container, AKLIView).AKLI_NOTIZDATUMColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("PKEY")>
			Public Property AKLI_PKEY() As String
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).AKLI_PKEYColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("SOLLZEIT")>
			Public Property AKLI_SOLLZEIT() As Decimal
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_SOLLZEITColumn)
				End Get
				Set(ByVal value As Decimal)
					Me.Set(CType(_container, AKLIView).AKLI_SOLLZEITColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("STARTTERMIN")>
			Public Property AKLI_STARTTERMIN() As Date
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_STARTTERMINColumn)
				End Get
				Set(ByVal value As Date)
					Me.Set(CType(_container, AKLIView).AKLI_STARTTERMINColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("STICHWORT")>
			Public Property AKLI_STICHWORT() As String
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_STICHWORTColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).AKLI_STICHWORTColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("TERMIN")>
			Public Property AKLI_TERMIN() As Date
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_TERMINColumn)
				End Get
				Set(ByVal value As Date)
					Me.Set(CType(_container, AKLIView).AKLI_TERMINColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("USERÄN1")>
			Public Property AKLI_USERÄN1() As String
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_USERÄN1Column)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).AKLI_USERÄN1Column, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("USERÄN2")>
			Public Property AKLI_USERÄN2() As String
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_USERÄN2Column)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).AKLI_USERÄN2Column, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("USERÄN3")>
			Public Property AKLI_USERÄN3() As String
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_USERÄN3Column)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).AKLI_USERÄN3Column, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("USERZU")>
			Public Property AKLI_USERZU() As String
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_USERZUColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).AKLI_USERZUColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("VORTERMIN")>
			Public Property AKLI_VORTERMIN() As Date
				Get
					Return Me.Get(CType(_container, AKLIView).AKLI_VORTERMINColumn)
				End Get
				Set(ByVal value As Date)
					Me.Set(CType(_container, AKLIView).AKLI_VORTERMINColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("ANLASS_DESC")>
			Public Property ANLASS_VALUE() As String
				Get
					Return Me.Get(CType(_container, AKLIView).ANLASS_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).ANLASS_VALUEColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("ANLASS")>
			Public Property ANLASS_VALUEDB() As String
				Get
					Return Me.Get(CType(_container, AKLIView).ANLASS_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).ANLASS_VALUEDBColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("ANLASS_VALUEFIC")>
			Public Property ANLASS_VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, AKLIView).ANLASS_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).ANLASS_VALUEFICColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("ANLASS_VALUEINFOCONDPARAM")>
			Public Property ANLASS_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, AKLIView).ANLASS_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).ANLASS_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("ANLASS_VALUEQMODE")>
			Public Property ANLASS_VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, AKLIView).ANLASS_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).ANLASS_VALUEQMODEColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("STATUS_DESC")>
			Public Property STATUS_VALUE() As String
				Get
					Return Me.Get(CType(_container, AKLIView).STATUS_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).STATUS_VALUEColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("STATUS")>
			Public Property STATUS_VALUEDB() As String
				Get
					Return Me.Get(CType(_container, AKLIView).STATUS_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).STATUS_VALUEDBColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("STATUS_VALUEFIC")>
			Public Property STATUS_VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, AKLIView).STATUS_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).STATUS_VALUEFICColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("STATUS_VALUEINFOCONDPARAM")>
			Public Property STATUS_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, AKLIView).STATUS_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).STATUS_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("STATUS_VALUEQMODE")>
			Public Property STATUS_VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, AKLIView).STATUS_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).STATUS_VALUEQMODEColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("VERSCHIEBBARKEIT_DESC")>
			Public Property VERSCHIEBBARKEIT_VALUE() As String
				Get
					Return Me.Get(CType(_container, AKLIView).VERSCHIEBBARKEIT_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).VERSCHIEBBARKEIT_VALUEColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("VERSCHIEBBARKEIT")>
			Public Property VERSCHIEBBARKEIT_VALUEDB() As String
				Get
					Return Me.Get(CType(_container, AKLIView).VERSCHIEBBARKEIT_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).VERSCHIEBBARKEIT_VALUEDBColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("VERSCHIEBBARKEIT_VALUEFIC")>
			Public Property VERSCHIEBBARKEIT_VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, AKLIView).VERSCHIEBBARKEIT_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).VERSCHIEBBARKEIT_VALUEFICColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("VERSCHIEBBARKEIT_VALUEINFOCONDPARAM")>
			Public Property VERSCHIEBBARKEIT_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, AKLIView).VERSCHIEBBARKEIT_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).VERSCHIEBBARKEIT_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("VERSCHIEBBARKEIT_VALUEQMODE")>
			Public Property VERSCHIEBBARKEIT_VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, AKLIView).VERSCHIEBBARKEIT_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).VERSCHIEBBARKEIT_VALUEQMODEColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("VERWART_DESC")>
			Public Property VERWART_VALUE() As String
				Get
					Return Me.Get(CType(_container, AKLIView).VERWART_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).VERWART_VALUEColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("VERWART")>
			Public Property VERWART_VALUEDB() As String
				Get
					Return Me.Get(CType(_container, AKLIView).VERWART_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).VERWART_VALUEDBColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("VERWART_VALUEFIC")>
			Public Property VERWART_VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, AKLIView).VERWART_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).VERWART_VALUEFICColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("VERWART_VALUEINFOCONDPARAM")>
			Public Property VERWART_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, AKLIView).VERWART_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).VERWART_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayNameAttribute("VERWART_VALUEQMODE")>
			Public Property VERWART_VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, AKLIView).VERWART_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AKLIView).VERWART_VALUEQMODEColumn, value)
				End Set
			End Property

		End Class
#End Region

	End Class

End Namespace
#Enable Warning BC42105, BC42106
#Enable Warning IDE0003
#Enable Warning CA1822
