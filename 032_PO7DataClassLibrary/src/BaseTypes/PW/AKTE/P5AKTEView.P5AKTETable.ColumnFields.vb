' Describes the P5AKTE table as a set of typed column objects and builds the table from them. Each
' public read-only field is one column, tagged with its column name string and a .NET value type.
' The protected constructor passes the table name to the ModelTable base, then calls AddColumns
' and InitClass in that order. Because VB runs instance field initializers right after the
' MyBase.New call, every column object already exists when AddColumns runs. The declarations here
' sit in the nested P5AKTETable class inside the P5AKTEView partial class.
Imports Microsoft.VisualBasic
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTE


	Partial Public Class P5AKTEView

		Inherits ObroFen.Data.Specialized.ModelView


		Partial Public Class P5AKTETable

			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns and column names"

			''' <summary>
			''' PKEY is the only column created with IsPKey set to True, so it is the one field that
			''' marks the table's key. Every field name here is its column name string with "Column"
			''' appended. If a column is renamed, the string literal has to change too, because only
			''' the literal is passed to ModelColumn. Being ReadOnly, each field keeps the same
			''' column object for the life of the table instance.
			''' </summary>
			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			''' <summary>
			''' Date columns use the non-nullable Date type as the generic argument. Any handling of
			''' missing values is left to ModelColumn, which is not defined here.
			''' </summary>
			Public ReadOnly DATUMÄN1Column As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1")
			Public ReadOnly USERÄN1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1")
			Public ReadOnly DATUMÄN2Column As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2")
			Public ReadOnly USERÄN2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2")
			Public ReadOnly DATUMÄN3Column As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3")
			Public ReadOnly USERÄN3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3")
			Public ReadOnly DATUMZUColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU")
			Public ReadOnly USERZUColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU")
			Public ReadOnly UNIFLDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("UNIFLD")
			Public ReadOnly NAMEAGANColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("NAMEAGAN")
			Public ReadOnly STATUSAKTDATColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("STATUSAKTDAT")
			Public ReadOnly STATUSTXDATColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("STATUSTXDAT")
			Public ReadOnly AUFTRDATColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("AUFTRDAT")
			Public ReadOnly DATVJColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("DATVJ")
			Public ReadOnly STANDORTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("STANDORT")
			Public ReadOnly LAGORTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("LAGORT")
			Public ReadOnly LAGORTDATColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("LAGORTDAT")
			Public ReadOnly ERGDAT1IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ERGDAT1ID")
			Public ReadOnly ERGDAT2IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ERGDAT2ID")
			''' <summary>
			''' Numeric columns differ in width. PRIOANZ is Long, while PRIOANZMAN on the next line
			''' is Short. A Short column can only hold values from -32768 to 32767, so a value such
			''' as 40000 fits PRIOANZ but not PRIOANZMAN. Check the type before moving values
			''' between columns.
			''' </summary>
			Public ReadOnly PRIOANZColumn As New ObroFen.Data.Generic.ModelColumn(Of Long)("PRIOANZ")
			Public ReadOnly PRIOANZMANColumn As New ObroFen.Data.Generic.ModelColumn(Of Short)("PRIOANZMAN")
			Public ReadOnly AKFAMSLColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMSL")
			Public ReadOnly AKFAMLEVColumn As New ObroFen.Data.Generic.ModelColumn(Of Long)("AKFAMLEV")
			Public ReadOnly AKFAMVG11Column As New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMVG11")
			Public ReadOnly AKFAMPOSANFColumn As New ObroFen.Data.Generic.ModelColumn(Of Long)("AKFAMPOSANF")
			Public ReadOnly KLASSMRLEITColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("KLASSMRLEIT")
			Public ReadOnly THESAURENColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("THESAUREN")
			Public ReadOnly ZUOBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ZUOBER")
			Public ReadOnly BETEILNMANColumn As New ObroFen.Data.Generic.ModelColumn(Of Short)("BETEILNMAN")
			Public ReadOnly ANSICHTC01Column As New ObroFen.Data.Generic.ModelColumn(Of Long)("ANSICHTC01")
			Public ReadOnly STANDORTDATColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("STANDORTDAT")
			Public ReadOnly ALTESUZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ALTESUZ")
			Public ReadOnly SENIOANZColumn As New ObroFen.Data.Generic.ModelColumn(Of Long)("SENIOANZ")
			Public ReadOnly SENIOANZMANColumn As New ObroFen.Data.Generic.ModelColumn(Of Short)("SENIOANZMAN")
			Public ReadOnly C01VIELZWIDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("C01VIELZWID")
			Public ReadOnly C01VIELZWELColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("C01VIELZWEL")
			Public ReadOnly AKFAMGRUColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMGRU")
			Public ReadOnly AKFAMRELColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMREL")
			Public ReadOnly HAKTEColumn As New ObroFen.Data.Generic.ModelColumn(Of Short)("HAKTE")
			Public ReadOnly UAKTEColumn As New ObroFen.Data.Generic.ModelColumn(Of Short)("UAKTE")
			Public ReadOnly AKFAMSLUEBWColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMSLUEBW")
			Public ReadOnly AKFAMPOSANFUEBWColumn As New ObroFen.Data.Generic.ModelColumn(Of Long)("AKFAMPOSANFUEBW")
			Public ReadOnly HERKUNFTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("HERKUNFT")
			Public ReadOnly MASKBEZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("MASKBEZ")
			Public ReadOnly STATUSSACHDATColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("STATUSSACHDAT")
			Public ReadOnly UZBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("UZBER")
			Public ReadOnly GJBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("GJBER")
			Public ReadOnly WICHTUNGBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("WICHTUNGBER")
			Public ReadOnly ALTPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ALTPKEY")
			Public ReadOnly ALTPKEYDATColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("ALTPKEYDAT")
			Public ReadOnly STATUSTXUSIDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("STATUSTXUSID")
			Public ReadOnly STATUSTXINFOColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("STATUSTXINFO")
			Public ReadOnly BENDATUMBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BENDATUMBER")
			Public ReadOnly AKTYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("AKTY")
			Public ReadOnly PRIOAZISUZColumn As New ObroFen.Data.Generic.ModelColumn(Of Short)("PRIOAZISUZ")
			''' <summary>
			''' ANSICHTC07 is the only Integer column in the list. ANSICHTC01 above it uses Long, so
			''' the two cannot be assumed to share a range.
			''' </summary>
			Public ReadOnly ANSICHTC07Column As New ObroFen.Data.Generic.ModelColumn(Of Integer)("ANSICHTC07")
			Public ReadOnly SENIOSTBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("SENIOSTBER")
			Public ReadOnly ERFVIELZW3BERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ERFVIELZW3BER")
			Public ReadOnly ERFVIELZW3IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ERFVIELZW3ID")
			Public ReadOnly ANTEILBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ANTEILBER")
			Public ReadOnly ANTFAKMANColumn As New ObroFen.Data.Generic.ModelColumn(Of Short)("ANTFAKMAN")
			Public ReadOnly PRIOTEILBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PRIOTEILBER")
			Public ReadOnly PRIOBLGVRHBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PRIOBLGVRHBER")
			Public ReadOnly AKFAMPARENTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMPARENT")
			''' <summary>
			''' The leading underscore is part of the column name string itself and is kept verbatim
			''' in both the field name and the literal.
			''' </summary>
			Public ReadOnly _VERWEIIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("_VERWEIIDBER")
			Public ReadOnly _ADRSIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("_ADRSIDBER")

#End Region

#Region "Initialization"

			''' <summary>
			''' The constructor is Protected, so only this class or a class derived from it can
			''' create a table. Outside code has to reach instances through whatever those classes
			''' expose.
			''' </summary>
			Protected Sub New()

				' The base constructor receives the table name "P5AKTE" before anything else runs.
				' The column field initializers execute right after this call, ahead of the
				' remaining statements.
				MyBase.New("P5AKTE")

				' AddColumns is called only after the base call and the field initializers, so the
				' column objects it can reach already exist. Moving this call cannot put it before
				' the base call, because VB requires MyBase.New to come first.
				AddColumns()

				' InitClass runs last, after AddColumns. Swapping the two would change which setup
				' step sees the columns first.
				InitClass()

			End Sub

#End Region

		End Class

	End Class

End Namespace
