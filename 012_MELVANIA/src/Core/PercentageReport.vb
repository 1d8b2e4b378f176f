' A pair of progress count and maximum with an optional description, which converts from a String
' and to MELVANIA.PercentageReport.
Namespace Core

    <Obsolete("25.11.2020 jdo: Use MELVANIA.PercentageReport instead!")>
    Public Structure PercentageReport
        Implements IPercentageReport

        ''' <summary>
        ''' Represents 0 of 1. A default-constructed structure holds 0 of 0 instead, so it does not
        ''' compare equal to Empty.
        ''' </summary>
        Public Shared Empty As New PercentageReport(0, 1)

        Public Sub New(ByVal value As Integer, ByVal maxValue As Integer)
            _Value = value
            _MaxValue = maxValue
        End Sub

        Public Sub New(ByVal value As Integer, ByVal maxValue As Integer, ByVal description As String)
            MyClass.New(value, maxValue)
            _Description = description
        End Sub

        Public Sub New(ByVal description As String)
            ' Copies the numbers of Empty, giving 0 of 1 with the given description.
            MyClass.New(Empty.Value, Empty.MaxValue, description)
        End Sub

        Public Shared Narrowing Operator CType(value As String) As PercentageReport
            Return New PercentageReport(value)
        End Operator

        Public Shared Widening Operator CType(value As PercentageReport) As MELVANIA.PercentageReport
            Return New MELVANIA.PercentageReport(value.Value, value.MaxValue, value.Description)
        End Operator

        ''' <summary>
        ''' Ignores Description: reports of 1 of 2 labelled "a" and "b" compare equal.
        ''' </summary>
        Public Shared Operator =(ByVal o1 As PercentageReport, ByVal o2 As PercentageReport) As Boolean
            Return o1.Value = o2.Value AndAlso o1.MaxValue = o2.MaxValue
        End Operator

        Public Shared Operator <>(ByVal o1 As PercentageReport, ByVal o2 As PercentageReport) As Boolean
            Return Not (o1 = o2)
        End Operator

        Public ReadOnly Property Value As Integer Implements IPercentageReport.Value

        Public ReadOnly Property MaxValue As Integer Implements IPercentageReport.MaxValue

        Public ReadOnly Property Description As String Implements IPercentageReport.Description

        ''' <summary>
        ''' Example: 3 of 10 with description Copying formats as "PercentageReport:3/10 - Copying".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("PercentageReport:{0}/{1} - {2}", Me.Value, Me.MaxValue, Me.Description)
        End Function

    End Structure
End Namespace
