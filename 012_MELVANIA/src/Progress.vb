''' <summary>
''' Holds an immutable progress snapshot of a value, a maximum and a description. The Empty sentinel
''' uses -1/-1, and any report built only from a description takes those numbers too. Equality looks
''' only at Value and MaxValue. Progress(Of T) extends System.Progress(Of T) so that each reported
''' value first passes through the overridable VerifyValue, then goes to the base dispatch, and is
''' then kept as LastReport.
''' </summary>
<DebuggerDisplay("{Value}/{MaxValue} - {Description}")>
Public Structure PercentageReport
	Implements IPercentageReport


#Region "Shared"
	''' <summary>
	''' A string converts to a description-only report, e.g. CType("Loading", PercentageReport)
	''' gives -1/-1 with description "Loading".
	''' </summary>
	Public Shared Narrowing Operator CType(value As String) As PercentageReport
		Return New PercentageReport(value)
	End Operator


	''' <summary>
	''' Typed as the interface, so the struct is boxed; its numbers feed the description-only
	''' constructor.
	''' </summary>
	Public Shared ReadOnly Empty As IPercentageReport = New PercentageReport(-1, -1)


	''' <summary>
	''' Description is ignored, so reports with equal numbers but different texts compare equal.
	''' </summary>
	Public Shared Operator =(o1 As PercentageReport, o2 As PercentageReport) As Boolean
		If o1.Value = o2.Value AndAlso o1.MaxValue = o2.MaxValue Then
			Return True
		Else
			Return False
		End If
	End Operator
	Public Shared Operator <>(o1 As PercentageReport, o2 As PercentageReport) As Boolean
		Return Not o1 = o2
	End Operator
#End Region


	Public Sub New(value As Int32, maxValue As Int32)
		_Value = value
		_MaxValue = maxValue
	End Sub
	Public Sub New(value As Int32, maxValue As Int32, description As String)
		Me.New(value, maxValue)

		_Description = description
	End Sub
	Public Sub New(description As String)
		' Description-only reports get -1/-1, so they compare equal to Empty's numbers and to each
		' other.
		Me.New(PercentageReport.Empty.Value, PercentageReport.Empty.MaxValue, description)
	End Sub


	Private ReadOnly _Value As Int32

	Public ReadOnly Property Value As Int32 Implements IPercentageReport.Value
		Get
			Return _Value
		End Get
	End Property


	Private ReadOnly _MaxValue As Int32

	Public ReadOnly Property MaxValue As Int32 Implements IPercentageReport.MaxValue
		Get
			Return _MaxValue
		End Get
	End Property


	Private ReadOnly _Description As String

	Public ReadOnly Property Description As String Implements IPercentageReport.Description
		Get
			Return _Description
		End Get
	End Property
End Structure

Public Class Progress(Of T)
    Inherits System.Progress(Of T)
    Implements IProgress(Of T)


    Private _LastReport As T

    Public ReadOnly Property LastReport As T
        Get
            Return _LastReport
        End Get
    End Property

    ''' <summary>
    ''' Verification comes first so that handlers and LastReport both see the verified value rather
    ''' than the raw input.
    ''' </summary>
    Protected Overrides Sub OnReport(value As T)
        Dim verifiedValue = VerifyValue(value)

        MyBase.OnReport(verifiedValue)

        _LastReport = verifiedValue
    End Sub

    ''' <summary>
    ''' Clears LastReport to T's default; only derived classes can call it.
    ''' </summary>
    Protected Overridable Sub Reset()
        _LastReport = Nothing
    End Sub


    ''' <summary>
    ''' Hook for derived classes to replace or adjust values; the default returns the input
    ''' unchanged.
    ''' </summary>
    Protected Overridable Function VerifyValue(value As T) As T
        Return value
    End Function
End Class
