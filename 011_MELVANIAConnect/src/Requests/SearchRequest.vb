Imports System.Linq
Imports System.Collections.Generic


Namespace Requests

    Public Class SearchRequest
        Inherits SearchRequestBase

        Public Sub New()
            Initialize()
        End Sub

        Public Sub New(context As String)
            MyBase.New(context)
            Initialize()
        End Sub

        Public Sub New(context As String, text As String)
            MyBase.New(context, text)
            Initialize()
        End Sub

        Friend Sub New(context As String, text As String, sql As String)
            MyBase.New(context, text, sql)
            Initialize()
        End Sub

        Public Sub New(request As Request)
            MyBase.New(request)
            Initialize()
        End Sub

        Public Sub New(request As SearchRequest)
            MyBase.New(request)
        End Sub

        Private Sub Initialize()
            ' Called last in every constructor but the copy constructor, so each new SearchRequest
            ' starts with Limit 50, even one built from a plain Request.
            Limit = 50
        End Sub

        ''' <inheritdoc />
        <FilterInfoDictionary("NONE.SEARCHAUTOSUGGESTATTACHMENT", "FilterText", "Value", True)>
        Public Overrides Property FilterText As String
            Get
                Return MyBase.FilterText
            End Get
            Set(value As String)
                ' Uses an ordinal comparison, and PropertyChanged fires only on a real change.
                ' Going from Nothing to an empty string counts as a change.
                If Not String.Equals(MyBase.FilterText, value) Then
                    MyBase.FilterText = value
                    OnPropertyChanged()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Hiermit kann das SQL-Command angegeben werden, dass für den Request ausgeführt wird!
        ''' </summary>
        <FilterInfoDictionary("NONE.SEARCHAUTOSUGGESTATTACHMENT", "SearchOptions", "SEARCHOPTION")>
        Public Property SearchOptions As SearchOptions

        ''' <summary>
        ''' Hiermit kann angegeben werden, ab welchem Index wir die restlichen Datensätze abrufen wollen!
        ''' </summary>
        <FilterInfoDictionary("NONE.SEARCHAUTOSUGGESTATTACHMENT", "StartIndex", "STARTINDEX")>
        Public Property StartIndex As Integer

        ''' <inheritdoc />
        <FilterInfoDictionary("NONE.SEARCHAUTOSUGGESTATTACHMENT", "Limit", "MAXCOUNT")>
        Public Overrides Property Limit As Integer
            Get
                Return MyBase.Limit
            End Get
            Set(value As Integer)
                MyBase.Limit = value
            End Set
        End Property

        Public Shadows Function Copy() As SearchRequest
            ' MyBase.Copy carries the base properties. FilterText, SearchOptions and StartIndex
            ' are set afterwards because that constructor does not copy them, and Limit because
            ' the constructor resets it to 50.
            Return New SearchRequest(MyBase.Copy()) With {.FilterText = Me.FilterText, .SearchOptions = Me.SearchOptions, .StartIndex = Me.StartIndex, .Limit = Me.Limit}
        End Function

        Friend Function UseOracleText() As Boolean
            ' True only for these six contexts, compared case-insensitively. A Nothing Context
            ' gives False.
            Return New Queue(Of String)(New String() {"P6.AKTE", "P6.ADRS", "P6.DOVE", "P6.RGKO", "P6.FRST", "P6.LKOS"}).Contains(Context, StringComparer.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' Shared and settable, so a new value affects every SearchRequestBase built with a context
        ''' afterwards.
        ''' </summary>
        Public Shared Property DefaultListDefinition As IListDefinition = New ListDefinition("SRCH", 0)
    End Class

End Namespace
