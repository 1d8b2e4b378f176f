' Holds country settings read from a model row: two Boolean flags and three lists of five numbered
' entries each, kept in column order from El01 to El05. Valid is set only when a row is supplied;
' otherwise the flags stay False and the lists empty.
Imports ObroFen

Namespace P6.Land
Public Class CountryData : Inherits MarshalByRefObject
    ''' <summary>
    ''' As New on a declaration with several names gives each name its own list.
    ''' </summary>
    Private _sprAdj, _sprInTx, _sprNam As New List(Of String)

    Public Sub New(firm As String, mr As ObroFen.Data.ModelRow)
        If mr IsNot Nothing Then
            _BrEngl = mr("BrEngl")
            _USEngl = mr("USEngl")

            _sprAdj.Add(mr("SprAdjEl01"))
            _sprAdj.Add(mr("SprAdjEl02"))
            _sprAdj.Add(mr("SprAdjEl03"))
            _sprAdj.Add(mr("SprAdjEl04"))
            _sprAdj.Add(mr("SprAdjEl05"))

            _sprInTx.Add(mr("SprInTxEl01"))
            _sprInTx.Add(mr("SprInTxEl02"))
            _sprInTx.Add(mr("SprInTxEl03"))
            _sprInTx.Add(mr("SprInTxEl04"))
            _sprInTx.Add(mr("SprInTxEl05"))

            _sprNam.Add(mr("SprNamEl01"))
            _sprNam.Add(mr("SprNamEl02"))
            _sprNam.Add(mr("SprNamEl03"))
            _sprNam.Add(mr("SprNamEl04"))
            _sprNam.Add(mr("SprNamEl05"))
            _Valid = True
        End If
    End Sub

    Public ReadOnly Property BrEngl As Boolean
    Public ReadOnly Property USEngl As Boolean
    Public ReadOnly Property Valid As Boolean
End Class
End Namespace
