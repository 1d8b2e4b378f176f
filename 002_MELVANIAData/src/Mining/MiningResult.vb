' Read-only record of one mining hit: context, key, value, mining text and text positions. The
' constructors chain, each longer one calling the next shorter one before setting its own backing
' field, so the five-argument call fills all five properties. After construction, only Source can
' still be changed.
Imports System.Collections.Generic

Namespace Mining

    ''' <summary>
    ''' This class represents a single database access, for a given table (Context), WHERE clause 
    ''' (Key / Value), the name of the column / property and an optional Text / text positions
    ''' </summary>
    <DebuggerDisplay("Context={Context}, Key={Key}, Value={Value}")>
    <System.Data.Linq.Mapping.Table(Name:="LISTING")>
    Public Class MiningResult
        Implements IMiningResult

#Region " Constructors "

        ''' <summary>
        ''' Leaves every property Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal context As String)
            _Context = context
        End Sub

        Public Sub New(ByVal context As String, ByVal key As String)
            ' Chaining sets _Context first, then this overload adds _Key.
            Me.New(context)
            _Key = key
        End Sub

        Public Sub New(ByVal context As String, ByVal key As String, ByVal value As String)
            Me.New(context, key)
            _Value = value
        End Sub

        Public Sub New(ByVal context As String, ByVal key As String, ByVal value As String, ByVal miningText As String, ByVal miningPositions As IReadOnlyCollection(Of IRange))
            Me.New(context, key, value)
            _MiningText = miningText
            ' Keeps the collection reference it is given; the property returns that same object.
            _MiningPositions = miningPositions
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' No constructor sets Source, so callers assign it after creation.
        ''' </summary>
        Public Property Source As String

        Public ReadOnly Property Context As String Implements IMiningResult.Context

        Public ReadOnly Property Key As String Implements IMiningResult.Key

        Public ReadOnly Property Value As String Implements IMiningResult.Value

        Public ReadOnly Property MiningText As String Implements IMiningResult.MiningText

        Public ReadOnly Property MiningPositions As IReadOnlyCollection(Of IRange) Implements IMiningResult.MiningPositions

#End Region

    End Class

End Namespace
