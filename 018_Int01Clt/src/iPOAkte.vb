''' <summary>
''' Calculates invention part A from three Doubles and exposes agreement members as a table.
''' </summary>
Public Interface IPOAkte
    Function CalcInventionPartA(ByVal a As Double, ByVal b As Double, ByVal c As Double) As Double
    ReadOnly Property AgreementMembers() As DataTable
End Interface
