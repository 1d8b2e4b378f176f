' Exposes the columns of P5RENNETOView as String properties on its nested row view, so that code
' and data binding can read and write one row's cells by property instead of by column object.
' Each property resolves its column through the row's container on every access and hands it to
' the base row's generic Get or Set, so the view holds the columns and the base row handles the
' values. The properties fall into four name groups, WBELASTETUID, WBELSTSL, ZHLART and
' ZHLVERANLUID, each with VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE members. All groups
' but WBELASTETUID also have a VALUE member, and ZHLVERANLUID adds VALUE1.
Imports PO7DataClassLibrary.Enums
Imports System.Windows.Forms
Imports LibTranslation
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic.Columns
Imports ObroFen.Data.Expressions
Imports PO7KeyLibrary.Abstraction
Imports BaseGFunctions
Imports BaseGFunctions.DebugFunctions
Imports BasePO7Statics.PO7StaticFunctions

Namespace BaseTypes.PW.RENNETO
	Partial Public Class P5RENNETOView : Inherits ObroFen.Data.Specialized.ModelView
		Partial Class P5RENNETORowView : Inherits ObroFen.Data.ModelRowView

#Region "Columns"
			''' <summary>
			''' Every property in this region follows one pattern. It reaches its column through the
			''' owning P5RENNETOView and reads or writes a String through the base row's Get and Set,
			''' so no property holds its own value. The DisplayName attribute, not the property
			''' name, is what PropertyDescriptor-based binding shows as the label. Renaming a
			''' property therefore leaves its label unchanged, and changing a label leaves the
			''' property name intact.
			''' </summary>
			<System.ComponentModel.DisplayName("WBELASTETUID")>
			Public Property WBELASTETUID_VALUEDB() As String
				Get
					' CType on _container throws InvalidCastException when the row belongs to a
					' view of any type other than P5RENNETOView. A row whose container is Nothing
					' fails with NullReferenceException when the column is read. The column is
					' cast to ModelColumn(Of String) so that the generic Get matches the String
					' property type. A column with another element type does not pass this cast.
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).WBELASTETUID_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' The setter repeats the getter's two casts, so a write on a row outside a
					' P5RENNETOView fails with the same exceptions before any value reaches the
					' column. The value, Nothing included, goes to the base Set unchanged, because
					' this property does no trimming, length check or conversion of its own.
					[Set](Of String)(CType(CType(_container, P5RENNETOView).WBELASTETUID_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Here the label equals the property name. The VALUEDB and VALUE members of these
			''' groups differ: their labels either drop the VALUEDB suffix or put DESC in place of
			''' VALUE.
			''' </summary>
			<System.ComponentModel.DisplayName("WBELASTETUID_VALUEFIC")>
			Public Property WBELASTETUID_VALUEFIC() As String
				Get
					' Getter and setter both name WBELASTETUID_VALUEFICColumn, so a value set and
					' then read on the same row passes through one column both ways. Copying the
					' pattern with mismatched column names would split reads and writes across two
					' columns.
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).WBELASTETUID_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).WBELASTETUID_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("WBELASTETUID_VALUEINFOCONDPARAM")>
			Public Property WBELASTETUID_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).WBELASTETUID_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' The setter passes its argument as value, the second parameter of Set. The
					' column always comes first, matching the getter's call shape.
					[Set](Of String)(CType(CType(_container, P5RENNETOView).WBELASTETUID_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("WBELASTETUID_VALUEQMODE")>
			Public Property WBELASTETUID_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).WBELASTETUID_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).WBELASTETUID_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Label and name differ here: binding shows WBELSTSL_DESC for the property
			''' WBELSTSL_VALUE. Code that looks a column up by its shown label must use the DESC
			''' form, while code that uses the property name needs VALUE.
			''' </summary>
			<System.ComponentModel.DisplayName("WBELSTSL_DESC")>
			Public Property WBELSTSL_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).WBELSTSL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).WBELSTSL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The VALUEDB member carries the bare group name WBELSTSL as its label. A grid bound
			''' to this row therefore shows the header WBELSTSL over WBELSTSL_VALUEDB, not over
			''' WBELSTSL_VALUE.
			''' </summary>
			<System.ComponentModel.DisplayName("WBELSTSL")>
			Public Property WBELSTSL_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).WBELSTSL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).WBELSTSL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("WBELSTSL_VALUEFIC")>
			Public Property WBELSTSL_VALUEFIC() As String
				Get
					' Getter and setter cast the same column to ModelColumn(Of String). If the
					' view ever exposed this column with another element type, both accessors
					' would fail on the cast instead of converting.
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).WBELSTSL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).WBELSTSL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("WBELSTSL_VALUEINFOCONDPARAM")>
			Public Property WBELSTSL_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).WBELSTSL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).WBELSTSL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The QMODE member of every group keeps its own name as label, like FIC and
			''' INFOCONDPARAM. Only the VALUE and VALUEDB labels break that rule.
			''' </summary>
			<System.ComponentModel.DisplayName("WBELSTSL_VALUEQMODE")>
			Public Property WBELSTSL_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).WBELSTSL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).WBELSTSL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' ZHLART repeats the WBELSTSL mapping: the property ZHLART_VALUE is labelled
			''' ZHLART_DESC, and on the next property ZHLART_VALUEDB is labelled ZHLART.
			''' </summary>
			<System.ComponentModel.DisplayName("ZHLART_DESC")>
			Public Property ZHLART_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).ZHLART_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).ZHLART_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("ZHLART")>
			Public Property ZHLART_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).ZHLART_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' The setter writes through ZHLART_VALUEDBColumn, the same column the getter
					' reads, so a bound edit under the header ZHLART lands in the VALUEDB column.
					[Set](Of String)(CType(CType(_container, P5RENNETOView).ZHLART_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("ZHLART_VALUEFIC")>
			Public Property ZHLART_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).ZHLART_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).ZHLART_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("ZHLART_VALUEINFOCONDPARAM")>
			Public Property ZHLART_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).ZHLART_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).ZHLART_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("ZHLART_VALUEQMODE")>
			Public Property ZHLART_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).ZHLART_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).ZHLART_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' ZHLVERANLUID_VALUE is labelled ZHLVERANLUID_DESC, following the same VALUE to DESC
			''' mapping as the WBELSTSL and ZHLART groups.
			''' </summary>
			<System.ComponentModel.DisplayName("ZHLVERANLUID_DESC")>
			Public Property ZHLVERANLUID_VALUE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' VALUE1 exists only in the ZHLVERANLUID group and keeps its own name as label. No
			''' DESC-style label maps to it, so it appears in binding as ZHLVERANLUID_VALUE1.
			''' </summary>
			<System.ComponentModel.DisplayName("ZHLVERANLUID_VALUE1")>
			Public Property ZHLVERANLUID_VALUE1() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' As in the other groups, the VALUEDB property takes the bare group name as label, so
			''' ZHLVERANLUID is the header bound to ZHLVERANLUID_VALUEDB.
			''' </summary>
			<System.ComponentModel.DisplayName("ZHLVERANLUID")>
			Public Property ZHLVERANLUID_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("ZHLVERANLUID_VALUEFIC")>
			Public Property ZHLVERANLUID_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("ZHLVERANLUID_VALUEINFOCONDPARAM")>
			Public Property ZHLVERANLUID_VALUEINFOCONDPARAM() As String
				Get
					' The inner CType to P5RENNETOView runs on every read. A row moved to a
					' container of another type fails at the next access, not when the move
					' happens.
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("ZHLVERANLUID_VALUEQMODE")>
			Public Property ZHLVERANLUID_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' As in every property here, the column is read from the container on each
					' access rather than stored in the row. The row keeps no reference to any
					' column and uses whatever the view's column property returns at that moment.
					[Set](Of String)(CType(CType(_container, P5RENNETOView).ZHLVERANLUID_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property

#End Region

		End Class
	End Class
End Namespace
