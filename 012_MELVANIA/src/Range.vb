' Represents an immutable integer interval whose End is inclusive and whose Start is never
' negative. The public constructors validate their arguments and compute Length as End - Start +
' 1. CreateByLength derives End from a length instead. The shift methods build new instances
' through the validating constructor, so a shift that would put Start past End, or make either
' negative, throws ArgumentOutOfRangeException.
Imports System.Diagnostics


<DebuggerDisplay("Start={Start}, End={End}, Length={Length}")>
Public NotInheritable Class Range
	Implements IRange


#Region "Shared"
	''' <summary>
	''' Start 5 and length 3 give End 7. A length of 0 passes validation and yields End = Start - 1;
	''' the private constructor stores it unchecked, e.g. (5, 0) gives Start 5, End 4, Length 0.
	''' </summary>
	Public Shared Function CreateByLength(start As Integer, length As Integer) As Range
		StartArgumentValidation(start)
		LengthArgumentValidation(length)

		Dim endAsCalculated = start + length - 1

		Return New Range(start, endAsCalculated, length)
	End Function


	Public Shared ReadOnly FirstOnly As New Range(0, 0, 1)
	''' <summary>
	''' Length is passed directly because End - Start + 1 would exceed Int32 for 0..Int32.MaxValue.
	''' </summary>
	Public Shared ReadOnly Total As New Range(0, Int32.MaxValue, Int32.MaxValue)
#End Region


	''' <summary>
	''' Creates a single-point range, e.g. New Range(4) gives 4..4 with Length 1.
	''' </summary>
	Public Sub New(range As Integer)
		Me.New(range, range)
	End Sub
	Public Sub New(start As Integer, [end] As Integer)
		MyBase.New()

		' - 'end' is inclusive.

		' Validation
		StartArgumentValidation(start)
		EndArgumentValidation(start, [end])

		_Start = start
		_End = [end]
		' For example, (2, 5) gives Length 4.
		_Length = [end] - start + 1
	End Sub
	''' <summary>
	''' Skips validation; only CreateByLength and the shared fields use it, and they supply their
	''' own length.
	''' </summary>
	Private Sub New(start As Integer, [end] As Integer, length As Integer)
		MyBase.New()

		_Start = start
		_End = [end]
		_Length = length
	End Sub


#Region "Validation"
	Private Shared Sub StartArgumentValidation(start As Integer)
		If start < 0 Then
			Throw New ArgumentOutOfRangeException(NameOf(start))
		End If
	End Sub
	Private Shared Sub EndArgumentValidation(start As Integer, [end] As Integer)
		' End equal to Start is allowed (Length 1); End below Start throws.
		If [end] < 0 OrElse start > [end] Then
			Throw New ArgumentOutOfRangeException(NameOf([end]))
		End If
	End Sub
	Private Shared Sub LengthArgumentValidation(length As Integer)
		If length < 0 Then
			Throw New ArgumentOutOfRangeException(NameOf(length))
		End If
	End Sub
#End Region


#Region "Operators"
	''' <summary>
	''' Length is not compared, only Start and End.
	''' </summary>
	Public Shared Operator =(x As Range, y As Range) As Boolean
		If Not x.Start.Equals(y.Start) Then
			Return False
		End If
		If Not x.End.Equals(y.End) Then
			Return False
		End If
		Return True
	End Operator
	Public Shared Operator <>(x As Range, y As Range) As Boolean
		Return Not x = y
	End Operator
#End Region


	Private ReadOnly _Start As Integer

	Public ReadOnly Property Start As Integer Implements IRange.Start
		Get
			Return _Start
		End Get
	End Property


	Private ReadOnly _End As Integer

	Public ReadOnly Property [End] As Integer Implements IRange.End
		Get
			Return _End
		End Get
	End Property


	Private ReadOnly _Length As Integer

	Public ReadOnly Property Length As Integer Implements IRange.Length
		Get
			Return _Length
		End Get
	End Property


	''' <summary>
	''' For example, 2..5 with IncreaseStart(4) asks for 6..5, which the constructor rejects;
	''' negative arguments shift in the opposite direction.
	''' </summary>
	Public Function IncreaseStart(increaseBy As Integer) As IRange
		Return New Range(Me.Start + increaseBy, Me.End)
	End Function
	Public Function IncreaseEnd(increaseBy As Integer) As IRange
		Return New Range(Me.Start, Me.End + increaseBy)
	End Function
	Public Function DecreaseStart(decreaseBy As Integer) As IRange
		Return New Range(Me.Start - decreaseBy, Me.End)
	End Function
	Public Function DecreaseEnd(decreaseBy As Integer) As IRange
		Return New Range(Me.Start, Me.End - decreaseBy)
	End Function
End Class
