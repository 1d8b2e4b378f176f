' Mining result for the context "P6.DOVE"; each public constructor passes that context to the
' matching MiningResult constructor.
Imports System.Collections.Generic

Namespace Mining

    Public Class MiningDoveResult
        Inherits MiningResult

#Region " Constructors "

        ''' <summary>
        ''' Friend and calling no base overload, so Context, Key and Value all stay Nothing.
        ''' </summary>
        Friend Sub New()
        End Sub

        Public Sub New(ByVal key As String)
            MyBase.New("P6.DOVE", key)
        End Sub

        Public Sub New(ByVal key As String, ByVal value As String)
            MyBase.New("P6.DOVE", key, value)
        End Sub

        Public Sub New(ByVal key As String, ByVal value As String, ByVal miningText As String, ByVal miningPositions As IReadOnlyCollection(Of IRange))
            MyBase.New("P6.DOVE", key, value, miningText, miningPositions)
        End Sub

#End Region

    End Class

End Namespace
