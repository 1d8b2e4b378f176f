' Mining result tied to the context "P6.AKTE": each constructor passes that fixed context to the
' matching MiningResult constructor, so callers supply only the key, value and optional mining
' text and positions.
Imports System.Collections.Generic

Namespace Mining

    Public Class MiningCaseResult
        Inherits MiningResult

#Region " Constructors "

        Public Sub New()
            MyBase.New("P6.AKTE")
        End Sub

        Public Sub New(ByVal key As String)
            MyBase.New("P6.AKTE", key)
        End Sub

        Public Sub New(ByVal key As String, ByVal value As String)
            MyBase.New("P6.AKTE", key, value)
        End Sub

        Public Sub New(ByVal key As String, ByVal value As String, ByVal miningText As String, ByVal miningPositions As IReadOnlyCollection(Of IRange))
            MyBase.New("P6.AKTE", key, value, miningText, miningPositions)
        End Sub

#End Region

    End Class

End Namespace
