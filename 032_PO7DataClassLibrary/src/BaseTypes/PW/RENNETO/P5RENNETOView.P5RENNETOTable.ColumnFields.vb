Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.RENNETO

	''' <summary>
	''' class to acces the view P5RENNETO
	''' </summary>
	Partial Public Class P5RENNETOView

		Inherits ObroFen.Data.Specialized.ModelView


		Partial Public Class P5RENNETOTable

			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>Class to describe the column PKEY-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column DATUM-ÄN1-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
			''' <summary>Class to describe the column USER-ÄN1-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly USERÄN1Column As ModelColumn(Of String)
			''' <summary>Class to describe the column DATUM-ÄN2-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
			''' <summary>Class to describe the column USER-ÄN2-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly USERÄN2Column As ModelColumn(Of String)
			''' <summary>Class to describe the column DATUM-ÄN3-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
			''' <summary>Class to describe the column USER-ÄN3-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly USERÄN3Column As ModelColumn(Of String)
			''' <summary>Class to describe the column DATUM-ZU-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
			''' <summary>Class to describe the column USER-ZU-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly USERZUColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column BEZEICHNUNG-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column FWSL-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly FWSLColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column RGEINGNR-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly RGEINGNRColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column RGDATUM-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly RGDATUMColumn As ModelColumn(Of Date)
			''' <summary>Class to describe the column ZHLFAELLDT-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly ZHLFAELLDTColumn As ModelColumn(Of Date)
			''' <summary>Class to describe the column EWSL-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly EWSLColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column BRUTTOAUFT-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly BRUTTOAUFTColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column KURSNACHEURO-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly KURSNACHEUROColumn As ModelColumn(Of Double)
			''' <summary>Class to describe the column KURSVONEURO-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly KURSVONEUROColumn As ModelColumn(Of Double)
			''' <summary>Class to describe the column FAKTORNACHEURO-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly FAKTORNACHEUROColumn As ModelColumn(Of Long)
			''' <summary>Class to describe the column FAKTORVONEURO-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly FAKTORVONEUROColumn As ModelColumn(Of Long)
			''' <summary>Class to describe the column BEAZT-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly BEAZTColumn As ModelColumn(Of Decimal)
			''' <summary>Class to describe the column STUNDENSATZ-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly STUNDENSATZColumn As ModelColumn(Of Decimal)
			''' <summary>Class to describe the column KSLBETRAG-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly KSLBETRAGColumn As ModelColumn(Of Decimal)
			''' <summary>Class to describe the column ISMUSTERMASKE-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly ISMUSTERMASKEColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column ANSICHTJ03KURZ-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly ANSICHTJ03KURZColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column LEISTART-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly LEISTARTColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column USTBETR-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly USTBETRColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column ZHLVERANLDT-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly ZHLVERANLDTColumn As ModelColumn(Of Date)
			''' <summary>Class to describe the column ZHLLSTNR-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly ZHLLSTNRColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column WBELASTEN-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly WBELASTENColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column WBELASTET-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly WBELASTETColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column NICHTWBELASTEN-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly NICHTWBELASTENColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column WBELASTENDT-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly WBELASTENDTColumn As ModelColumn(Of Date)
			''' <summary>Class to describe the column WBELASTETDT-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly WBELASTETDTColumn As ModelColumn(Of Date)
			''' <summary>Class to describe the column WBELNETTO-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly WBELNETTOColumn As ModelColumn(Of Decimal)
			''' <summary>Class to describe the column WBELMWST-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly WBELMWSTColumn As ModelColumn(Of Decimal)
			''' <summary>Class to describe the column WBELBRUTTO-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly WBELBRUTTOColumn As ModelColumn(Of Decimal)
			''' <summary>Class to describe the column RGAUSGNR-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly RGAUSGNRColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column BEMERKUNG-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly BEMERKUNGColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column ZHLVERANL-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly ZHLVERANLColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column TAXKY-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly TAXKYColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column STORNO-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly STORNOColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column STORNIERT-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly STORNIERTColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column STOBEZPKEY-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly STOBEZPKEYColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column BANKSPESEN-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly BANKSPESENColumn As ModelColumn(Of Decimal)
			''' <summary>Class to describe the column ISDEAKTIV-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly ISDEAKTIVColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column STATUS-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly STATUSColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column AUSTEILKOS-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly AUSTEILKOSColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column RGDATUMVORG-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly RGDATUMVORGColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column VAKTE-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly VAKTEColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column AUSTEILVAKTE-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly AUSTEILVAKTEColumn As ModelColumn(Of Short)
			''' <summary>Class to describe the column RT_ABRCDART-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly RT_ABRCDARTColumn As ModelColumn(Of String)
			''' <summary>Class to describe the column RT_EWNETTOSUM-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly RT_EWNETTOSUMColumn As ModelColumn(Of Double)
			''' <summary>Class to describe the column RT_EWUSTSUM-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly RT_EWUSTSUMColumn As ModelColumn(Of Double)
			''' <summary>Class to describe the column RT_EWBRUTTOSUM-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly RT_EWBRUTTOSUMColumn As ModelColumn(Of Double)
			''' <summary>Class to describe the column RT_BEAGS-Column in SQL-table P5RENNETO</summary>
			Public ReadOnly RT_BEAGSColumn As ModelColumn(Of Double)


			''' <summary>
			''' Creates the columns of list
			''' </summary>
			Protected Sub New()
				' The base constructor receives the view name "P5RENNETO". Visual Basic requires
				' MyBase.New to be the first statement of the constructor, so the column setup
				' below always runs after the base part exists. The constructor is Protected, so
				' only this class, a derived class or another part of this partial class can
				' create an instance.
				MyBase.New("P5RENNETO")

				' The column fields are ReadOnly, so they can be assigned only in this
				' constructor. A new column needs both a field above and an assignment here. PKEY
				' is the only column with IsPKey set, and the key is held as a String.
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				' The strings passed to ModelColumn keep the umlaut and have no hyphen, unlike the
				' summaries above. Renaming the field does not change the string, and the string
				' does not follow the field name.
				DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
				USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
				DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
				USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
				DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
				USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
				' DATUMZU and USERZU form a fourth date and user pair beside the three numbered ÄN
				' pairs. Each pair is a Date column followed by a String column.
				DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
				USERZUColumn = New ModelColumn(Of String)("USERZU")
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
				FWSLColumn = New ModelColumn(Of String)("FWSL")
				RGEINGNRColumn = New ModelColumn(Of String)("RGEINGNR")
				RGDATUMColumn = New ModelColumn(Of Date)("RGDATUM")
				ZHLFAELLDTColumn = New ModelColumn(Of Date)("ZHLFAELLDT")
				EWSLColumn = New ModelColumn(Of String)("EWSL")
				' BRUTTOAUFT and the other switch-like columns in this list are typed as Short,
				' not Boolean, so a caller reads them as numbers.
				BRUTTOAUFTColumn = New ModelColumn(Of Short)("BRUTTOAUFT")
				' The two rate columns are Double. The two factor columns that follow are Long, so
				' the rate and factor of one direction do not share a type.
				KURSNACHEUROColumn = New ModelColumn(Of Double)("KURSNACHEURO")
				KURSVONEUROColumn = New ModelColumn(Of Double)("KURSVONEURO")
				FAKTORNACHEUROColumn = New ModelColumn(Of Long)("FAKTORNACHEURO")
				FAKTORVONEUROColumn = New ModelColumn(Of Long)("FAKTORVONEURO")
				' BEAZT, STUNDENSATZ and KSLBETRAG are Decimal. A value from them combined with a
				' Double column needs an explicit conversion under Option Strict.
				BEAZTColumn = New ModelColumn(Of Decimal)("BEAZT")
				STUNDENSATZColumn = New ModelColumn(Of Decimal)("STUNDENSATZ")
				KSLBETRAGColumn = New ModelColumn(Of Decimal)("KSLBETRAG")
				ISMUSTERMASKEColumn = New ModelColumn(Of Short)("ISMUSTERMASKE")
				ANSICHTJ03KURZColumn = New ModelColumn(Of Short)("ANSICHTJ03KURZ")
				LEISTARTColumn = New ModelColumn(Of String)("LEISTART")
				USTBETRColumn = New ModelColumn(Of Short)("USTBETR")
				ZHLVERANLDTColumn = New ModelColumn(Of Date)("ZHLVERANLDT")
				ZHLLSTNRColumn = New ModelColumn(Of String)("ZHLLSTNR")
				WBELASTENColumn = New ModelColumn(Of Short)("WBELASTEN")
				WBELASTETColumn = New ModelColumn(Of Short)("WBELASTET")
				NICHTWBELASTENColumn = New ModelColumn(Of Short)("NICHTWBELASTEN")
				WBELASTENDTColumn = New ModelColumn(Of Date)("WBELASTENDT")
				WBELASTETDTColumn = New ModelColumn(Of Date)("WBELASTETDT")
				' WBELNETTO, WBELMWST and WBELBRUTTO are Decimal, while the RT_ sums at the end
				' are Double. Comparing the two sets mixes exact decimal values with binary
				' floating-point values.
				WBELNETTOColumn = New ModelColumn(Of Decimal)("WBELNETTO")
				WBELMWSTColumn = New ModelColumn(Of Decimal)("WBELMWST")
				WBELBRUTTOColumn = New ModelColumn(Of Decimal)("WBELBRUTTO")
				RGAUSGNRColumn = New ModelColumn(Of String)("RGAUSGNR")
				BEMERKUNGColumn = New ModelColumn(Of String)("BEMERKUNG")
				ZHLVERANLColumn = New ModelColumn(Of Short)("ZHLVERANL")
				TAXKYColumn = New ModelColumn(Of String)("TAXKY")
				STORNOColumn = New ModelColumn(Of Short)("STORNO")
				STORNIERTColumn = New ModelColumn(Of Short)("STORNIERT")
				' STOBEZPKEY is a String, the same type as PKEY.
				STOBEZPKEYColumn = New ModelColumn(Of String)("STOBEZPKEY")
				BANKSPESENColumn = New ModelColumn(Of Decimal)("BANKSPESEN")
				ISDEAKTIVColumn = New ModelColumn(Of Short)("ISDEAKTIV")
				STATUSColumn = New ModelColumn(Of String)("STATUS")
				AUSTEILKOSColumn = New ModelColumn(Of Short)("AUSTEILKOS")
				' RGDATUMVORG is typed as String, not Date, unlike RGDATUM. It cannot be read as a
				' Date without parsing.
				RGDATUMVORGColumn = New ModelColumn(Of String)("RGDATUMVORG")
				VAKTEColumn = New ModelColumn(Of String)("VAKTE")
				AUSTEILVAKTEColumn = New ModelColumn(Of Short)("AUSTEILVAKTE")
				' The RT_ columns are created last. RT_ABRCDART is a String and the four sums are
				' Double.
				RT_ABRCDARTColumn = New ModelColumn(Of String)("RT_ABRCDART")
				RT_EWNETTOSUMColumn = New ModelColumn(Of Double)("RT_EWNETTOSUM")
				RT_EWUSTSUMColumn = New ModelColumn(Of Double)("RT_EWUSTSUM")
				RT_EWBRUTTOSUMColumn = New ModelColumn(Of Double)("RT_EWBRUTTOSUM")
				RT_BEAGSColumn = New ModelColumn(Of Double)("RT_BEAGS")
				' AddColumns is called only after every column field above has been assigned. A
				' column assigned after this call would not yet be set when AddColumns runs.
				AddColumns()
				' InitClass always runs after AddColumns. Keep this order when adding steps to the
				' constructor.
				InitClass()

			End Sub


		End Class


	End Class

End Namespace
