' Exposes the columns of a K000View row as typed, named properties on the nested K000RowView, so
' callers can write row.K000_RAVOPT instead of handling a column object. Every property follows
' one pattern: the getter casts the inherited _container to K000View, takes that view's matching
' column member and passes it to the inherited generic Get, and the setter does the same with Set
' and the incoming value. No state is kept in this code; the row storage and whatever Get and Set
' do with a column sit in ModelRowView and the view. The properties run in alphabetical order of
' column name, and each DisplayName is that name without the K000_ prefix.
Imports System.ComponentModel
Imports System.Resources

Imports PatConstants.Constants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports StringHlp

Namespace BaseTypes.P6.K000

Partial Public Class K000View
    Inherits ObroFen.Data.Specialized.ModelView


	Partial Public Class K000RowView
		Inherits ModelRowView


		''' <summary>
		''' DisplayName from System.ComponentModel is the caption that property grids and data-bound
		''' controls read, so a grid shows PIDAR while code uses K000_PIDAR; renaming the property
		''' leaves the caption as it is, and editing the attribute changes no code.
		''' </summary>
		<DisplayName("PIDAR")>
		Public Property K000_PIDAR() As String
			Get
				' _container is read and cast on every access rather than cached here, so the
				' property always works against the object the row holds at that moment.
				' DirectCast throws InvalidCastException if that object is not a K000View, and the
				' member access throws NullReferenceException if it is Nothing, so a row must be
				' attached to a K000View before any property in this file is used.
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_PIDARColumn)
			End Get
			Set
				' The type argument Of String is the same as the declared property type, so the
				' value reaches Set, and later comes back from Get, with no implicit conversion;
				' keep the property type and both type arguments identical when editing any
				' property here.
				Me.Set(Of String)(DirectCast(_container, K000View).K000_PIDARColumn, value)
			End Set
		End Property

		<DisplayName("PKEY")>
		Public Property K000_PKEY() As String
			Get
				' K000RowView is nested inside K000View, so it can reach the view's column members
				' whatever their access level, which code outside the view cannot.
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_PKEYColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_PKEYColumn, value)
			End Set
		End Property

		''' <summary>
		''' Visual Basic accepts Unicode letters in identifiers, so the property, the column member
		''' and the caption all contain Ü; callers, and any binding or reflection that looks the
		''' property up by name, must use that exact character and not UE.
		''' </summary>
		<DisplayName("PRÜFTAX")>
		Public Property K000_PRÜFTAX() As Integer
			Get
				' Integer is a value type, so this getter can never hand Nothing to its caller;
				' how an empty cell becomes a number is decided by the inherited Get, not here.
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_PRÜFTAXColumn)
			End Get
			Set
				' Assigning Nothing to an Integer property in Visual Basic converts it to 0 first,
				' so row.K000_PRÜFTAX = Nothing hands Set exactly the same value as
				' row.K000_PRÜFTAX = 0, and callers cannot use Nothing here to mean no value.
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_PRÜFTAXColumn, value)
			End Set
		End Property

		''' <summary>
		''' Unlike the numeric properties, String properties pass Nothing to Set unchanged, so
		''' Nothing and an empty string reach the inherited code as two different values.
		''' </summary>
		<DisplayName("RABATTINOPABRCDALLG")>
		Public Property K000_RABATTINOPABRCDALLG() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_RABATTINOPABRCDALLGColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_RABATTINOPABRCDALLGColumn, value)
			End Set
		End Property

		<DisplayName("RABATTINOPABRCDTAX")>
		Public Property K000_RABATTINOPABRCDTAX() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_RABATTINOPABRCDTAXColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_RABATTINOPABRCDTAXColumn, value)
			End Set
		End Property

		''' <summary>
		''' RABATTINOPOPT and the two RABATTINOPABRCD String properties above share a stem but are
		''' separate columns; this code links them in no way, so setting one never changes the
		''' others.
		''' </summary>
		<DisplayName("RABATTINOPOPT")>
		Public Property K000_RABATTINOPOPT() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RABATTINOPOPTColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RABATTINOPOPTColumn, value)
			End Set
		End Property

		<DisplayName("RAVABRCD")>
		Public Property K000_RAVABRCD() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_RAVABRCDColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_RAVABRCDColumn, value)
			End Set
		End Property

		<DisplayName("RAVOPT")>
		Public Property K000_RAVOPT() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RAVOPTColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RAVOPTColumn, value)
			End Set
		End Property

		<DisplayName("RAVTAXOPT")>
		Public Property K000_RAVTAXOPT() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RAVTAXOPTColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RAVTAXOPTColumn, value)
			End Set
		End Property

		<DisplayName("RAVUZVERRECHNUNGSOPT")>
		Public Property K000_RAVUZVERRECHNUNGSOPT() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RAVUZVERRECHNUNGSOPTColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RAVUZVERRECHNUNGSOPTColumn, value)
			End Set
		End Property

		<DisplayName("RECPDF")>
		Public Property K000_RECPDF() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RECPDFColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RECPDFColumn, value)
			End Set
		End Property

		<DisplayName("RECREIN")>
		Public Property K000_RECREIN() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_RECREINColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_RECREINColumn, value)
			End Set
		End Property

		''' <summary>
		''' The property does no parsing despite the ID in its name: a value such as "007" reaches
		''' Set as those three characters, leading zeros included.
		''' </summary>
		<DisplayName("RFAKTORID")>
		Public Property K000_RFAKTORID() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_RFAKTORIDColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_RFAKTORIDColumn, value)
			End Set
		End Property

		''' <summary>
		''' Digits inside a column name, as in RGANT101SAV, are part of the name, and the property,
		''' the column member and the caption must all spell them the same way.
		''' </summary>
		<DisplayName("RGANT101SAV")>
		Public Property K000_RGANT101SAV() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGANT101SAVColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGANT101SAVColumn, value)
			End Set
		End Property

		<DisplayName("RGCPYVORL")>
		Public Property K000_RGCPYVORL() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGCPYVORLColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGCPYVORLColumn, value)
			End Set
		End Property

		<DisplayName("RGEINZELOP")>
		Public Property K000_RGEINZELOP() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGEINZELOPColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGEINZELOPColumn, value)
			End Set
		End Property

		<DisplayName("RGGAENDG")>
		Public Property K000_RGGAENDG() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGGAENDGColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGGAENDGColumn, value)
			End Set
		End Property

		<DisplayName("RGMITNRNODEL")>
		Public Property K000_RGMITNRNODEL() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGMITNRNODELColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGMITNRNODELColumn, value)
			End Set
		End Property

		<DisplayName("RGNRBEIENDG")>
		Public Property K000_RGNRBEIENDG() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGNRBEIENDGColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGNRBEIENDGColumn, value)
			End Set
		End Property

		<DisplayName("RGNRBEIUR")>
		Public Property K000_RGNRBEIUR() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGNRBEIURColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGNRBEIURColumn, value)
			End Set
		End Property

		<DisplayName("RGNREINGEBBAR")>
		Public Property K000_RGNREINGEBBAR() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGNREINGEBBARColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGNREINGEBBARColumn, value)
			End Set
		End Property

		''' <summary>
		''' Double properties hold binary floating-point values, so 0.1 is stored as the nearest
		''' binary fraction; for example 0.1 + 0.2 - 0.2 gives 0.10000000000000003, which compares
		''' unequal to 0.1, so compare these columns with a tolerance.
		''' </summary>
		<DisplayName("RGNRLNG")>
		Public Property K000_RGNRLNG() As Double
			Get
				Return Me.Get(Of Double)(DirectCast(_container, K000View).K000_RGNRLNGColumn)
			End Get
			Set
				Me.Set(Of Double)(DirectCast(_container, K000View).K000_RGNRLNGColumn, value)
			End Set
		End Property

		<DisplayName("RGNRPZLNG")>
		Public Property K000_RGNRPZLNG() As Double
			Get
				Return Me.Get(Of Double)(DirectCast(_container, K000View).K000_RGNRPZLNGColumn)
			End Get
			Set
				Me.Set(Of Double)(DirectCast(_container, K000View).K000_RGNRPZLNGColumn, value)
			End Set
		End Property

		<DisplayName("RGNRTAXEXTRA")>
		Public Property K000_RGNRTAXEXTRA() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGNRTAXEXTRAColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGNRTAXEXTRAColumn, value)
			End Set
		End Property

		<DisplayName("RGSPEICH")>
		Public Property K000_RGSPEICH() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGSPEICHColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGSPEICHColumn, value)
			End Set
		End Property

		<DisplayName("RGSTATUSALLG")>
		Public Property K000_RGSTATUSALLG() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_RGSTATUSALLGColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_RGSTATUSALLGColumn, value)
			End Set
		End Property

		<DisplayName("RGSTATUSTAX")>
		Public Property K000_RGSTATUSTAX() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_RGSTATUSTAXColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_RGSTATUSTAXColumn, value)
			End Set
		End Property

		<DisplayName("RGSTONOCHNG")>
		Public Property K000_RGSTONOCHNG() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGSTONOCHNGColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGSTONOCHNGColumn, value)
			End Set
		End Property

		<DisplayName("RGVERMOPT")>
		Public Property K000_RGVERMOPT() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGVERMOPTColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGVERMOPTColumn, value)
			End Set
		End Property

		<DisplayName("RGWKPOPT")>
		Public Property K000_RGWKPOPT() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RGWKPOPTColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RGWKPOPTColumn, value)
			End Set
		End Property

		<DisplayName("RUECKDATIERENMAX")>
		Public Property K000_RUECKDATIERENMAX() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RUECKDATIERENMAXColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RUECKDATIERENMAXColumn, value)
			End Set
		End Property

		<DisplayName("RUND4ALL")>
		Public Property K000_RUND4ALL() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_RUND4ALLColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_RUND4ALLColumn, value)
			End Set
		End Property

		''' <summary>
		''' K000_RUNDRGPOS is the only Decimal property in this file, and Decimal keeps base-10
		''' fractions exact: adding 0.05D twenty times gives exactly 1.00D, which the same sum in
		''' Double does not guarantee.
		''' </summary>
		<DisplayName("RUNDRGPOS")>
		Public Property K000_RUNDRGPOS() As Decimal
			Get
				Return Me.Get(Of Decimal)(DirectCast(_container, K000View).K000_RUNDRGPOSColumn)
			End Get
			Set
				Me.Set(Of Decimal)(DirectCast(_container, K000View).K000_RUNDRGPOSColumn, value)
			End Set
		End Property

		''' <summary>
		''' SECIDAMT1, SECIDAMT2 and SECIDAMTNB are three String columns with no shared logic here;
		''' each is read and written only through its own column member.
		''' </summary>
		<DisplayName("SECIDAMT1")>
		Public Property K000_SECIDAMT1() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_SECIDAMT1Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_SECIDAMT1Column, value)
			End Set
		End Property

		<DisplayName("SECIDAMT2")>
		Public Property K000_SECIDAMT2() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_SECIDAMT2Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_SECIDAMT2Column, value)
			End Set
		End Property

		<DisplayName("SECIDAMTNB")>
		Public Property K000_SECIDAMTNB() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_SECIDAMTNBColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_SECIDAMTNBColumn, value)
			End Set
		End Property

		''' <summary>
		''' SPRSLEL01 to SPRSLEL05 are five separate columns, not an indexed list, so code that
		''' walks them must name each property, and a sixth element would need both a sixth property
		''' here and a sixth column member on K000View.
		''' </summary>
		<DisplayName("SPRSLEL01")>
		Public Property K000_SPRSLEL01() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_SPRSLEL01Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_SPRSLEL01Column, value)
			End Set
		End Property

		<DisplayName("SPRSLEL02")>
		Public Property K000_SPRSLEL02() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_SPRSLEL02Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_SPRSLEL02Column, value)
			End Set
		End Property

		<DisplayName("SPRSLEL03")>
		Public Property K000_SPRSLEL03() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_SPRSLEL03Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_SPRSLEL03Column, value)
			End Set
		End Property

		<DisplayName("SPRSLEL04")>
		Public Property K000_SPRSLEL04() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_SPRSLEL04Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_SPRSLEL04Column, value)
			End Set
		End Property

		<DisplayName("SPRSLEL05")>
		Public Property K000_SPRSLEL05() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_SPRSLEL05Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_SPRSLEL05Column, value)
			End Set
		End Property

		''' <summary>
		''' STANDORT is a column of its own; the STANDORTEL01 to STANDORTEL05 properties that follow
		''' are separate columns, and nothing here derives them from it or keeps them in step with
		''' it.
		''' </summary>
		<DisplayName("STANDORT")>
		Public Property K000_STANDORT() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_STANDORTColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_STANDORTColumn, value)
			End Set
		End Property

		<DisplayName("STANDORTEL01")>
		Public Property K000_STANDORTEL01() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_STANDORTEL01Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_STANDORTEL01Column, value)
			End Set
		End Property

		<DisplayName("STANDORTEL02")>
		Public Property K000_STANDORTEL02() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_STANDORTEL02Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_STANDORTEL02Column, value)
			End Set
		End Property

		<DisplayName("STANDORTEL03")>
		Public Property K000_STANDORTEL03() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_STANDORTEL03Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_STANDORTEL03Column, value)
			End Set
		End Property

		<DisplayName("STANDORTEL04")>
		Public Property K000_STANDORTEL04() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_STANDORTEL04Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_STANDORTEL04Column, value)
			End Set
		End Property

		<DisplayName("STANDORTEL05")>
		Public Property K000_STANDORTEL05() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_STANDORTEL05Column)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_STANDORTEL05Column, value)
			End Set
		End Property

		''' <summary>
		''' K000_STATUSTX is Integer-typed, while RGSTATUSALLG and RGSTATUSTAX above are Strings;
		''' nothing in this file converts between them, so code that moves a value from one to
		''' another must convert it itself.
		''' </summary>
		<DisplayName("STATUSTX")>
		Public Property K000_STATUSTX() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_STATUSTXColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_STATUSTXColumn, value)
			End Set
		End Property

		<DisplayName("STDRGTYP")>
		Public Property K000_STDRGTYP() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_STDRGTYPColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_STDRGTYPColumn, value)
			End Set
		End Property

		<DisplayName("STOADRS")>
		Public Property K000_STOADRS() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_STOADRSColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_STOADRSColumn, value)
			End Set
		End Property

		<DisplayName("STORTAUSAKTE")>
		Public Property K000_STORTAUSAKTE() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_STORTAUSAKTEColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_STORTAUSAKTEColumn, value)
			End Set
		End Property

		<DisplayName("STRKE")>
		Public Property K000_STRKE() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_STRKEColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_STRKEColumn, value)
			End Set
		End Property

		<DisplayName("TAXERSTAKT")>
		Public Property K000_TAXERSTAKT() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_TAXERSTAKTColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_TAXERSTAKTColumn, value)
			End Set
		End Property

		<DisplayName("TAXERSTDATID")>
		Public Property K000_TAXERSTDATID() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_TAXERSTDATIDColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_TAXERSTDATIDColumn, value)
			End Set
		End Property

		''' <summary>
		''' This is one of four Double properties in the file, with RGNRLNG, RGNRPZLNG and
		''' TAXZHLZIEL; as with Integer, assigning Nothing to any of them reaches Set as 0.0.
		''' </summary>
		<DisplayName("TAXERSTDIFF")>
		Public Property K000_TAXERSTDIFF() As Double
			Get
				Return Me.Get(Of Double)(DirectCast(_container, K000View).K000_TAXERSTDIFFColumn)
			End Get
			Set
				Me.Set(Of Double)(DirectCast(_container, K000View).K000_TAXERSTDIFFColumn, value)
			End Set
		End Property

		<DisplayName("TAXERSTEINH")>
		Public Property K000_TAXERSTEINH() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_TAXERSTEINHColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_TAXERSTEINHColumn, value)
			End Set
		End Property

		<DisplayName("TAXERSTRND")>
		Public Property K000_TAXERSTRND() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_TAXERSTRNDColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_TAXERSTRNDColumn, value)
			End Set
		End Property

		<DisplayName("TAXNEXTDUEID")>
		Public Property K000_TAXNEXTDUEID() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_TAXNEXTDUEIDColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_TAXNEXTDUEIDColumn, value)
			End Set
		End Property

		<DisplayName("TAXWBERENTF")>
		Public Property K000_TAXWBERENTF() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_TAXWBERENTFColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_TAXWBERENTFColumn, value)
			End Set
		End Property

		''' <summary>
		''' TAXZHLZIEL is a Double, while its neighbours TAXZHLZIELFLL0, TAXZHLZIELMAX and
		''' TAXZHLZIELRGDT are Integers. Copying one of those Integers into this property widens it
		''' without loss. Copying a fractional value the other way needs an explicit conversion
		''' under Option Strict On; under Option Strict Off, Visual Basic rounds it to the nearest
		''' integer with halves going to even, so 2.5 becomes 2 and 3.5 becomes 4.
		''' </summary>
		<DisplayName("TAXZHLZIEL")>
		Public Property K000_TAXZHLZIEL() As Double
			Get
				Return Me.Get(Of Double)(DirectCast(_container, K000View).K000_TAXZHLZIELColumn)
			End Get
			Set
				Me.Set(Of Double)(DirectCast(_container, K000View).K000_TAXZHLZIELColumn, value)
			End Set
		End Property

		<DisplayName("TAXZHLZIELFLL0")>
		Public Property K000_TAXZHLZIELFLL0() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_TAXZHLZIELFLL0Column)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_TAXZHLZIELFLL0Column, value)
			End Set
		End Property

		<DisplayName("TAXZHLZIELMAX")>
		Public Property K000_TAXZHLZIELMAX() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_TAXZHLZIELMAXColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_TAXZHLZIELMAXColumn, value)
			End Set
		End Property

		<DisplayName("TAXZHLZIELRGDT")>
		Public Property K000_TAXZHLZIELRGDT() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_TAXZHLZIELRGDTColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_TAXZHLZIELRGDTColumn, value)
			End Set
		End Property

		<DisplayName("TERGESTRWEINOT")>
		Public Property K000_TERGESTRWEINOT() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_TERGESTRWEINOTColumn)
			End Get
			Set
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_TERGESTRWEINOTColumn, value)
			End Set
		End Property

		<DisplayName("TERPRE")>
		Public Property K000_TERPRE() As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, K000View).K000_TERPREColumn)
			End Get
			Set
				Me.Set(Of String)(DirectCast(_container, K000View).K000_TERPREColumn, value)
			End Set
		End Property

		''' <summary>
		''' K000_TERUZOBL ends the alphabetical run that starts with K000_PIDAR. Placing a new
		''' column at its sorted position, with its own DisplayName and matching column member,
		''' keeps it easy to find.
		''' </summary>
		<DisplayName("TERUZOBL")>
		Public Property K000_TERUZOBL() As Integer
			Get
				Return Me.Get(Of Integer)(DirectCast(_container, K000View).K000_TERUZOBLColumn)
			End Get
			Set
				' Like every setter here, this one checks no range: any Integer from
				' Int32.MinValue to Int32.MaxValue, negatives included, is passed straight to Set,
				' and any limit on the value must be enforced outside this class.
				Me.Set(Of Integer)(DirectCast(_container, K000View).K000_TERUZOBLColumn, value)
			End Set
		End Property

	End Class

End Class

End Namespace
