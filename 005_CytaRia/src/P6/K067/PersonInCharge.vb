' Wraps a person-in-charge row: the constructor copies three columns into read-only properties and
' sets Valid only when a row is given, so a Nothing row leaves Valid False and the other values at
' their defaults.
Imports ObroFen

Namespace P6.K067

    Public Class PersonInCharge : Inherits MarshalByRefObject
        Public ReadOnly Property Valid As Boolean
        Public ReadOnly Property IsErlaubtInC01 As Boolean
        Public ReadOnly Property ReinPKey As String
        Public ReadOnly Property Vertreter As String
        Sub New(firm As String, mr As ObroFen.Data.ModelRow)
            If mr IsNot Nothing Then
                _IsErlaubtInC01 = mr("ERLAUBTINC01")
                _ReinPKey = mr("REINPKEY")
                _Vertreter = mr("VERTRETER")
                _Valid = True
            End If
        End Sub
    End Class

End Namespace
