' Gives each row of a DOCLView typed String access to some of the view's columns. Every property
' here follows one path: it casts the inherited _container to DOCLView, takes the matching column
' object from that view, and passes it to the inherited generic Get or Set of ModelRowView. Any
' storage, change tracking or conversion is left to Get and Set. For each column used here, the
' view must expose a property named after it with a Column suffix. The row must belong to a
' DOCLView before any property is read or written.
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.P6.DOCL
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOCL
	Partial Public Class DOCLView
		Inherits ObroFen.Data.Specialized.ModelView
		Partial Public Class DOCLRowView
			Inherits ModelRowView


			''' <summary>
			''' The DisplayName attribute from System.ComponentModel sets the label that property
			''' grids and binding designers show through TypeDescriptor, while code uses the
			''' property name. The DirectCast throws InvalidCastException if _container is some
			''' other kind of container. If _container is Nothing, the cast yields Nothing and
			''' reading the column property throws NullReferenceException.
			''' </summary>
			<DisplayName("REFCONTEXT_VALUEINFOCONDPARAM")>
			Public Property REFCONTEXT_VALUEINFOCONDPARAM As String
				Get
					' The getter passes the column object, not a name string, so the value is
					' found by column identity. Get(Of String) fixes the result type to String for
					' every accessor in this class.
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUEINFOCONDPARAMColumn)
				End Get
				Set
					' Value goes to Set exactly as given, so an empty string or Nothing reaches
					' the column unchanged by this code.
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Same path as the property above, against the QMODE column. Only the column property
			''' named in each accessor decides which cell is touched.
			''' </summary>
			<DisplayName("REFCONTEXT_VALUEQMODE")>
			Public Property REFCONTEXT_VALUEQMODE As String
				Get
					' As in every getter here, the cast runs again on each call rather than being
					' cached. A row moved to another container is therefore read through its
					' current owner.
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUEQMODEColumn)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFCONTEXT_VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			''' The label here is REFTRAIT_DESC, but the property and its column are REFTRAIT_VALUE.
			''' A grid shows REFTRAIT_DESC, while binding by property name must use REFTRAIT_VALUE.
			''' Renaming either one leaves the other as it is.
			''' </summary>
			<DisplayName("REFTRAIT_DESC")>
			Public Property REFTRAIT_VALUE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUEColumn)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			''' The numbered REFTRAIT_VALUE properties run from 1 to 23 and are declared in text
			''' order: 1, 10 to 19, 2, 20 to 23, then 3 to 9. Declaration order has no effect on
			''' behaviour. Each accessor names its own column, so a new numbered property needs its
			''' name, DisplayName, getter column and setter column kept in step. A copied block with
			''' one name left unchanged would read or write another property's column without any
			''' error.
			''' </summary>
			<DisplayName("REFTRAIT_VALUE1")>
			Public Property REFTRAIT_VALUE1 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE1Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE1Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE10")>
			Public Property REFTRAIT_VALUE10 As String
				Get
					' For example, REFTRAIT_VALUE10 reads REFTRAIT_VALUE10Column. It does not read
					' REFTRAIT_VALUE1Column, even though it follows REFTRAIT_VALUE1 in the file.
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE10Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE10Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE11")>
			Public Property REFTRAIT_VALUE11 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE11Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE11Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE12")>
			Public Property REFTRAIT_VALUE12 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE12Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE12Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE13")>
			Public Property REFTRAIT_VALUE13 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE13Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE13Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE14")>
			Public Property REFTRAIT_VALUE14 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE14Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE14Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE15")>
			Public Property REFTRAIT_VALUE15 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE15Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE15Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE16")>
			Public Property REFTRAIT_VALUE16 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE16Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE16Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE17")>
			Public Property REFTRAIT_VALUE17 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE17Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE17Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE18")>
			Public Property REFTRAIT_VALUE18 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE18Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE18Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE19")>
			Public Property REFTRAIT_VALUE19 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE19Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE19Column, value)
				End Set
			End Property

			''' <summary>
			''' REFTRAIT_VALUE2 comes after REFTRAIT_VALUE19 only because of the lexical ordering.
			''' It maps to its own REFTRAIT_VALUE2Column like every other numbered property.
			''' </summary>
			<DisplayName("REFTRAIT_VALUE2")>
			Public Property REFTRAIT_VALUE2 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE2Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE2Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE20")>
			Public Property REFTRAIT_VALUE20 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE20Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE20Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE21")>
			Public Property REFTRAIT_VALUE21 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE21Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE21Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE22")>
			Public Property REFTRAIT_VALUE22 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE22Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE22Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE23")>
			Public Property REFTRAIT_VALUE23 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE23Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE23Column, value)
				End Set
			End Property

			''' <summary>
			''' Single-digit properties 3 to 9 follow the twenties here. Each one still binds only
			''' to the column with its own number.
			''' </summary>
			<DisplayName("REFTRAIT_VALUE3")>
			Public Property REFTRAIT_VALUE3 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE3Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE3Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE4")>
			Public Property REFTRAIT_VALUE4 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE4Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE4Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE5")>
			Public Property REFTRAIT_VALUE5 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE5Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE5Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE6")>
			Public Property REFTRAIT_VALUE6 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE6Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE6Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE7")>
			Public Property REFTRAIT_VALUE7 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE7Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE7Column, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUE8")>
			Public Property REFTRAIT_VALUE8 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE8Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE8Column, value)
				End Set
			End Property

			''' <summary>
			''' REFTRAIT_VALUE9 is the last of the numbered set. The suffixed REFTRAIT properties
			''' follow it.
			''' </summary>
			<DisplayName("REFTRAIT_VALUE9")>
			Public Property REFTRAIT_VALUE9 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE9Column)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUE9Column, value)
				End Set
			End Property

			''' <summary>
			''' The label here is plain REFTRAIT, while the property and its column carry the
			''' VALUEDB suffix. A grid therefore shows REFTRAIT for the REFTRAIT_VALUEDB column.
			''' </summary>
			<DisplayName("REFTRAIT")>
			Public Property REFTRAIT_VALUEDB As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUEDBColumn)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' The FIC variant has a label equal to its property name, so it needs no mapping
			''' between the two.
			''' </summary>
			<DisplayName("REFTRAIT_VALUEFIC")>
			Public Property REFTRAIT_VALUEFIC As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUEFICColumn)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>
			''' This property pairs with REFTRAIT_VALUEQMODE below, just as the REFCONTEXT
			''' properties at the top of the class pair INFOCONDPARAM with QMODE. Each member of
			''' each pair reads and writes only its own column.
			''' </summary>
			<DisplayName("REFTRAIT_VALUEINFOCONDPARAM")>
			Public Property REFTRAIT_VALUEINFOCONDPARAM As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUEINFOCONDPARAMColumn)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<DisplayName("REFTRAIT_VALUEQMODE")>
			Public Property REFTRAIT_VALUEQMODE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUEQMODEColumn)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).REFTRAIT_VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			''' The label here is USERDATZUIDBER_DESC, while the accessors use
			''' USERDATZUIDBER_VALUEColumn. Binding by property name needs USERDATZUIDBER_VALUE.
			''' </summary>
			<DisplayName("USERDATZUIDBER_DESC")>
			Public Property USERDATZUIDBER_VALUE As String
				Get
					' The getter goes through the same cast and Get(Of String) path as every other
					' property here. A container that is not a DOCLView fails here exactly as it
					' does for the REFTRAIT properties.
					Return Me.[Get](Of String)(DirectCast(_container, DOCLView).USERDATZUIDBER_VALUEColumn)
				End Get
				Set
					Me.[Set](Of String)(DirectCast(_container, DOCLView).USERDATZUIDBER_VALUEColumn, value)
				End Set
			End Property

		End Class

	End Class
End Namespace
