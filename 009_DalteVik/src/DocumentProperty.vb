Imports MELVANIA.Core

''' <summary>
''' Name/value pair with change notification from BindableBase. The property owns its value:
''' disposing it passes the value to TryDispose and clears both fields.
''' </summary>
Public Class DocumentProperty
	Inherits BindableBase
	Implements IDisposable

	''' <summary>
	''' Constructor
	''' </summary>
	Friend Sub New(ByVal name As String, ByVal value As Object)
		Me.Name = name
		Me.Value = value
	End Sub

	Private _name As String
	''' <summary>
	''' Name
	''' </summary>
	Public Property Name As String
		Get
			Return Me._name
		End Get
		Set(ByVal value As String)
			' The comparer is ordinal and case-insensitive, so "Title" and "TITLE" compare
			' equal here.
			Me.SetProperty(Me._name, value, StringComparer.OrdinalIgnoreCase)
		End Set
	End Property

	Private _value As [Object]
	''' <summary>
	''' Value
	''' </summary>
	Public Property Value As [Object]
		Get
			Return Me._value
		End Get
		Set(ByVal value As [Object])
			Me.SetProperty(Me._value, value)
		End Set
	End Property

	''' <summary>
	''' Returns a string that represents the current object.
	''' </summary>
	''' <returns>A string that represents the current object.</returns>
	Public Overrides Function ToString() As String
		Return Me.Name & ": " & Convert.ToString(Me.Value)
	End Function

	Private disposedValue As Boolean = False        ' So ermitteln Sie überflüssige Aufrufe

	' IDisposable
	Protected Overridable Sub Dispose(disposing As Boolean)
		If Not disposedValue Then
			If disposing Then
				' The value is handed to TryDispose only on an explicit Dispose, not from a
				' finalizer.
				MELVANIA.Core.Disposable.TryDispose(Me._value)
			End If

			Me._name = Nothing
			Me._value = Nothing
		End If
		' This flag is set on every call, so a repeated Dispose does nothing else.
		Me.disposedValue = True
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		' Ändern Sie diesen Code nicht. Fügen Sie oben in Dispose(disposing As Boolean) Bereinigungscode ein.
		Me.Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

End Class
