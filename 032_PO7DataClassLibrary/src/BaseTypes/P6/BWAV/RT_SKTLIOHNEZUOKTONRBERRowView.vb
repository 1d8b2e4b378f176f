' Typed row wrapper over the RT_SKTLIOHNEZUOKTONRBER view: each of its five string properties
' reads and writes the current row through a column object held by the containing view, so the row
' keeps no values of its own. The getters and setters depend on the view's column fields, which
' the view assigns only in its CreateColumns override, and on _container being that view type.
Option Strict On

Imports ObroFen.Data
Imports System.ComponentModel


Namespace BaseTypes.P6.BWAV
	
	Partial Public Class RT_SKTLIOHNEZUOKTONRBERView
		Inherits ObroFen.Data.Specialized.ModelView
		
		
		Partial Public Class RT_SKTLIOHNEZUOKTONRBERRowView
			Inherits ObroFen.Data.ModelRowView
					
			''' <summary>
			''' DisplayName supplies the caption that component-model consumers such as grids show;
			''' it differs from the property name, so renaming the property does not change the
			''' caption.
			''' </summary>
			<DisplayName("RT_SKTLIOHNEZUOKTONRBER_DESC")>
			Public Property RT_SKTLIOHNEZUOKTONRBER_VALUE As String
				Get
					 ' DirectCast throws InvalidCastException when the row's container is any
					 ' other view type.
					 Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERView).RT_SKTLIOHNEZUOKTONRBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					 MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERView).RT_SKTLIOHNEZUOKTONRBER_VALUEColumn, value)
				End Set
			End Property
			
			<DisplayName("VALUEFIC")>
			Public Property RT_SKTLIOHNEZUOKTONRBER_VALUEFIC As String
				Get
					 Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERView).RT_SKTLIOHNEZUOKTONRBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					 MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERView).RT_SKTLIOHNEZUOKTONRBER_VALUEFICColumn, value)
				End Set
			End Property
			
			<DisplayName("VALUEQMODE")>
			Public Property RT_SKTLIOHNEZUOKTONRBER_VALUEQMODE As String
				Get
					 Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERView).RT_SKTLIOHNEZUOKTONRBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					 MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERView).RT_SKTLIOHNEZUOKTONRBER_VALUEQMODEColumn, value)
				End Set
			End Property
			
			<DisplayName("VALUEINFOCONDPARAM")>
			Public Property RT_SKTLIOHNEZUOKTONRBER_VALUEINFOCONDPARAM As String
				Get
					 Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERView).RT_SKTLIOHNEZUOKTONRBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					 MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERView).RT_SKTLIOHNEZUOKTONRBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			
			''' <summary>
			''' This property maps to the table's VALUEDB column but is captioned with the bare
			''' table name rather than a VALUEDB label.
			''' </summary>
			<DisplayName("RT_SKTLIOHNEZUOKTONRBER")>
			Public Property RT_SKTLIOHNEZUOKTONRBER_VALUEDB As String
				Get
					 Return MyBase.Get(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERView).RT_SKTLIOHNEZUOKTONRBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					 MyBase.Set(DirectCast(Me._container,RT_SKTLIOHNEZUOKTONRBERView).RT_SKTLIOHNEZUOKTONRBER_VALUEDBColumn, value)
				End Set
			End Property
					
		End Class
	End Class
End Namespace
