' Gives each row of a P5AKTEView typed, named access to its column values. Every property reads
' through the inherited [Get] and writes through [Set], passing the column object that the owning
' view exposes for that field. The row reaches that view through the inherited _container field,
' which must hold a P5AKTEView. Each column is cast to ModelColumn(Of T) of the property's own
' type, so values come back typed. The properties keep no state of their own, and each access goes
' through [Get] or [Set] again. The DisplayName attributes set the names that
' System.ComponentModel consumers such as grids and property editors show, and for several
' properties that name differs from the property name.
Imports System.ComponentModel
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHG

	Partial Public Class P5AKTEView
		Inherits ObroFen.Data.Specialized.ModelView

		Partial Public Class P5AKTERowView
			Inherits ObroFen.Data.ModelRowView
#Region "Spalten"

			''' <summary>
			''' DisplayNameAttribute makes TypeDescriptor-based consumers such as bound grid headers
			''' and property grids show STATUSTXDAT instead of the P5AKTE_-prefixed property name.
			''' Reflection and binding paths still need the property name itself.
			''' </summary>
			<DisplayName("STATUSTXDAT")>
			Public Property P5AKTE_STATUSTXDAT() As Date
				Get
					' Get and Set are VB keywords, so the base members are called in brackets. The
					' inner CType turns _container into P5AKTEView so its column members can be
					' reached. It throws InvalidCastException if the row belongs to another view
					' type, and a Nothing container fails at the member access. The outer CType
					' narrows the column to ModelColumn(Of Date) so it matches the type argument
					' of [Get].
					Return [Get](Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_STATUSTXDATColumn, ModelColumn(Of Date)))
				End Get
				Set(value As Date)
					' Date is a value type, so a caller who assigns Nothing here passes
					' Date.MinValue (1/1/0001 00:00) to [Set], not a null reference.
					[Set](Of Date)(CType(CType(_container, P5AKTEView).P5AKTE_STATUSTXDATColumn, ModelColumn(Of Date)), value)
				End Set
			End Property

			''' <summary>
			''' String properties take the same path as the Date one, and because String is a
			''' reference type this property passes Nothing on to [Get] and [Set] unchanged.
			''' </summary>
			<DisplayName("STATUSTXINFO")>
			Public Property P5AKTE_STATUSTXINFO() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_STATUSTXINFOColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					' The getter and the setter name the same view column. If a column member on
					' P5AKTEView is renamed or retyped, both lines must change together, and so
					' must the ModelColumn(Of String) cast.
					[Set](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_STATUSTXINFOColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as STATUSTXUSID. The property follows the same read/write path through the
			''' view's column as the other P5AKTE_ members.
			''' </summary>
			<DisplayName("STATUSTXUSID")>
			Public Property P5AKTE_STATUSTXUSID() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_STATUSTXUSIDColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					' Writes go straight to [Set] without any check here, so any length or format
					' rule for this value is left to the base row view or the column.
					[Set](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_STATUSTXUSIDColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as THESAUREN. Like every P5AKTE_ property, it depends on P5AKTEView exposing a
			''' column member of exactly the name used below.
			''' </summary>
			<DisplayName("THESAUREN")>
			Public Property P5AKTE_THESAUREN() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_THESAURENColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_THESAURENColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' A Short column, so the property takes -32,768 to 32,767. With Option Strict Off,
			''' assigning an Integer such as 40000 throws OverflowException in the implicit
			''' conversion before [Set] runs. With Option Strict On, such an assignment does not
			''' compile without an explicit conversion.
			''' </summary>
			<DisplayName("UAKTE")>
			Public Property P5AKTE_UAKTE() As Short
				Get
					' The column must be usable as ModelColumn(Of Short). If the view's column is
					' typed differently, this CType fails at run time.
					Return [Get](Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_UAKTEColumn, ModelColumn(Of Short)))
				End Get
				Set(value As Short)
					[Set](Of Short)(CType(CType(_container, P5AKTEView).P5AKTE_UAKTEColumn, ModelColumn(Of Short)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as UNIFLD, and read and written as a String through the view's matching
			''' column.
			''' </summary>
			<DisplayName("UNIFLD")>
			Public Property P5AKTE_UNIFLD() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_UNIFLDColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_UNIFLDColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The identifier contains the letter Ä, which VB allows. Reflection lookups, binding
			''' paths and callers must use that exact character, and the display name carries it
			''' too.
			''' </summary>
			<DisplayName("USERÄN1")>
			Public Property P5AKTE_USERÄN1() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_USERÄN1Column, ModelColumn(Of String)))
				End Get
				Set(value As String)
					' The three USERÄN properties differ only in their trailing digit and column
					' member, so a copy-edit that keeps the wrong digit would silently read or
					' write a neighbouring column.
					[Set](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_USERÄN1Column, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("USERÄN2")>
			Public Property P5AKTE_USERÄN2() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_USERÄN2Column, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_USERÄN2Column, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("USERÄN3")>
			Public Property P5AKTE_USERÄN3() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_USERÄN3Column, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_USERÄN3Column, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as USERZU, and stored as a String through the view's USERZU column member.
			''' </summary>
			<DisplayName("USERZU")>
			Public Property P5AKTE_USERZU() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_USERZUColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_USERZUColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as UZBER. Reads and writes use the same column member of the view.
			''' </summary>
			<DisplayName("UZBER")>
			Public Property P5AKTE_UZBER() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_UZBERColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_UZBERColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as WICHTUNGBER. It is a String even though it goes through the same generic
			''' path as the numeric properties.
			''' </summary>
			<DisplayName("WICHTUNGBER")>
			Public Property P5AKTE_WICHTUNGBER() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_WICHTUNGBERColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_WICHTUNGBERColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The last P5AKTE_-prefixed property. The properties that follow use other prefixes
			''' but the same container and column access.
			''' </summary>
			<DisplayName("ZUOBER")>
			Public Property P5AKTE_ZUOBER() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ZUOBERColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).P5AKTE_ZUOBERColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The AKTEEX01_ family starts here. Each member maps to an AKTEEX01_…Column property
			''' of P5AKTEView, and for most of them the display name equals the property name.
			''' </summary>
			<DisplayName("AKTEEX01_ABLG")>
			Public Property AKTEEX01_ABLG() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_ABLGColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_ABLGColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("AKTEEX01_APBEM")>
			Public Property AKTEEX01_APBEM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_APBEMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_APBEMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as AKTEEX01_APEMAIL. The value is passed through as a plain String, with no
			''' format check in this property.
			''' </summary>
			<DisplayName("AKTEEX01_APEMAIL")>
			Public Property AKTEEX01_APEMAIL() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_APEMAILColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_APEMAILColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("AKTEEX01_APNAME")>
			Public Property AKTEEX01_APNAME() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_APNAMEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_APNAMEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("AKTEEX01_APTEL")>
			Public Property AKTEEX01_APTEL() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_APTELColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_APTELColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as AKTEEX01_BEM. Like its neighbours, the getter and setter must stay pointed
			''' at the same column member.
			''' </summary>
			<DisplayName("AKTEEX01_BEM")>
			Public Property AKTEEX01_BEM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_BEMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_BEMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("AKTEEX01_DESCRIPTION")>
			Public Property AKTEEX01_DESCRIPTION() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_DESCRIPTIONColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_DESCRIPTIONColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("AKTEEX01_FACHG")>
			Public Property AKTEEX01_FACHG() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_FACHGColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_FACHGColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' An Integer column with a range of -2,147,483,648 to 2,147,483,647. With Option
			''' Strict Off, assigning a Long such as 3,000,000,000 throws OverflowException in the
			''' implicit conversion before [Set] is called.
			''' </summary>
			<DisplayName("AKTEEX01_FACTOR")>
			Public Property AKTEEX01_FACTOR() As Integer
				Get
					' The column must be usable as ModelColumn(Of Integer), which matches the type
					' argument of [Get].
					Return [Get](Of Integer)(CType(CType(_container, P5AKTEView).AKTEEX01_FACTORColumn, ModelColumn(Of Integer)))
				End Get
				Set(value As Integer)
					[Set](Of Integer)(CType(CType(_container, P5AKTEView).AKTEEX01_FACTORColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property

			<DisplayName("AKTEEX01_FEGRUBER")>
			Public Property AKTEEX01_FEGRUBER() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_FEGRUBERColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_FEGRUBERColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as AKTEEX01_INHRIGHTS, and held as a String like most AKTEEX01_ members.
			''' </summary>
			<DisplayName("AKTEEX01_INHRIGHTS")>
			Public Property AKTEEX01_INHRIGHTS() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_INHRIGHTSColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_INHRIGHTSColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("AKTEEX01_INTNR")>
			Public Property AKTEEX01_INTNR() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_INTNRColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_INTNRColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("AKTEEX01_LIPRO")>
			Public Property AKTEEX01_LIPRO() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_LIPROColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_LIPROColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("AKTEEX01_LIZBEM")>
			Public Property AKTEEX01_LIZBEM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_LIZBEMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_LIZBEMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as AKTEEX01_TECHNO. It uses the same container cast and column access as the
			''' rest of the family.
			''' </summary>
			<DisplayName("AKTEEX01_TECHNO")>
			Public Property AKTEEX01_TECHNO() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_TECHNOColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_TECHNOColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The display name AKTEEX01_DESC does not match the property name AKTEEX01_VALUE.
			''' Lookups by display name must use AKTEEX01_DESC, while reflection and binding paths
			''' must use AKTEEX01_VALUE.
			''' </summary>
			<DisplayName("AKTEEX01_DESC")>
			Public Property AKTEEX01_VALUE() As Double
				Get
					' A Double column, so the value goes through [Get](Of Double) and the column
					' must be usable as ModelColumn(Of Double).
					Return [Get](Of Double)(CType(CType(_container, P5AKTEView).AKTEEX01_VALUEColumn, ModelColumn(Of Double)))
				End Get
				Set(value As Double)
					[Set](Of Double)(CType(CType(_container, P5AKTEView).AKTEEX01_VALUEColumn, ModelColumn(Of Double)), value)
				End Set
			End Property

			<DisplayName("AKTEEX01_VTRGINF")>
			Public Property AKTEEX01_VTRGINF() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_VTRGINFColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).AKTEEX01_VTRGINFColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Another Integer column. It has the same range and Option Strict conversion rules as
			''' AKTEEX01_FACTOR.
			''' </summary>
			<DisplayName("AKTEEX01_WEIGHT")>
			Public Property AKTEEX01_WEIGHT() As Integer
				Get
					Return [Get](Of Integer)(CType(CType(_container, P5AKTEView).AKTEEX01_WEIGHTColumn, ModelColumn(Of Integer)))
				End Get
				Set(value As Integer)
					[Set](Of Integer)(CType(CType(_container, P5AKTEView).AKTEEX01_WEIGHTColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property

			''' <summary>
			''' Five ID-suffixed members (ID, IDDB, IDFIC, IDINFOCONDPARAM, IDQMODE) each map to
			''' their own view column. A VALUE-suffixed set with the same endings follows them.
			''' </summary>
			<DisplayName("FEGRUCAPTIONIDBER_ID")>
			Public Property FEGRUCAPTIONIDBER_ID() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("FEGRUCAPTIONIDBER_IDDB")>
			Public Property FEGRUCAPTIONIDBER_IDDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("FEGRUCAPTIONIDBER_IDFIC")>
			Public Property FEGRUCAPTIONIDBER_IDFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as FEGRUCAPTIONIDBER_IDINFOCONDPARAM. It is kept as its own column, apart from
			''' the VALUEINFOCONDPARAM member further down.
			''' </summary>
			<DisplayName("FEGRUCAPTIONIDBER_IDINFOCONDPARAM")>
			Public Property FEGRUCAPTIONIDBER_IDINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("FEGRUCAPTIONIDBER_IDQMODE")>
			Public Property FEGRUCAPTIONIDBER_IDQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The VALUE property carries the display name FEGRUCAPTIONIDBER_DESC, not its own
			''' name. The same _VALUE-to-_DESC pairing is used for ERFVIELZW1ID, ERFVIELZW2ID,
			''' LANDSL and NAMEAGANID.
			''' </summary>
			<DisplayName("FEGRUCAPTIONIDBER_DESC")>
			Public Property FEGRUCAPTIONIDBER_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The VALUEDB property carries the bare family name FEGRUCAPTIONIDBER as its display
			''' name. A consumer that searches for that name therefore lands on VALUEDB, not on
			''' VALUE.
			''' </summary>
			<DisplayName("FEGRUCAPTIONIDBER")>
			Public Property FEGRUCAPTIONIDBER_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' For the FIC, INFOCONDPARAM and QMODE members the display name equals the property
			''' name, so only VALUE and VALUEDB are relabelled.
			''' </summary>
			<DisplayName("FEGRUCAPTIONIDBER_VALUEFIC")>
			Public Property FEGRUCAPTIONIDBER_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("FEGRUCAPTIONIDBER_VALUEINFOCONDPARAM")>
			Public Property FEGRUCAPTIONIDBER_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("FEGRUCAPTIONIDBER_VALUEQMODE")>
			Public Property FEGRUCAPTIONIDBER_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The ERFVIELZW1ID family follows the same layout: VALUE is shown as the _DESC name,
			''' VALUEDB as the bare name, and the other three under their own names.
			''' </summary>
			<DisplayName("ERFVIELZW1ID_DESC")>
			Public Property ERFVIELZW1ID_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as ERFVIELZW1ID. It reads and writes the view's VALUEDB column, not the VALUE
			''' column.
			''' </summary>
			<DisplayName("ERFVIELZW1ID")>
			Public Property ERFVIELZW1ID_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERFVIELZW1ID_VALUEFIC")>
			Public Property ERFVIELZW1ID_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as ERFVIELZW1ID_VALUEINFOCONDPARAM, and mapped to its own view column like the
			''' other suffixed members.
			''' </summary>
			<DisplayName("ERFVIELZW1ID_VALUEINFOCONDPARAM")>
			Public Property ERFVIELZW1ID_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERFVIELZW1ID_VALUEQMODE")>
			Public Property ERFVIELZW1ID_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW1ID_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The ERFVIELZW2ID family repeats the ERFVIELZW1ID layout. Its members use the
			''' ERFVIELZW2ID_…Column members of the view, so the digit in each column name must
			''' match the property.
			''' </summary>
			<DisplayName("ERFVIELZW2ID_DESC")>
			Public Property ERFVIELZW2ID_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as ERFVIELZW2ID. Like the other VALUEDB properties, it takes the bare family
			''' name as its display name.
			''' </summary>
			<DisplayName("ERFVIELZW2ID")>
			Public Property ERFVIELZW2ID_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERFVIELZW2ID_VALUEFIC")>
			Public Property ERFVIELZW2ID_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERFVIELZW2ID_VALUEINFOCONDPARAM")>
			Public Property ERFVIELZW2ID_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERFVIELZW2ID_VALUEQMODE")>
			Public Property ERFVIELZW2ID_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).ERFVIELZW2ID_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The LANDSL family has the same five-member layout. VALUE is shown as LANDSL_DESC and
			''' VALUEDB as LANDSL.
			''' </summary>
			<DisplayName("LANDSL_DESC")>
			Public Property LANDSL_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).LANDSL_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).LANDSL_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("LANDSL")>
			Public Property LANDSL_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).LANDSL_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).LANDSL_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("LANDSL_VALUEFIC")>
			Public Property LANDSL_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).LANDSL_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).LANDSL_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("LANDSL_VALUEINFOCONDPARAM")>
			Public Property LANDSL_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).LANDSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).LANDSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as LANDSL_VALUEQMODE, and stored as a String through the view's QMODE column
			''' for LANDSL.
			''' </summary>
			<DisplayName("LANDSL_VALUEQMODE")>
			Public Property LANDSL_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).LANDSL_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).LANDSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The NAMEAGANID family here has a VALUE and a VALUEDB property. No FIC, INFOCONDPARAM
			''' or QMODE property for it appears alongside, so code that walks all five suffixes per
			''' family must allow for that.
			''' </summary>
			<DisplayName("NAMEAGANID_DESC")>
			Public Property NAMEAGANID_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Shown as NAMEAGANID, the bare family name, following the same VALUEDB display-name
			''' rule as the other families.
			''' </summary>
			<DisplayName("NAMEAGANID")>
			Public Property NAMEAGANID_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					' Writes through the view's NAMEAGANID_VALUEDB column. This goes through the
					' same container cast as every other setter, so it fails the same way if the
					' row is not owned by a P5AKTEView.
					[Set](Of String)(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

#End Region

		End Class

	End Class

End Namespace
