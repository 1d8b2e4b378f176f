' Exposes string-valued columns of a TALAView as typed properties on each TALARowView row, storing
' and fetching every value through the base ModelRowView's generic [Get] and [Set] methods. Each
' getter and setter first casts the inherited _container to TALAView to reach the column member
' named after the property plus a Column suffix. It then casts that column to ModelColumn(Of
' String) before handing it to [Get](Of String) or [Set](Of String). The properties come in groups
' sharing a stem, each with _VALUE, _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE
' members; GLTLANDSL adds _VALUE1 and _VALUE2, and ENDELZY has only _VALUEQMODE here. The
' DisplayName attributes set the captions that TypeDescriptor-based tools such as grids and
' property editors read, and these captions differ from the property name for the _VALUE and
' _VALUEDB members.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.TALA

	Partial Public Class TALAView

		Inherits ObroFen.Data.Specialized.ModelView

		Partial Public Class TALARowView

			Inherits ModelRowView

			''' <summary>
			''' ENDELZY contributes only its _VALUEQMODE member here, so its caption simply equals
			''' its property name, unlike the _VALUE and _VALUEDB members of the stems below.
			''' </summary>
			<DisplayName("ENDELZY_VALUEQMODE")>
			Public Property ENDELZY_VALUEQMODE() As String
				Get
					' The double cast runs on every read: _container becomes TALAView to reach
					' ENDELZY_VALUEQMODEColumn, and that column becomes ModelColumn(Of String) so
					' [Get](Of String) returns a String; a row whose container is not a TALAView
					' makes the first CType throw InvalidCastException.
					Return [Get](Of String)(CType(CType(_container, TALAView).ENDELZY_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' The value is passed on unchanged, Nothing included; no check is made here,
					' so whatever [Set](Of String) does with it decides the outcome.
					[Set](Of String)(CType(CType(_container, TALAView).ENDELZY_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Caption and name diverge here: the property ENTFSTGSL1_VALUE is shown as
			''' ENTFSTGSL1_DESC, so code that finds properties by display name must use the _DESC
			''' form, while reflection by name needs _VALUE.
			''' </summary>
			<DisplayName("ENTFSTGSL1_DESC")>
			Public Property ENTFSTGSL1_VALUE() As String
				Get
					' Reads through ENTFSTGSL1_VALUEColumn, the view member whose name is the
					' property name plus Column; renaming either side without the other stops this
					' line from compiling.
					Return [Get](Of String)(CType(CType(_container, TALAView).ENTFSTGSL1_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ENTFSTGSL1_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The _VALUEDB member carries the bare stem as its caption, so for this stem a grid
			''' header reads ENTFSTGSL1 while code refers to ENTFSTGSL1_VALUEDB.
			''' </summary>
			<DisplayName("ENTFSTGSL1")>
			Public Property ENTFSTGSL1_VALUEDB() As String
				Get
					' Backed by its own column, separate from ENTFSTGSL1_VALUEColumn, so writing
					' the _VALUEDB member does not change what the _VALUE member returns in this
					' code.
					Return [Get](Of String)(CType(CType(_container, TALAView).ENTFSTGSL1_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ENTFSTGSL1_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE keep captions identical to their
			''' property names, so only two of the five members in each stem are renamed for
			''' display.
			''' </summary>
			<DisplayName("ENTFSTGSL1_VALUEFIC")>
			Public Property ENTFSTGSL1_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ENTFSTGSL1_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' Writes go to ENTFSTGSL1_VALUEFICColumn of whichever TALAView currently holds
					' this row, because the container is looked up on each call rather than kept
					' in the row.
					[Set](Of String)(CType(CType(_container, TALAView).ENTFSTGSL1_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ENTFSTGSL1_VALUEINFOCONDPARAM")>
			Public Property ENTFSTGSL1_VALUEINFOCONDPARAM() As String
				Get
					' Same column-per-property pattern: the getter depends only on
					' ENTFSTGSL1_VALUEINFOCONDPARAMColumn and on the cast of _container
					' succeeding.
					Return [Get](Of String)(CType(CType(_container, TALAView).ENTFSTGSL1_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ENTFSTGSL1_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ENTFSTGSL1_VALUEQMODE")>
			Public Property ENTFSTGSL1_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ENTFSTGSL1_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ENTFSTGSL1_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The ENTFSTGSL2 group repeats the ENTFSTGSL1 layout member for member; when copying a
			''' block from the group above, both the column reference and the caption string must be
			''' changed, or the property will read the wrong column or show the wrong header.
			''' </summary>
			<DisplayName("ENTFSTGSL2_DESC")>
			Public Property ENTFSTGSL2_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ENTFSTGSL2_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ENTFSTGSL2_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' For this stem, the mapping resolves to ENTFSTGSL2_VALUE shown as ENTFSTGSL2_DESC and
			''' ENTFSTGSL2_VALUEDB shown as ENTFSTGSL2.
			''' </summary>
			<DisplayName("ENTFSTGSL2")>
			Public Property ENTFSTGSL2_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ENTFSTGSL2_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ENTFSTGSL2_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ENTFSTGSL2_VALUEFIC")>
			Public Property ENTFSTGSL2_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ENTFSTGSL2_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ENTFSTGSL2_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ENTFSTGSL2_VALUEINFOCONDPARAM")>
			Public Property ENTFSTGSL2_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ENTFSTGSL2_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' The setter and getter of a property always name the same column, so a value
					' written here is the one the matching getter reads back through [Get](Of
					' String).
					[Set](Of String)(CType(CType(_container, TALAView).ENTFSTGSL2_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ENTFSTGSL2_VALUEQMODE")>
			Public Property ENTFSTGSL2_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ENTFSTGSL2_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ENTFSTGSL2_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' ERSTALGO follows the same mapping: ERSTALGO_VALUE is shown as ERSTALGO_DESC, and the
			''' next property, ERSTALGO_VALUEDB, is shown as plain ERSTALGO.
			''' </summary>
			<DisplayName("ERSTALGO_DESC")>
			Public Property ERSTALGO_VALUE() As String
				Get
					' Each access resolves ERSTALGO_VALUEColumn anew from the container instead of
					' caching it in the row, so the row always uses the column object the view
					' exposes at that moment.
					Return [Get](Of String)(CType(CType(_container, TALAView).ERSTALGO_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ERSTALGO_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERSTALGO")>
			Public Property ERSTALGO_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ERSTALGO_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ERSTALGO_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERSTALGO_VALUEFIC")>
			Public Property ERSTALGO_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ERSTALGO_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ERSTALGO_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERSTALGO_VALUEINFOCONDPARAM")>
			Public Property ERSTALGO_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ERSTALGO_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' As with every setter here, the column is cast to ModelColumn(Of String),
					' which fixes the value type at String for this member.
					[Set](Of String)(CType(CType(_container, TALAView).ERSTALGO_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERSTALGO_VALUEQMODE")>
			Public Property ERSTALGO_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ERSTALGO_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ERSTALGO_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' ERSTLZY again pairs a _VALUE property captioned ERSTLZY_DESC with a _VALUEDB
			''' property captioned ERSTLZY, followed by three members whose captions match their
			''' names.
			''' </summary>
			<DisplayName("ERSTLZY_DESC")>
			Public Property ERSTLZY_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ERSTLZY_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ERSTLZY_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERSTLZY")>
			Public Property ERSTLZY_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ERSTLZY_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' Writes the bare-stem column, the one whose caption is ERSTLZY; it is
					' independent of ERSTLZY_VALUEColumn.
					[Set](Of String)(CType(CType(_container, TALAView).ERSTLZY_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERSTLZY_VALUEFIC")>
			Public Property ERSTLZY_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ERSTLZY_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ERSTLZY_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERSTLZY_VALUEINFOCONDPARAM")>
			Public Property ERSTLZY_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ERSTLZY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ERSTLZY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("ERSTLZY_VALUEQMODE")>
			Public Property ERSTLZY_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).ERSTLZY_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).ERSTLZY_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' GLTLANDSL is the only stem that has _VALUE1 and _VALUE2 members besides the usual
			''' five, giving it seven properties in all.
			''' </summary>
			<DisplayName("GLTLANDSL_DESC")>
			Public Property GLTLANDSL_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' GLTLANDSL_VALUE1 and GLTLANDSL_VALUE2 keep their own names as captions, unlike
			''' GLTLANDSL_VALUE, which is shown as GLTLANDSL_DESC.
			''' </summary>
			<DisplayName("GLTLANDSL_VALUE1")>
			Public Property GLTLANDSL_VALUE1() As String
				Get
					' The two numbered members are backed by separate columns,
					' GLTLANDSL_VALUE1Column and GLTLANDSL_VALUE2Column, so setting one leaves the
					' other untouched here.
					Return [Get](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUE1Column, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUE1Column, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("GLTLANDSL_VALUE2")>
			Public Property GLTLANDSL_VALUE2() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUE2Column, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUE2Column, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Placed after the numbered members but mapped like the other stems: the bare caption
			''' GLTLANDSL belongs to GLTLANDSL_VALUEDB.
			''' </summary>
			<DisplayName("GLTLANDSL")>
			Public Property GLTLANDSL_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("GLTLANDSL_VALUEFIC")>
			Public Property GLTLANDSL_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("GLTLANDSL_VALUEINFOCONDPARAM")>
			Public Property GLTLANDSL_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("GLTLANDSL_VALUEQMODE")>
			Public Property GLTLANDSL_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).GLTLANDSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The STATUSAKT group has the standard five members; STATUSAKT_VALUE is shown as
			''' STATUSAKT_DESC and STATUSAKT_VALUEDB as STATUSAKT.
			''' </summary>
			<DisplayName("STATUSAKT_DESC")>
			Public Property STATUSAKT_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).STATUSAKT_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).STATUSAKT_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("STATUSAKT")>
			Public Property STATUSAKT_VALUEDB() As String
				Get
					' Like every getter here, this line does nothing but delegate, so the value
					' returned is exactly what [Get](Of String) yields for
					' STATUSAKT_VALUEDBColumn.
					Return [Get](Of String)(CType(CType(_container, TALAView).STATUSAKT_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).STATUSAKT_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("STATUSAKT_VALUEFIC")>
			Public Property STATUSAKT_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).STATUSAKT_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).STATUSAKT_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("STATUSAKT_VALUEINFOCONDPARAM")>
			Public Property STATUSAKT_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).STATUSAKT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).STATUSAKT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("STATUSAKT_VALUEQMODE")>
			Public Property STATUSAKT_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).STATUSAKT_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).STATUSAKT_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' STATUSSACH mirrors STATUSAKT one to one, with its own five columns on the view; each
			''' property refers only to columns prefixed STATUSSACH.
			''' </summary>
			<DisplayName("STATUSSACH_DESC")>
			Public Property STATUSSACH_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).STATUSSACH_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).STATUSSACH_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("STATUSSACH")>
			Public Property STATUSSACH_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).STATUSSACH_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).STATUSSACH_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("STATUSSACH_VALUEFIC")>
			Public Property STATUSSACH_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).STATUSSACH_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).STATUSSACH_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("STATUSSACH_VALUEINFOCONDPARAM")>
			Public Property STATUSSACH_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).STATUSSACH_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' The container cast is repeated in every accessor, so moving a row to a
					' container of another type makes each of these calls fail, not just the
					' first.
					[Set](Of String)(CType(CType(_container, TALAView).STATUSSACH_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("STATUSSACH_VALUEQMODE")>
			Public Property STATUSSACH_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).STATUSSACH_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).STATUSSACH_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The stem TAXZHLÜBER contains a non-ASCII letter, which VB accepts in identifiers;
			''' the caption string, the property name and the view's column member must all use the
			''' same character for lookups by name to match.
			''' </summary>
			<DisplayName("TAXZHLÜBER_DESC")>
			Public Property TAXZHLÜBER_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).TAXZHLÜBER_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).TAXZHLÜBER_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The bare caption TAXZHLÜBER again belongs to the _VALUEDB member, not the _VALUE
			''' member, which is shown as TAXZHLÜBER_DESC.
			''' </summary>
			<DisplayName("TAXZHLÜBER")>
			Public Property TAXZHLÜBER_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).TAXZHLÜBER_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).TAXZHLÜBER_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("TAXZHLÜBER_VALUEFIC")>
			Public Property TAXZHLÜBER_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).TAXZHLÜBER_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).TAXZHLÜBER_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<DisplayName("TAXZHLÜBER_VALUEINFOCONDPARAM")>
			Public Property TAXZHLÜBER_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).TAXZHLÜBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).TAXZHLÜBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Last of the 43 properties here; all of them are String and read and write through
			''' ModelColumn(Of String), so a new member added in this style needs a matching column
			''' on TALAView and the same two casts.
			''' </summary>
			<DisplayName("TAXZHLÜBER_VALUEQMODE")>
			Public Property TAXZHLÜBER_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, TALAView).TAXZHLÜBER_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, TALAView).TAXZHLÜBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

		End Class

	End Class

End Namespace
