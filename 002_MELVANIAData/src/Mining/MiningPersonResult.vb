' Mining result for the context "P6.ADRS" that also carries a record type; only the five-argument
' constructor stores it, and the four-argument overload supplies "H" for it.
Imports System.Collections.Generic

Namespace Mining

    Public Class MiningPersonResult
        Inherits MiningResult

#Region " Properties "

        ''' <summary>Holds the ADRTYP</summary>
        Private _RecordType As String

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Sets nothing, so Context and RecordType both stay Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' RecordType stays Nothing here and in the two-argument overload.
        ''' </summary>
        Public Sub New(ByVal key As String)
            MyBase.New("P6.ADRS", key)
        End Sub

        Public Sub New(ByVal key As String, ByVal value As String)
            MyBase.New("P6.ADRS", key, value)
        End Sub

        Public Sub New(ByVal key As String, ByVal value As String, ByVal miningText As String, ByVal miningPositions As IReadOnlyCollection(Of IRange))
            ' Example: New(k, v, text, positions) gives RecordType "H" and Context "P6.ADRS".
            Me.New(key, value, "H", miningText, miningPositions)
        End Sub

        Public Sub New(ByVal key As String, ByVal value As String, ByVal recordType As String, ByVal miningText As String, ByVal miningPositions As IReadOnlyCollection(Of IRange))
            MyBase.New("P6.ADRS", key, value, miningText, miningPositions)
            _RecordType = recordType
        End Sub

#End Region

#Region " Properties "

        Public ReadOnly Property RecordType As String
            Get
                Return _RecordType
            End Get
        End Property

#End Region

    End Class

End Namespace
