' Gives one row of a RENNETOView typed, named access to its columns, so callers and binding code
' can read and write cells as ordinary properties. Every property has the same shape: the getter
' casts the inherited _container to RENNETOView, takes that view's matching column member and
' passes it to the inherited Get(Of T), and the setter does the same with Set(Of T). The row keeps
' no state of its own beyond what ModelRowView supplies, so the view and its column members must
' exist before any property is used. The first block maps RENNETO_ columns of mixed Decimal,
' Double, String, Integer and Date types. The rest maps String lookup groups whose members share a
' prefix such as ABRCD_ or FOERDERAKTE_.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.Interfaces
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.Enumerations
Imports PO7DataClassLibrary.BaseTypes.P6
Imports PO7DataClassLibrary.BaseTypes.P6.Selectors
Imports PO7DataClassLibrary.BaseTypes.Interfaces.TransactionHandling

Namespace BaseTypes.P6.RENNETO
Partial Public Class RENNETOView
	Inherits ObroFen.Data.Specialized.ModelView

	Partial Public Class RENNETORowView
		Inherits ModelRowView

		''' <summary>
		''' Each property below reads and writes one column of the owning RENNETOView, reached by
		''' casting _container. If the container is another view type, CType throws
		''' InvalidCastException. If it is Nothing, the column access throws NullReferenceException.
		''' </summary>
		<DisplayName("KSLBETRAG")> Public Property RENNETO_KSLBETRAG() As Decimal
			Get
				' The cast runs again on each access and no field caches the column, so the row
				' always uses whatever _container holds at the moment of the call. The type
				' argument Decimal fixes the type this property exposes. Changing it here alone
				' changes the public signature that callers and binding code compile against.
				Return Me.Get(Of Decimal)(CType(_container, RENNETOView).RENNETO_KSLBETRAGColumn)
			End Get
			Set(ByVal value As Decimal)
				' Getter and setter name the same column member, so a value written here is read
				' back from the same column. Renaming the member on only one side would split
				' reads and writes across two columns.
				Me.Set(Of Decimal)(CType(_container, RENNETOView).RENNETO_KSLBETRAGColumn, value)
			End Set
		End Property
		''' <summary>
		''' KURSNACHEURO and KURSVONEURO are Double, while the amount columns are Decimal. In Visual
		''' Basic, multiplying a Decimal by a Double yields a Double, so a product such as
		''' RENNETO_KSLBETRAG * RENNETO_KURSNACHEURO needs an explicit CDec before it can go back
		''' into a Decimal property under Option Strict On.
		''' </summary>
		<DisplayName("KURSNACHEURO")> Public Property RENNETO_KURSNACHEURO() As Double
			Get
				Return Me.Get(Of Double)(CType(_container, RENNETOView).RENNETO_KURSNACHEUROColumn)
			End Get
			Set(ByVal value As Double)
				Me.Set(Of Double)(CType(_container, RENNETOView).RENNETO_KURSNACHEUROColumn, value)
			End Set
		End Property
		''' <summary>
		''' Stored on its own, apart from RENNETO_KURSNACHEURO; nothing in this class ties the two
		''' values together, so each must be set separately.
		''' </summary>
		<DisplayName("KURSVONEURO")> Public Property RENNETO_KURSVONEURO() As Double
			Get
				Return Me.Get(Of Double)(CType(_container, RENNETOView).RENNETO_KURSVONEUROColumn)
			End Get
			Set(ByVal value As Double)
				Me.Set(Of Double)(CType(_container, RENNETOView).RENNETO_KURSVONEUROColumn, value)
			End Set
		End Property
		''' <summary>
		''' A plain String pass-through: no trimming, length check or lookup happens in this
		''' accessor, so whatever text the caller passes reaches Set(Of String) as given.
		''' </summary>
		<DisplayName("LEISTART")> Public Property RENNETO_LEISTART() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).RENNETO_LEISTARTColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).RENNETO_LEISTARTColumn, value)
			End Set
		End Property
		''' <summary>
		''' Declared Integer rather than Boolean, so the accessor accepts any Integer, for example 2
		''' or -1, without a range check. Code that treats it as a flag has to agree on which values
		''' mean what.
		''' </summary>
		<DisplayName("NICHTWBELASTEN")> Public Property RENNETO_NICHTWBELASTEN() As Integer
			Get
				Return Me.Get(Of Integer)(CType(_container, RENNETOView).RENNETO_NICHTWBELASTENColumn)
			End Get
			Set(ByVal value As Integer)
				Me.Set(Of Integer)(CType(_container, RENNETOView).RENNETO_NICHTWBELASTENColumn, value)
			End Set
		End Property
		''' <summary>
		''' The key column has a public setter like every other column here, and nothing in this
		''' class stops a caller from changing it on an existing row.
		''' </summary>
		<DisplayName("PKEY")> Public Property RENNETO_PKEY() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).RENNETO_PKEYColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).RENNETO_PKEYColumn, value)
			End Set
		End Property
		''' <summary>
		''' Date is a value type, so assigning Nothing to this property in Visual Basic passes the
		''' default Date, midnight of 1 January 0001, to Set(Of Date) rather than a null. Callers
		''' cannot test the getter's result against a null reference to spot an empty cell.
		''' </summary>
		<DisplayName("RGDATUM")> Public Property RENNETO_RGDATUM() As Date
			Get
				Return Me.Get(Of Date)(CType(_container, RENNETOView).RENNETO_RGDATUMColumn)
			End Get
			Set(ByVal value As Date)
				Me.Set(Of Date)(CType(_container, RENNETOView).RENNETO_RGDATUMColumn, value)
			End Set
		End Property
		''' <summary>
		''' RGDATUMVORG is a String while RGDATUM is a Date, and neither accessor parses or formats
		''' into the other, so keeping them consistent is up to the caller.
		''' </summary>
		<DisplayName("RGDATUMVORG")> Public Property RENNETO_RGDATUMVORG() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).RENNETO_RGDATUMVORGColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).RENNETO_RGDATUMVORGColumn, value)
			End Set
		End Property
		<DisplayName("RGEINGNR")> Public Property RENNETO_RGEINGNR() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).RENNETO_RGEINGNRColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).RENNETO_RGEINGNRColumn, value)
			End Set
		End Property
		''' <summary>
		''' The value is stored as given. No comparison with RENNETO_PKEY happens in this accessor.
		''' </summary>
		<DisplayName("STOBEZPKEY")> Public Property RENNETO_STOBEZPKEY() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).RENNETO_STOBEZPKEYColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).RENNETO_STOBEZPKEYColumn, value)
			End Set
		End Property
		''' <summary>
		''' STORNIERT and the following STORNO are two separate Integer columns; setting one through
		''' its property leaves the other unchanged.
		''' </summary>
		<DisplayName("STORNIERT")> Public Property RENNETO_STORNIERT() As Integer
			Get
				Return Me.Get(Of Integer)(CType(_container, RENNETOView).RENNETO_STORNIERTColumn)
			End Get
			Set(ByVal value As Integer)
				Me.Set(Of Integer)(CType(_container, RENNETOView).RENNETO_STORNIERTColumn, value)
			End Set
		End Property
		<DisplayName("STORNO")> Public Property RENNETO_STORNO() As Integer
			Get
				Return Me.Get(Of Integer)(CType(_container, RENNETOView).RENNETO_STORNOColumn)
			End Get
			Set(ByVal value As Integer)
				Me.Set(Of Integer)(CType(_container, RENNETOView).RENNETO_STORNOColumn, value)
			End Set
		End Property
		''' <summary>
		''' Decimal, like KSLBETRAG and the WBEL amounts, so a value such as 0.1 is kept exactly in
		''' base ten rather than approximated as a Double would be.
		''' </summary>
		<DisplayName("STUNDENSATZ")> Public Property RENNETO_STUNDENSATZ() As Decimal
			Get
				Return Me.Get(Of Decimal)(CType(_container, RENNETOView).RENNETO_STUNDENSATZColumn)
			End Get
			Set(ByVal value As Decimal)
				Me.Set(Of Decimal)(CType(_container, RENNETOView).RENNETO_STUNDENSATZColumn, value)
			End Set
		End Property
		<DisplayName("TAXKY")> Public Property RENNETO_TAXKY() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).RENNETO_TAXKYColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).RENNETO_TAXKYColumn, value)
			End Set
		End Property
		''' <summary>
		''' The identifiers USERÄN1 to USERÄN3 contain a non-ASCII letter. Visual Basic accepts it,
		''' but the source file must keep an encoding that preserves Ä. The matching column members
		''' on RENNETOView must use the same character.
		''' </summary>
		<DisplayName("USERÄN1")> Public Property RENNETO_USERÄN1() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).RENNETO_USERÄN1Column)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).RENNETO_USERÄN1Column, value)
			End Set
		End Property
		<DisplayName("USERÄN2")> Public Property RENNETO_USERÄN2() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).RENNETO_USERÄN2Column)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).RENNETO_USERÄN2Column, value)
			End Set
		End Property
		<DisplayName("USERÄN3")> Public Property RENNETO_USERÄN3() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).RENNETO_USERÄN3Column)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).RENNETO_USERÄN3Column, value)
			End Set
		End Property
		<DisplayName("USERZU")> Public Property RENNETO_USERZU() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).RENNETO_USERZUColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).RENNETO_USERZUColumn, value)
			End Set
		End Property
		''' <summary>
		''' USTBETR is Integer, unlike the Decimal amount columns, so it cannot hold a fraction.
		''' Converting a Decimal with CInt before assigning it rounds half to even: 2.5 becomes 2
		''' and 3.5 becomes 4.
		''' </summary>
		<DisplayName("USTBETR")> Public Property RENNETO_USTBETR() As Integer
			Get
				Return Me.Get(Of Integer)(CType(_container, RENNETOView).RENNETO_USTBETRColumn)
			End Get
			Set(ByVal value As Integer)
				Me.Set(Of Integer)(CType(_container, RENNETOView).RENNETO_USTBETRColumn, value)
			End Set
		End Property
		''' <summary>
		''' WBELASTEN and WBELASTENDT, like WBELASTET and WBELASTETDT below, are separate columns.
		''' Setting the Integer does not stamp the matching Date, so callers that want both must set
		''' both.
		''' </summary>
		<DisplayName("WBELASTEN")> Public Property RENNETO_WBELASTEN() As Integer
			Get
				Return Me.Get(Of Integer)(CType(_container, RENNETOView).RENNETO_WBELASTENColumn)
			End Get
			Set(ByVal value As Integer)
				Me.Set(Of Integer)(CType(_container, RENNETOView).RENNETO_WBELASTENColumn, value)
			End Set
		End Property
		<DisplayName("WBELASTENDT")> Public Property RENNETO_WBELASTENDT() As Date
			Get
				Return Me.Get(Of Date)(CType(_container, RENNETOView).RENNETO_WBELASTENDTColumn)
			End Get
			Set(ByVal value As Date)
				Me.Set(Of Date)(CType(_container, RENNETOView).RENNETO_WBELASTENDTColumn, value)
			End Set
		End Property
		<DisplayName("WBELASTET")> Public Property RENNETO_WBELASTET() As Integer
			Get
				Return Me.Get(Of Integer)(CType(_container, RENNETOView).RENNETO_WBELASTETColumn)
			End Get
			Set(ByVal value As Integer)
				Me.Set(Of Integer)(CType(_container, RENNETOView).RENNETO_WBELASTETColumn, value)
			End Set
		End Property
		<DisplayName("WBELASTETDT")> Public Property RENNETO_WBELASTETDT() As Date
			Get
				Return Me.Get(Of Date)(CType(_container, RENNETOView).RENNETO_WBELASTETDTColumn)
			End Get
			Set(ByVal value As Date)
				Me.Set(Of Date)(CType(_container, RENNETOView).RENNETO_WBELASTETDTColumn, value)
			End Set
		End Property
		''' <summary>
		''' WBELBRUTTO, WBELMWST and WBELNETTO are three independent Decimal columns with no
		''' computed link in this class. Writing 100 to WBELNETTO and 19 to WBELMWST leaves
		''' WBELBRUTTO at whatever value it held before.
		''' </summary>
		<DisplayName("WBELBRUTTO")> Public Property RENNETO_WBELBRUTTO() As Decimal
			Get
				Return Me.Get(Of Decimal)(CType(_container, RENNETOView).RENNETO_WBELBRUTTOColumn)
			End Get
			Set(ByVal value As Decimal)
				Me.Set(Of Decimal)(CType(_container, RENNETOView).RENNETO_WBELBRUTTOColumn, value)
			End Set
		End Property
		<DisplayName("WBELMWST")> Public Property RENNETO_WBELMWST() As Decimal
			Get
				Return Me.Get(Of Decimal)(CType(_container, RENNETOView).RENNETO_WBELMWSTColumn)
			End Get
			Set(ByVal value As Decimal)
				Me.Set(Of Decimal)(CType(_container, RENNETOView).RENNETO_WBELMWSTColumn, value)
			End Set
		End Property
		<DisplayName("WBELNETTO")> Public Property RENNETO_WBELNETTO() As Decimal
			Get
				Return Me.Get(Of Decimal)(CType(_container, RENNETOView).RENNETO_WBELNETTOColumn)
			End Get
			Set(ByVal value As Decimal)
				Me.Set(Of Decimal)(CType(_container, RENNETOView).RENNETO_WBELNETTOColumn, value)
			End Set
		End Property
		<DisplayName("ZHLFAELLDT")> Public Property RENNETO_ZHLFAELLDT() As Date
			Get
				Return Me.Get(Of Date)(CType(_container, RENNETOView).RENNETO_ZHLFAELLDTColumn)
			End Get
			Set(ByVal value As Date)
				Me.Set(Of Date)(CType(_container, RENNETOView).RENNETO_ZHLFAELLDTColumn, value)
			End Set
		End Property
		''' <summary>
		''' ZHLVERANL is an Integer and ZHLVERANLDT a Date stored in their own columns. As with
		''' WBELASTEN, setting one does not set the other.
		''' </summary>
		<DisplayName("ZHLVERANL")> Public Property RENNETO_ZHLVERANL() As Integer
			Get
				Return Me.Get(Of Integer)(CType(_container, RENNETOView).RENNETO_ZHLVERANLColumn)
			End Get
			Set(ByVal value As Integer)
				Me.Set(Of Integer)(CType(_container, RENNETOView).RENNETO_ZHLVERANLColumn, value)
			End Set
		End Property
		<DisplayName("ZHLVERANLDT")> Public Property RENNETO_ZHLVERANLDT() As Date
			Get
				Return Me.Get(Of Date)(CType(_container, RENNETOView).RENNETO_ZHLVERANLDTColumn)
			End Get
			Set(ByVal value As Date)
				Me.Set(Of Date)(CType(_container, RENNETOView).RENNETO_ZHLVERANLDTColumn, value)
			End Set
		End Property
		''' <summary>
		''' From here on, the properties come in String groups that share a prefix. Property name
		''' and DisplayName differ: ABRCD_VALUE is shown as ABRCD_DESC, so binding by property name
		''' uses ABRCD_VALUE, while anything reading DisplayName sees ABRCD_DESC.
		''' </summary>
		<DisplayName("ABRCD_DESC")> Public Property ABRCD_VALUE() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).ABRCD_VALUEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).ABRCD_VALUEColumn, value)
			End Set
		End Property
		''' <summary>
		''' VALUE1 exists for ABRCD and BEAID but not for ADRS, BUTYP or EWSL, and FOERDERAKTE goes
		''' up to VALUE5. Code that walks the groups by building member names must allow for these
		''' gaps.
		''' </summary>
		<DisplayName("ABRCD_VALUE1")> Public Property ABRCD_VALUE1() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).ABRCD_VALUE1Column)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).ABRCD_VALUE1Column, value)
			End Set
		End Property
		''' <summary>
		''' ABRCD_VALUEDB carries the bare group name ABRCD as its DisplayName, so a lookup by the
		''' display name ABRCD lands on this member, not on ABRCD_VALUE. ADRS, BEAID, BUTYP and EWSL
		''' use the same mapping.
		''' </summary>
		<DisplayName("ABRCD")> Public Property ABRCD_VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).ABRCD_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				' Each group member is its own column. Setting ABRCD_VALUEDB does not refresh
				' ABRCD_VALUE or any other ABRCD_ property through this class.
				Me.Set(Of String)(CType(_container, RENNETOView).ABRCD_VALUEDBColumn, value)
			End Set
		End Property
		''' <summary>
		''' The FIC, INFOCONDPARAM and QMODE members keep their property name as DisplayName, unlike
		''' the VALUE and VALUEDB members.
		''' </summary>
		<DisplayName("ABRCD_VALUEFIC")> Public Property ABRCD_VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).ABRCD_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).ABRCD_VALUEFICColumn, value)
			End Set
		End Property
		<DisplayName("ABRCD_VALUEINFOCONDPARAM")> Public Property ABRCD_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).ABRCD_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).ABRCD_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		<DisplayName("ABRCD_VALUEQMODE")> Public Property ABRCD_VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).ABRCD_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).ABRCD_VALUEQMODEColumn, value)
			End Set
		End Property
		''' <summary>
		''' ADRS follows the ABRCD pattern without VALUE1. It has VALUE, VALUEDB, VALUEFIC,
		''' VALUEINFOCONDPARAM and VALUEQMODE, each bound to its own column on RENNETOView.
		''' </summary>
		<DisplayName("ADRS_DESC")> Public Property ADRS_VALUE() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).ADRS_VALUEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).ADRS_VALUEColumn, value)
			End Set
		End Property
		<DisplayName("ADRS")> Public Property ADRS_VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).ADRS_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).ADRS_VALUEDBColumn, value)
			End Set
		End Property
		<DisplayName("ADRS_VALUEFIC")> Public Property ADRS_VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).ADRS_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).ADRS_VALUEFICColumn, value)
			End Set
		End Property
		<DisplayName("ADRS_VALUEINFOCONDPARAM")> Public Property ADRS_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).ADRS_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).ADRS_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		<DisplayName("ADRS_VALUEQMODE")> Public Property ADRS_VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).ADRS_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).ADRS_VALUEQMODEColumn, value)
			End Set
		End Property
		''' <summary>
		''' BEAID has the same six members as ABRCD, including VALUE1, and each is read through its
		''' own column member on RENNETOView.
		''' </summary>
		<DisplayName("BEAID_DESC")> Public Property BEAID_VALUE() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).BEAID_VALUEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).BEAID_VALUEColumn, value)
			End Set
		End Property
		<DisplayName("BEAID_VALUE1")> Public Property BEAID_VALUE1() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).BEAID_VALUE1Column)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).BEAID_VALUE1Column, value)
			End Set
		End Property
		<DisplayName("BEAID")> Public Property BEAID_VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).BEAID_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).BEAID_VALUEDBColumn, value)
			End Set
		End Property
		<DisplayName("BEAID_VALUEFIC")> Public Property BEAID_VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).BEAID_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).BEAID_VALUEFICColumn, value)
			End Set
		End Property
		<DisplayName("BEAID_VALUEINFOCONDPARAM")> Public Property BEAID_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).BEAID_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).BEAID_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		<DisplayName("BEAID_VALUEQMODE")> Public Property BEAID_VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).BEAID_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).BEAID_VALUEQMODEColumn, value)
			End Set
		End Property
		''' <summary>
		''' BUTYP, like ADRS and EWSL below, has no VALUE1 member. Its five members use the same
		''' DisplayName scheme as ABRCD.
		''' </summary>
		<DisplayName("BUTYP_DESC")> Public Property BUTYP_VALUE() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).BUTYP_VALUEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).BUTYP_VALUEColumn, value)
			End Set
		End Property
		<DisplayName("BUTYP")> Public Property BUTYP_VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).BUTYP_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).BUTYP_VALUEDBColumn, value)
			End Set
		End Property
		<DisplayName("BUTYP_VALUEFIC")> Public Property BUTYP_VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).BUTYP_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).BUTYP_VALUEFICColumn, value)
			End Set
		End Property
		<DisplayName("BUTYP_VALUEINFOCONDPARAM")> Public Property BUTYP_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).BUTYP_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).BUTYP_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		<DisplayName("BUTYP_VALUEQMODE")> Public Property BUTYP_VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).BUTYP_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).BUTYP_VALUEQMODEColumn, value)
			End Set
		End Property
		''' <summary>
		''' EWSL repeats the BUTYP layout: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
		''' VALUEQMODE.
		''' </summary>
		<DisplayName("EWSL_DESC")> Public Property EWSL_VALUE() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).EWSL_VALUEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).EWSL_VALUEColumn, value)
			End Set
		End Property
		<DisplayName("EWSL")> Public Property EWSL_VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).EWSL_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).EWSL_VALUEDBColumn, value)
			End Set
		End Property
		<DisplayName("EWSL_VALUEFIC")> Public Property EWSL_VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).EWSL_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).EWSL_VALUEFICColumn, value)
			End Set
		End Property
		<DisplayName("EWSL_VALUEINFOCONDPARAM")> Public Property EWSL_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).EWSL_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).EWSL_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		<DisplayName("EWSL_VALUEQMODE")> Public Property EWSL_VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).EWSL_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).EWSL_VALUEQMODEColumn, value)
			End Set
		End Property
		''' <summary>
		''' FOERDERAKTE differs from the other groups: it has VALUE and VALUE1 through VALUE5 but no
		''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM or VALUEQMODE, so no member carries the bare
		''' DisplayName FOERDERAKTE.
		''' </summary>
		<DisplayName("FOERDERAKTE_DESC")> Public Property FOERDERAKTE_VALUE() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUEColumn, value)
			End Set
		End Property
		<DisplayName("FOERDERAKTE_VALUE1")> Public Property FOERDERAKTE_VALUE1() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUE1Column)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUE1Column, value)
			End Set
		End Property
		''' <summary>
		''' VALUE2 to VALUE5 each keep their property name as DisplayName and bind to their own
		''' numbered column. Nothing in this class orders or links the numbered values.
		''' </summary>
		<DisplayName("FOERDERAKTE_VALUE2")> Public Property FOERDERAKTE_VALUE2() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUE2Column)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUE2Column, value)
			End Set
		End Property
		<DisplayName("FOERDERAKTE_VALUE3")> Public Property FOERDERAKTE_VALUE3() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUE3Column)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUE3Column, value)
			End Set
		End Property
		<DisplayName("FOERDERAKTE_VALUE4")> Public Property FOERDERAKTE_VALUE4() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUE4Column)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUE4Column, value)
			End Set
		End Property
		<DisplayName("FOERDERAKTE_VALUE5")> Public Property FOERDERAKTE_VALUE5() As String
			Get
				Return Me.Get(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUE5Column)
			End Get
			Set(ByVal value As String)
				' As in every setter of this class, the value goes to Set(Of String) unchanged.
				' Any validation or change notification for this column happens, if at all,
				' outside this class.
				Me.Set(Of String)(CType(_container, RENNETOView).FOERDERAKTE_VALUE5Column, value)
			End Set
		End Property
	End Class
End Class
End Namespace
