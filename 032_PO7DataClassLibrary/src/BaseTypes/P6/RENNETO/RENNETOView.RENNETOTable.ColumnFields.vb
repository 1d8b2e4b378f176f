' Describes the columns of the RENNETO table and adds five string columns to RENNETOView, each
' built over a VALUE column of the UZ table. The nested RENNETOTable declares its typed columns as
' read-only fields. Its constructor passes the name RENNETO to the base, then calls AddColumns and
' then InitClass. The view's InitClass override looks up the UZ table in _Tables, creates the
' UZ_VALUE1 to UZ_VALUE5 columns and adds them to Columns before running the base initialization.
' The read-only properties then return those columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.RENNETO
Partial Public Class RENNETOView
	Inherits ObroFen.Data.Specialized.ModelView

	'MESYVIEW: UZ
	'SPEZFIELD :  UZ_VALUE1Column  .   -  .      VALUE1Column  .    A  .      RENNETOViewName  .      UZ  .      VALUE1  .
	'SPEZFIELD :  UZ_VALUE2Column  .   -  .      VALUE2Column  .    A  .      RENNETOViewName  .      UZ  .      VALUE2  .
	'SPEZFIELD :  UZ_VALUE3Column  .   -  .      VALUE3Column  .    A  .      RENNETOViewName  .      UZ  .      VALUE3  .
	'SPEZFIELD :  UZ_VALUE4Column  .   -  .      VALUE4Column  .    A  .      RENNETOViewName  .      UZ  .      VALUE4  .
	'SPEZFIELD :  UZ_VALUE5Column  .   -  .      VALUE5Column  .    A  .      RENNETOViewName  .      UZ  .      VALUE5  .

	Partial Public Class RENNETOTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' PKEY is the only column marked IsPKey; every other column is created with just its name
		''' and a generic value type.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly DATUMÄN1Column As New ModelColumn(Of Date)("DATUMÄN1")
		Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1")
		Public ReadOnly DATUMÄN2Column As New ModelColumn(Of Date)("DATUMÄN2")
		Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2")
		Public ReadOnly DATUMÄN3Column As New ModelColumn(Of Date)("DATUMÄN3")
		Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3")
		Public ReadOnly DATUMZUColumn As New ModelColumn(Of Date)("DATUMZU")
		Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU")
		Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
		Public ReadOnly BEZDATSEGColumn As New ModelColumn(Of String)("BEZDATSEG")
		Public ReadOnly RGEINGNRColumn As New ModelColumn(Of String)("RGEINGNR")
		Public ReadOnly RGDATUMColumn As New ModelColumn(Of Date)("RGDATUM")
		Public ReadOnly ZHLFAELLDTColumn As New ModelColumn(Of Date)("ZHLFAELLDT")
		Public ReadOnly BRUTTOAUFTColumn As New ModelColumn(Of Integer)("BRUTTOAUFT")
		''' <summary>
		''' The rate and factor columns carry Double, while amount columns such as BEAZT,
		''' STUNDENSATZ and KSLBETRAG carry Decimal; the generic argument fixes the value type of
		''' each column.
		''' </summary>
		Public ReadOnly KURSNACHEUROColumn As New ModelColumn(Of Double)("KURSNACHEURO")
		Public ReadOnly KURSVONEUROColumn As New ModelColumn(Of Double)("KURSVONEURO")
		Public ReadOnly FAKTORNACHEUROColumn As New ModelColumn(Of Double)("FAKTORNACHEURO")
		Public ReadOnly FAKTORVONEUROColumn As New ModelColumn(Of Double)("FAKTORVONEURO")
		Public ReadOnly BEAZTColumn As New ModelColumn(Of Decimal)("BEAZT")
		Public ReadOnly STUNDENSATZColumn As New ModelColumn(Of Decimal)("STUNDENSATZ")
		Public ReadOnly KSLBETRAGColumn As New ModelColumn(Of Decimal)("KSLBETRAG")
		Public ReadOnly ISMUSTERMASKEColumn As New ModelColumn(Of Integer)("ISMUSTERMASKE")
		Public ReadOnly ANSICHTJ03KURZColumn As New ModelColumn(Of Integer)("ANSICHTJ03KURZ")
		Public ReadOnly LEISTARTColumn As New ModelColumn(Of String)("LEISTART")
		Public ReadOnly USTBETRColumn As New ModelColumn(Of Integer)("USTBETR")
		Public ReadOnly ZHLVERANLDTColumn As New ModelColumn(Of Date)("ZHLVERANLDT")
		Public ReadOnly WBELASTENColumn As New ModelColumn(Of Integer)("WBELASTEN")
		Public ReadOnly WBELASTETColumn As New ModelColumn(Of Integer)("WBELASTET")
		Public ReadOnly NICHTWBELASTENColumn As New ModelColumn(Of Integer)("NICHTWBELASTEN")
		Public ReadOnly WBELASTENDTColumn As New ModelColumn(Of Date)("WBELASTENDT")
		Public ReadOnly WBELASTETDTColumn As New ModelColumn(Of Date)("WBELASTETDT")
		Public ReadOnly WBELNETTOColumn As New ModelColumn(Of Decimal)("WBELNETTO")
		Public ReadOnly WBELMWSTColumn As New ModelColumn(Of Decimal)("WBELMWST")
		Public ReadOnly WBELBRUTTOColumn As New ModelColumn(Of Decimal)("WBELBRUTTO")
		Public ReadOnly BEMERKUNGColumn As New ModelColumn(Of String)("BEMERKUNG")
		Public ReadOnly ZHLVERANLColumn As New ModelColumn(Of Integer)("ZHLVERANL")
		Public ReadOnly TAXKYColumn As New ModelColumn(Of String)("TAXKY")
		Public ReadOnly STORNOColumn As New ModelColumn(Of Integer)("STORNO")
		Public ReadOnly STORNIERTColumn As New ModelColumn(Of Integer)("STORNIERT")
		Public ReadOnly STOBEZPKEYColumn As New ModelColumn(Of String)("STOBEZPKEY")
		Public ReadOnly BANKSPESENColumn As New ModelColumn(Of Decimal)("BANKSPESEN")
		Public ReadOnly ISDEAKTIVColumn As New ModelColumn(Of Integer)("ISDEAKTIV")
		Public ReadOnly AUSTEILKOSColumn As New ModelColumn(Of Integer)("AUSTEILKOS")
		''' <summary>
		''' RGDATUMVORG carries a String, unlike RGDATUM, which is a Date column.
		''' </summary>
		Public ReadOnly RGDATUMVORGColumn As New ModelColumn(Of String)("RGDATUMVORG")
		Public ReadOnly AUSTEILVAKTEColumn As New ModelColumn(Of Integer)("AUSTEILVAKTE")

		''' <summary>
		''' Being Protected, this constructor can be called only from this type or a derived one. VB
		''' runs the field initializers above right after MyBase.New, so every column field is
		''' already set when AddColumns and InitClass are called.
		''' </summary>
		Protected Sub New()
			MyBase.New("RENNETO")
			AddColumns()
			InitClass()
		End Sub

	End Class

	''' <summary>
	''' Overrides the base row type so this view reports RENNETORowView as the type of its rows.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(RENNETORowView)
		End Get
	End Property

	''' <summary>
	''' Each UZ_VALUE property returns the column that InitClass stored in its field, which is the
	''' same object InitClass added to Columns.
	''' </summary>
	Public ReadOnly Property UZ_VALUE1Column As ModelColumn(Of String, String)
		Get
			Return _UZ_VALUE1Column
		End Get
	End Property

	Public ReadOnly Property UZ_VALUE2Column As ModelColumn(Of String, String)
		Get
			Return _UZ_VALUE2Column
		End Get
	End Property

	Public ReadOnly Property UZ_VALUE3Column As ModelColumn(Of String, String)
		Get
			Return _UZ_VALUE3Column
		End Get
	End Property

	Public ReadOnly Property UZ_VALUE4Column As ModelColumn(Of String, String)
		Get
			Return _UZ_VALUE4Column
		End Get
	End Property

	Public ReadOnly Property UZ_VALUE5Column As ModelColumn(Of String, String)
		Get
			Return _UZ_VALUE5Column
		End Get
	End Property

	Protected Overrides Sub InitClass(ByVal populateColumns As Boolean, ByVal rowState As DataViewRowState)
		' The entry under the key UZ must be a UZTable, because its VALUE1 to VALUE5 columns are
		' read below.
		Dim spezTable As UZTable = _Tables.Value("UZ")

		' Each view column gets its own name, UZ_VALUEn, and the matching UZ column; all five pass
		' Nothing for the last two arguments.
		_UZ_VALUE1Column = New ModelColumn(Of String, String)("UZ_VALUE1", spezTable.VALUE1Column, Nothing, Nothing)
		Columns.Add(_UZ_VALUE1Column)

		_UZ_VALUE2Column = New ModelColumn(Of String, String)("UZ_VALUE2", spezTable.VALUE2Column, Nothing, Nothing)
		Columns.Add(_UZ_VALUE2Column)

		_UZ_VALUE3Column = New ModelColumn(Of String, String)("UZ_VALUE3", spezTable.VALUE3Column, Nothing, Nothing)
		Columns.Add(_UZ_VALUE3Column)

		_UZ_VALUE4Column = New ModelColumn(Of String, String)("UZ_VALUE4", spezTable.VALUE4Column, Nothing, Nothing)
		Columns.Add(_UZ_VALUE4Column)

		_UZ_VALUE5Column = New ModelColumn(Of String, String)("UZ_VALUE5", spezTable.VALUE5Column, Nothing, Nothing)
		Columns.Add(_UZ_VALUE5Column)

		' The base initialization is called last, so it runs with the five UZ columns already in
		' Columns; populateColumns and rowState are passed through unchanged.
		MyBase.InitClass(populateColumns, rowState)
	End Sub

End Class
End Namespace
