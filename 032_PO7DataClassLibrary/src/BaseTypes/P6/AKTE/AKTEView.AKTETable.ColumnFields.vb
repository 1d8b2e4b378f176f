' Maps the AKTE table onto the ObroFen model layer. AKTEView wraps each inner row it is given in
' an AKTERowView bound to itself and reports that same type as its row type. The nested AKTETable
' declares one typed ModelColumn per database column. Its constructor passes the name "AKTE" to
' ModelTable, builds every column from its field name and a second value chosen by type, and flags
' PKEY as the only key column. Only after that does it call AddColumns and then InitClass. Because
' the column fields are ReadOnly, they can be set only in that constructor, so each table instance
' keeps the same column objects for its whole life.
Option Strict Off
Option Explicit On

Imports System
Imports PatConstants
Imports StringHlp
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports LibSQL = Lib04
Imports DB = PO7DataClassLibrary.DatabaseAccess
Imports PO7DataClassLibrary.BaseTypes.P6

Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEView
	Inherits ObroFen.Data.Specialized.ModelView

#Region "New Constructors"
	''' <summary>
	''' Called with an inner row from the base model layer and returns it wrapped in a new
	''' AKTERowView that also holds a reference to this view, so callers of this view see
	''' AKTERowView rows rather than bare ModelRowBase objects.
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New AKTERowView(Me, innerRow)
	End Function
#End Region

	''' <summary>
	''' Returns the same type that NewRow creates, so code that asks the view for its row type and
	''' code that receives rows from NewRow agree; changing the wrapper class in one place without
	''' the other would make them disagree.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(AKTERowView)
		End Get
	End Property

	Partial Public Class AKTETable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Each field holds the column object for one AKTE database column, and its generic
		''' argument fixes the value type read or written through it: String, DateTime, Double,
		''' Integer or Byte(). All of them are assigned exactly once in the constructor below.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)               ''Key
		Public ReadOnly DATUMÄN1Column As ModelColumn(Of DateTime)         ''Malformed field Name
		Public ReadOnly USERÄN1Column As ModelColumn(Of String)            ''Malformed field Name
		Public ReadOnly DATUMÄN2Column As ModelColumn(Of DateTime)         ''Malformed field Name
		Public ReadOnly USERÄN2Column As ModelColumn(Of String)            ''Malformed field Name
		Public ReadOnly DATUMÄN3Column As ModelColumn(Of DateTime)         ''Malformed field Name
		Public ReadOnly USERÄN3Column As ModelColumn(Of String)            ''Malformed field Name
		Public ReadOnly DATUMZUColumn As ModelColumn(Of DateTime)          ''Creation datum
		Public ReadOnly USERZUColumn As ModelColumn(Of String)             ''Creation User
		Public ReadOnly UNIFLDColumn As ModelColumn(Of String)             ''Memofield
		Public ReadOnly NAMEAGANColumn As ModelColumn(Of String)           ''Kurzbez. Auftraggeber
		Public ReadOnly STATUSAKTDATColumn As ModelColumn(Of DateTime)     ''Datum letzte Statusänderung
		Public ReadOnly STATUSTXDATColumn As ModelColumn(Of DateTime)      ''Datum letzte Statusänderung
		Public ReadOnly AUFTRDATColumn As ModelColumn(Of DateTime)         ''Datum Auftragesgang
		Public ReadOnly DATVJColumn As ModelColumn(Of String)              ''Date (mask)
		Public ReadOnly LAGORTDATColumn As ModelColumn(Of DateTime)        ''Datum Ablageort
		''' <summary>
		''' PRIOANZ, SENIOANZ and the other Double columns pair with separate Integer columns ending
		''' in MAN, such as PRIOANZMAN, which hold a manual-change flag, so the value and its flag
		''' live in two distinct columns.
		''' </summary>
		Public ReadOnly PRIOANZColumn As ModelColumn(Of Double)            ''Prio Anzeige
		Public ReadOnly PRIOANZMANColumn As ModelColumn(Of Integer)        ''Manuelle Änderung bei 'Prio Anzeige" (1 = manuell)
		Public ReadOnly AKFAMSLColumn As ModelColumn(Of String)            ''Fallgruppe (Code)
		Public ReadOnly AKFAMLEVColumn As ModelColumn(Of Double)           ''Level
		Public ReadOnly AKFAMVG11Column As ModelColumn(Of String)          ''Vergütungsgruppe (in Tausend als Zahl)
		Public ReadOnly AKFAMPOSANFColumn As ModelColumn(Of Double)        ''Position PE / Akontierung
		Public ReadOnly KLASSMRLEITColumn As ModelColumn(Of String)        ''Sachgebiet-Gruppe (früher Klassifizierung, enthält CH-Teile)
		Public ReadOnly BETEILNMANColumn As ModelColumn(Of Integer)        ''= 1: Manuelle Ergänzung
		Public ReadOnly ANSICHTC01Column As ModelColumn(Of Double)         ''Ansicht: Abzurechnen
		Public ReadOnly STANDORTDATColumn As ModelColumn(Of DateTime)      ''Datum Standort
		Public ReadOnly ALTESUZColumn As ModelColumn(Of String)           ''Altes SUZ-Kennzeichen
		Public ReadOnly SENIOANZColumn As ModelColumn(Of Double)           ''Senioumstellung / Anzahlung
		Public ReadOnly SENIOANZMANColumn As ModelColumn(Of Integer)       ''Manuelle Änderung Senioumstellung / Anzahlung
		Public ReadOnly AKFAMGRUColumn As ModelColumn(Of String)           ''Gruppe (Code)
		Public ReadOnly AKFAMRELColumn As ModelColumn(Of String)           ''Verknüpfte Akte (Code)
		Public ReadOnly HAKTEColumn As ModelColumn(Of Integer)            ''Index aktuelle Akten
		Public ReadOnly UAKTEColumn As ModelColumn(Of Integer)            ''Index Unterakten
		Public ReadOnly AKFAMSLUEBWColumn As ModelColumn(Of String)        ''Fallgruppe Übergangsrecht (Code)
		Public ReadOnly AKFAMPOSANFUEBWColumn As ModelColumn(Of Double)    ''Position PE Übergangsrecht
		Public ReadOnly HERKUNFTColumn As ModelColumn(Of String)          ''Herkunft Akte (LEGACY)
		Public ReadOnly MASKBEZColumn As ModelColumn(Of String)           ''Bezeichnung in Masken
		Public ReadOnly STATUSSACHDATColumn As ModelColumn(Of DateTime)   '' Datum Statusänderung bei Akten (alles außer FMVR)
		Public ReadOnly ALTPKEYColumn As ModelColumn(Of String)           ''Alter PKEY (CH / BAL Rücksetzung)

		Public ReadOnly ALTPKEYDATColumn As ModelColumn(Of DateTime)        ''Datum Verschiebe (BAL rückgängig)
		''' <summary>
		''' The four _LEGACY history columns are all typed String, including HISTDTBER_LEGACY, whose
		''' comment describes a date, so that value is carried as text and not as DateTime.
		''' </summary>
		Public ReadOnly HISTIDBER_LEGACYColumn As ModelColumn(Of String)    ''Benutzer letzte Statusänderung (alles außer Fälligkeit)
		Public ReadOnly HISTDTBER_LEGACYColumn As ModelColumn(Of String)    ''Datum letzte Statusänderung (alles außer Fälligkeit)
		Public ReadOnly HISTUSIDBER_LEGACYColumn As ModelColumn(Of String)  ''Benutzer letzte Statusänderung (alles außer Fälligkeit)
		Public ReadOnly HISTINFOBER_LEGACYColumn As ModelColumn(Of String)  ''Benutzer letzte Statusänderung (alles außer Fälligkeit)
		Public ReadOnly STATUSTXUSIDColumn As ModelColumn(Of String)        ''Benutzer letzte Statusänderung Fälligkeit
		Public ReadOnly STATUSTXINFOColumn As ModelColumn(Of String)        ''Kalenderinformation letzte Statusänderung Fälligkeit
		Public ReadOnly AKTYColumn As ModelColumn(Of String)                ''Aktivitätentpyen
		Public ReadOnly ANSICHTC07Column As ModelColumn(Of Integer)         ''AKTCM_Akte, AKTCM_SU
		Public ReadOnly ANTFAKMANColumn As ModelColumn(Of Integer)          ''= 1: Manueller Wert für Category
		Public ReadOnly AKFAMPARENTColumn As ModelColumn(Of String)         ''Elter-Akte der Beiakte (Code) (hat absenkenden Sort [37])
		Public ReadOnly PDVSIDColumn As ModelColumn(Of String)             ''Pdvuid für SachENr
		''' <summary>
		''' IMAGE is the only binary column, so its values are byte arrays rather than text or
		''' numbers.
		''' </summary>
		Public ReadOnly IMAGEColumn As ModelColumn(Of Byte())              ''Image (Titelfoto)
		Public ReadOnly RT_TAXMEMOColumn As ModelColumn(Of String)         ''Freitext für Taxierung

#Region "New Constructors"
		''' <summary>
		''' Being Protected, this constructor can be reached only from derived types or from within
		''' the class, not from outside code creating an AKTETable directly.
		''' </summary>
		Protected Sub New()
			' "AKTE" is the table name handed to ModelTable, while each column below is built from
			' the name of its own database field.
			MyBase.New("AKTE")

			' PKEY is the only column created with IsPKey = True, which makes it the single key
			' column of this table; any further key column would need the same flag.
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			' DateTime columns receive DateTime.MinValue as their second argument, since DateTime
			' is a value type; String and Byte() columns receive Nothing, and Integer and Double
			' columns receive 0. A new column should follow the same pattern for its type.
			DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue)
			USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
			DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue)
			USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
			DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue)
			USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
			DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue)
			USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
			UNIFLDColumn = New ModelColumn(Of String)("UNIFLD", Nothing)
			NAMEAGANColumn = New ModelColumn(Of String)("NAMEAGAN", Nothing)
			STATUSAKTDATColumn = New ModelColumn(Of DateTime)("STATUSAKTDAT", DateTime.MinValue)
			STATUSTXDATColumn = New ModelColumn(Of DateTime)("STATUSTXDAT", DateTime.MinValue)
			AUFTRDATColumn = New ModelColumn(Of DateTime)("AUFTRDAT", DateTime.MinValue)
			DATVJColumn = New ModelColumn(Of String)("DATVJ", Nothing)
			LAGORTDATColumn = New ModelColumn(Of DateTime)("LAGORTDAT", DateTime.MinValue)
			' The Integer literal 0 passed to a Double column widens implicitly to 0.0, so no
			' conversion is needed here.
			PRIOANZColumn = New ModelColumn(Of Double)("PRIOANZ", 0)
			PRIOANZMANColumn = New ModelColumn(Of Integer)("PRIOANZMAN", 0)
			AKFAMSLColumn = New ModelColumn(Of String)("AKFAMSL", Nothing)
			AKFAMLEVColumn = New ModelColumn(Of Double)("AKFAMLEV", 0)
			AKFAMVG11Column = New ModelColumn(Of String)("AKFAMVG11", Nothing)
			AKFAMPOSANFColumn = New ModelColumn(Of Double)("AKFAMPOSANF", 0)
			KLASSMRLEITColumn = New ModelColumn(Of String)("KLASSMRLEIT", Nothing)
			BETEILNMANColumn = New ModelColumn(Of Integer)("BETEILNMAN", 0)
			ANSICHTC01Column = New ModelColumn(Of Double)("ANSICHTC01", 0)
			STANDORTDATColumn = New ModelColumn(Of DateTime)("STANDORTDAT", DateTime.MinValue)
			ALTESUZColumn = New ModelColumn(Of String)("ALTESUZ", Nothing)
			SENIOANZColumn = New ModelColumn(Of Double)("SENIOANZ", 0)
			SENIOANZMANColumn = New ModelColumn(Of Integer)("SENIOANZMAN", 0)
			AKFAMGRUColumn = New ModelColumn(Of String)("AKFAMGRU", Nothing)
			AKFAMRELColumn = New ModelColumn(Of String)("AKFAMREL", Nothing)
			HAKTEColumn = New ModelColumn(Of Integer)("HAKTE", 0)
			UAKTEColumn = New ModelColumn(Of Integer)("UAKTE", 0)
			AKFAMSLUEBWColumn = New ModelColumn(Of String)("AKFAMSLUEBW", Nothing)
			AKFAMPOSANFUEBWColumn = New ModelColumn(Of Double)("AKFAMPOSANFUEBW", 0)
			HERKUNFTColumn = New ModelColumn(Of String)("HERKUNFT", Nothing)
			MASKBEZColumn = New ModelColumn(Of String)("MASKBEZ", Nothing)
			STATUSSACHDATColumn = New ModelColumn(Of DateTime)("STATUSSACHDAT", DateTime.MinValue)
			ALTPKEYColumn = New ModelColumn(Of String)("ALTPKEY", Nothing)
			ALTPKEYDATColumn = New ModelColumn(Of DateTime)("ALTPKEYDAT", DateTime.MinValue)
			' Each column name string must match the database field exactly, including suffixes
			' such as _LEGACY and letters such as Ä in DATUMÄN1, because that string is the only
			' link between the field and the stored column.
			HISTIDBER_LEGACYColumn = New ModelColumn(Of String)("HISTIDBER_LEGACY", Nothing)
			HISTDTBER_LEGACYColumn = New ModelColumn(Of String)("HISTDTBER_LEGACY", Nothing)
			HISTUSIDBER_LEGACYColumn = New ModelColumn(Of String)("HISTUSIDBER_LEGACY", Nothing)
			HISTINFOBER_LEGACYColumn = New ModelColumn(Of String)("HISTINFOBER_LEGACY", Nothing)
			STATUSTXUSIDColumn = New ModelColumn(Of String)("STATUSTXUSID", Nothing)
			STATUSTXINFOColumn = New ModelColumn(Of String)("STATUSTXINFO", Nothing)
			AKTYColumn = New ModelColumn(Of String)("AKTY", Nothing)
			ANSICHTC07Column = New ModelColumn(Of Integer)("ANSICHTC07", 0)
			ANTFAKMANColumn = New ModelColumn(Of Integer)("ANTFAKMAN", 0)
			AKFAMPARENTColumn = New ModelColumn(Of String)("AKFAMPARENT", Nothing)
			PDVSIDColumn = New ModelColumn(Of String)("PDVSID", Nothing)
			' Created with Nothing, like the String columns, because Byte() is a reference type.
			IMAGEColumn = New ModelColumn(Of Byte())("IMAGE", Nothing)
			RT_TAXMEMOColumn = New ModelColumn(Of String)("RT_TAXMEMO", Nothing)

			' Both calls come after every column field has been assigned above, so any code they
			' run sees all columns set; AddColumns is called before InitClass, and new columns
			' must be created above this line to take part in either call.
			AddColumns()
			InitClass()
		End Sub
#End Region

	End Class

End Class
End Namespace
