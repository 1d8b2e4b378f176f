' Declares small shared contracts: a range with start, end and length, a copy operation, two error
' hooks that take an exception and return a Boolean, a generic item event delegate, and a progress
' report with value, maximum and description.
Imports System.ComponentModel

Public Interface IRange
    ReadOnly Property Start As Integer
    ReadOnly Property [End] As Integer
    ReadOnly Property Length As Integer
End Interface
Public Interface ICopyable(Of T)
    Function Copy() As T
End Interface
Public Interface IErrorCallback
    Function [Error](exception As Exception) As Boolean
End Interface
Public Interface IErrorHandler
    Function HandleError(exception As Exception) As Boolean
End Interface
Public Delegate Sub ItemEventOccurred(Of T)(sender As Object, e As ItemEventArgs(Of T))
Public Interface IPercentageReport
    ReadOnly Property Value As Integer
    ReadOnly Property MaxValue As Integer
    ReadOnly Property Description As String
End Interface
