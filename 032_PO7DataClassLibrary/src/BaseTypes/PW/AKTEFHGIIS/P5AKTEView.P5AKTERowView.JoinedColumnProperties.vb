' Adds string properties to the nested row view of P5AKTEView, each a thin accessor over one
' column object that the containing view exposes. A getter casts the row's _container field to
' P5AKTEView, picks the matching column property, casts it to ModelColumn(Of String) and passes it
' to the inherited Get. A setter resolves the same column and hands the new value to the inherited
' Set. No state is kept here: storage and any conversion stay in ModelRowView and the column
' objects, so a row must belong to a P5AKTEView before any property is read or written. Option
' Strict Off lets implicit narrowing conversions and late binding compile in this file.
Option Strict Off

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHGIIS

#Region "View AKTE - Erweiterung"

	Partial Public Class P5AKTEView
		Inherits ObroFen.Data.Specialized.ModelView

#Region "P5AKTERowView - Erweiterung"

		Partial Public Class P5AKTERowView
			Inherits ModelRowView

#Region "Value Column Properties - NAMEAGANID"
			''' <summary>
			''' DisplayName sets the name that System.ComponentModel consumers, such as property
			''' grids and designers, show for this property. In this group it equals the property
			''' name, so lookup by display name and by property name give the same result.
			''' </summary>
			<System.ComponentModel.DisplayName("NAMEAGANID_VALUEFIC")>
			Public Property NAMEAGANID_VALUEFIC As String
				Get
					' If the row sits in a view of another type, CType on _container throws
					' InvalidCastException. If _container is Nothing, the cast yields Nothing and
					' reading the column property then throws NullReferenceException.
					Return Me.Get(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					' Getter and setter must name the same column property. If they differed, a
					' value written here would land in one column while reads came from another.
					Me.Set(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("NAMEAGANID_VALUEINFOCONDPARAM")>
			Public Property NAMEAGANID_VALUEINFOCONDPARAM As String
				Get
					' The outer cast to ModelColumn(Of String) fixes the argument type passed to
					' Get. Overload resolution therefore sees a String column, whatever type the
					' view declares for its column property.
					Return Me.Get(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("NAMEAGANID_VALUEQMODE")>
			Public Property NAMEAGANID_VALUEQMODE As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
#End Region

#Region "Value Column Properties - STATUSAKT"
			''' <summary>
			''' The display name differs from the property name here. STATUSAKT_VALUE is shown as
			''' STATUSAKT_DESC, so a grid column headed STATUSAKT_DESC reads and writes
			''' STATUSAKT_VALUEColumn.
			''' </summary>
			<System.ComponentModel.DisplayName("STATUSAKT_DESC")>
			Public Property STATUSAKT_VALUE As String
				Get
					' The property name picks the view's STATUSAKT_VALUEColumn, not the column
					' named in the display attribute. Renaming either side independently breaks
					' nothing in this getter but changes what binding shows.
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' The _VALUEDB property carries the bare name STATUSAKT as its display name. Code that
			''' finds a property by display name "STATUSAKT" gets this one, not STATUSAKT_VALUE.
			''' </summary>
			<System.ComponentModel.DisplayName("STATUSAKT")>
			Public Property STATUSAKT_VALUEDB As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' From _VALUEFIC onward in each group, display names match property names again, as in
			''' the NAMEAGANID group.
			''' </summary>
			<System.ComponentModel.DisplayName("STATUSAKT_VALUEFIC")>
			Public Property STATUSAKT_VALUEFIC As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("STATUSAKT_VALUEINFOCONDPARAM")>
			Public Property STATUSAKT_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("STATUSAKT_VALUEQMODE")>
			Public Property STATUSAKT_VALUEQMODE As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
#End Region

#Region "Value Column Properties - STATUSSACH"
			''' <summary>
			''' STATUSSACH repeats the STATUSAKT mapping. STATUSSACH_VALUE is displayed as
			''' STATUSSACH_DESC, and STATUSSACH_VALUEDB is displayed as STATUSSACH.
			''' </summary>
			<System.ComponentModel.DisplayName("STATUSSACH_DESC")>
			Public Property STATUSSACH_VALUE As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' Worked case: a consumer asking for the display name STATUSSACH reaches this
			''' property, which casts _container and reads STATUSSACH_VALUEDBColumn through the base
			''' Get.
			''' </summary>
			<System.ComponentModel.DisplayName("STATUSSACH")>
			Public Property STATUSSACH_VALUEDB As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' The remaining STATUSSACH properties go through the same double cast. Each one fails
			''' in the same way as the others when _container is not a P5AKTEView.
			''' </summary>
			<System.ComponentModel.DisplayName("STATUSSACH_VALUEFIC")>
			Public Property STATUSSACH_VALUEFIC As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("STATUSSACH_VALUEINFOCONDPARAM")>
			Public Property STATUSSACH_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("STATUSSACH_VALUEQMODE")>
			Public Property STATUSSACH_VALUEQMODE As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
#End Region

#Region "Value Column Properties - STATUSTX"
			''' <summary>
			''' STATUSTX follows the same scheme: STATUSTX_VALUE is shown as STATUSTX_DESC. Its
			''' columns are separate from those of STATUSTXID below, even though the names share a
			''' prefix.
			''' </summary>
			<System.ComponentModel.DisplayName("STATUSTX_DESC")>
			Public Property STATUSTX_VALUE As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTX_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSTX_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' The display name STATUSTX belongs only to this property. STATUSTXID_VALUEDB has its
			''' own display name STATUSTXID, so a lookup by display name does not confuse the two
			''' groups.
			''' </summary>
			<System.ComponentModel.DisplayName("STATUSTX")>
			Public Property STATUSTX_VALUEDB As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTX_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSTX_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("STATUSTX_VALUEFIC")>
			Public Property STATUSTX_VALUEFIC As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTX_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSTX_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("STATUSTX_VALUEINFOCONDPARAM")>
			Public Property STATUSTX_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTX_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSTX_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("STATUSTX_VALUEQMODE")>
			Public Property STATUSTX_VALUEQMODE As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTX_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSTX_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
#End Region

#Region "Value Column Properties - STATUSTXID"
			''' <summary>
			''' Example for this group: a grid column labelled STATUSTXID_DESC binds to
			''' STATUSTXID_VALUE and reads STATUSTXID_VALUEColumn. A column labelled STATUSTXID
			''' binds to STATUSTXID_VALUEDB and reads STATUSTXID_VALUEDBColumn.
			''' </summary>
			<System.ComponentModel.DisplayName("STATUSTXID_DESC")>
			Public Property STATUSTXID_VALUE As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("STATUSTXID")>
			Public Property STATUSTXID_VALUEDB As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					' Writing through this setter leaves the paired _VALUE column unchanged.
					' Nothing here copies a value between columns of the same group, so any link
					' between them has to come from the base class or the view.
					Me.Set(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("STATUSTXID_VALUEFIC")>
			Public Property STATUSTXID_VALUEFIC As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("STATUSTXID_VALUEINFOCONDPARAM")>
			Public Property STATUSTXID_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("STATUSTXID_VALUEQMODE")>
			Public Property STATUSTXID_VALUEQMODE As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
#End Region

#Region "Value Column Properties - VGART"
			''' <summary>
			''' VGART repeats the mapping once more. VGART_VALUE is displayed as VGART_DESC, and
			''' VGART_VALUEDB is displayed as VGART.
			''' </summary>
			<System.ComponentModel.DisplayName("VGART_DESC")>
			Public Property VGART_VALUE As String
				Get
					' As with every getter in this file, the result is whatever the inherited Get
					' returns for the resolved column. No default or trimming is applied here.
					Return Me.Get(CType(CType(_container, P5AKTEView).VGART_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).VGART_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VGART")>
			Public Property VGART_VALUEDB As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).VGART_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).VGART_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VGART_VALUEFIC")>
			Public Property VGART_VALUEFIC As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).VGART_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).VGART_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VGART_VALUEINFOCONDPARAM")>
			Public Property VGART_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(CType(CType(_container, P5AKTEView).VGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					Me.Set(CType(CType(_container, P5AKTEView).VGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VGART_VALUEQMODE")>
			Public Property VGART_VALUEQMODE As String
				Get
					' A new column added to P5AKTEView needs a matching property built on this
					' pattern. Without one, the column has no typed accessor on the row view and
					' no display name for binding.
					Return Me.Get(CType(CType(_container, P5AKTEView).VGART_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					' The value is passed to the inherited Set unchanged, so validation,
					' conversion and handling of Nothing depend on ModelRowView and the column
					' object alone.
					Me.Set(CType(CType(_container, P5AKTEView).VGART_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
#End Region

		End Class

#End Region

	End Class

#End Region

End Namespace
