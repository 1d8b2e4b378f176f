' Wraps the mining service's auto-suggest and pattern searches on the thin client and turns each
' reply into a typed, read-only collection. Each search takes the "SEARCHRESULT" table of the
' first returned document and passes it to a result class. That result class's base constructor
' calls its Convert override to build the item array. The null-conditional chain means an absent
' client, reply, document or data set reaches Convert as a Nothing table, which yields an empty
' collection rather than an exception. The file also declares connection event delegates and two
' enums.
Namespace Communication

Partial Public Class ThinClient
    Implements IDisposable

    Partial Public Class MiningServiceHelper

        Partial Public Class AutoSuggest

            Public Function SearchFull(ByVal context As String, ByVal text As String, Optional ByVal startIndex As Integer = 0, Optional ByVal maxCount As Integer = 0, Optional ByVal orderByLastModified As Boolean = False) As AutoSuggestResults

                ' The single context is wrapped in a one-element array so the multi-context
                ' service call can be reused, and AutoSuggestResults then reads only the first row
                ' of the table.
                Return New AutoSuggestResults(_thinClient?.GetAutoSuggestResult({context}, text, startIndex, maxCount, orderByLastModified)?.FirstDocument?.Data?.Tables("SEARCHRESULT"))

            End Function

            Public Function SearchFull(ByVal contexts() As String, ByVal text As String, Optional ByVal startIndex As Integer = 0, Optional ByVal maxCount As Integer = 0, Optional ByVal orderByLastModified As Boolean = False) As MultipleContextAutoSuggestResults

                ' The table is expected to hold one row per context, and each row becomes one
                ' context/keys pair.
                Return New MultipleContextAutoSuggestResults(_thinClient?.GetAutoSuggestResult(contexts, text, startIndex, maxCount, orderByLastModified)?.FirstDocument?.Data?.Tables("SEARCHRESULT"))

            End Function

        End Class

        Public Class PatternSearch

            ''' <summary>
            ''' Created on the first read of Instance and reused for every later read, since the
            ''' constructor is private.
            ''' </summary>
            Private Shared _instance As PatternSearch

            Private Sub New()
            End Sub

            Public Shared ReadOnly Property Instance As PatternSearch
                Get

                    If _instance Is Nothing Then
                        _instance = New PatternSearch()
                    End If

                    Return _instance

                End Get
            End Property


            Public Function SearchBestFit(ByVal context As String, ByVal text As String, ByVal maxCount As Integer) As ExtendedPatternSearchResults

                ' This goes through ServerConnection.CurrentThinClient, not the _thinClient field
                ' used by AutoSuggest, and passes maxCount to the service as text.
                Return New ExtendedPatternSearchResults(ServerConnection.CurrentThinClient?.GetExtendedPatternSearchResult(context, text, maxCount.ToString)?.FirstDocument?.Data?.Tables("SEARCHRESULT"))

            End Function

            ''' <summary>
            ''' Start and Length are held as strings even though ExtendedPatternSearchResults parses
            ''' them as integers first.
            ''' </summary>
            Public Structure PatternSearchResultItem

                Public ReadOnly Property PKey As String
                Public ReadOnly Property Start As String
                Public ReadOnly Property Length As String

                Public Sub New(ByVal pKey As String, ByVal start As String, ByVal length As String)

                    Me.PKey = pKey
                    Me.Start = start
                    Me.Length = length

                End Sub

            End Structure

        End Class

        ''' <summary> Represents the results of an auto suggest search. </summary>
        Public Class AutoSuggestResults
            Inherits MiningServiceResults(Of String)

            Protected Friend Sub New(ByVal t As DataTable)
                MyBase.New(t)
            End Sub

            Protected Overrides Function Convert(t As DataTable) As String()
                ' Returning Nothing leaves the base class with its empty array, so callers see
                ' Count = 0.
                If t Is Nothing OrElse t.Rows.Count = 0 Then Return Nothing

                ' Only the PKEYS value of the first row is read, and any further rows are ignored.
                Dim result As Array = Lib04.Common.CommonFunctions.CommonFunctions.NVL(t.Rows(0), "PKEYS", Nothing)

                Return DirectCast(result, String())
            End Function

        End Class

        Public Class MultipleContextAutoSuggestResults
            Inherits MiningServiceResults(Of KeyValuePair(Of String, String()))

            Protected Friend Sub New(ByVal t As DataTable)
                MyBase.New(t)
            End Sub

            Protected Overrides Function Convert(t As DataTable) As KeyValuePair(Of String, String())()

                If t Is Nothing OrElse t.Rows.Count = 0 Then Return Nothing

                ' The array is sized to the row count and filled in row order, so item i always
                ' comes from row i.
                Dim c As Array = Array.CreateInstance(GetType(KeyValuePair(Of String, String())), t.Rows.Count)
                Dim i As Integer

                For i = 0 To t.Rows.Count - 1

                    Dim row As DataRow = t.Rows(i)

                    ' String.Empty is passed as the fallback for the context name.
                    Dim context As String = CStr(Lib04.Common.CommonFunctions.CommonFunctions.NVL(row, "CONTEXT", String.Empty))
                    Dim items As String() = Lib04.Common.CommonFunctions.CommonFunctions.NVL(row, "PKEYS", Nothing)

                    c(i) = New KeyValuePair(Of String, String())(context, items)

                Next

                Return DirectCast(c, KeyValuePair(Of String, String())())

            End Function

        End Class

        Public Class ExtendedPatternSearchResults
            Inherits MiningServiceResults(Of PatternSearch.PatternSearchResultItem)

            Protected Friend Sub New(ByVal t As DataTable)
                MyBase.New(t)
            End Sub

            Protected Overrides Function Convert(t As DataTable) As PatternSearch.PatternSearchResultItem()

                If t Is Nothing OrElse t.Rows.Count = 0 Then Return Nothing

                Dim c As Array = Array.CreateInstance(GetType(PatternSearch.PatternSearchResultItem), t.Rows.Count)
                Dim i As Integer

                For i = 0 To t.Rows.Count - 1

                    Dim row As DataRow = t.Rows(i)

                    Dim pKey As String = CStr(Lib04.Common.CommonFunctions.CommonFunctions.NVL(row, "PKEY", String.Empty))
                    ' Integer.Parse throws a FormatException on non-numeric text, which aborts the
                    ' whole conversion. Values are parsed and then turned back into strings, so
                    ' "007" is stored as "7".
                    Dim start As Integer = Integer.Parse(CStr(Lib04.Common.CommonFunctions.CommonFunctions.NVL(row, "STARTINDEX", "0")))
                    Dim length As Integer = Integer.Parse(CStr(Lib04.Common.CommonFunctions.CommonFunctions.NVL(row, "LENGTH", "0")))

                    Dim result As New PatternSearch.PatternSearchResultItem(pKey, CStr(start), CStr(length))

                    c(i) = result

                Next

                Return DirectCast(c, PatternSearch.PatternSearchResultItem())

            End Function
        End Class

        ''' <summary>
        ''' This non-generic base lets callers hold any result collection without naming its item
        ''' type.
        ''' </summary>
        Public MustInherit Class MiningServiceResults

        End Class

        Public MustInherit Class MiningServiceResults(Of T)
            Inherits MiningServiceResults
            Implements IReadOnlyCollection(Of T)

            ''' <summary>
            ''' The field starts as an empty array so Count and enumeration work when Convert
            ''' returns Nothing.
            ''' </summary>
            Private _items As T() = Array.CreateInstance(GetType(T), 0)

            Public ReadOnly Property Count As Integer Implements IReadOnlyCollection(Of T).Count
                Get
                    Return _items.Length
                End Get
            End Property

            Protected MustOverride Function Convert(ByVal t As DataTable) As T()

            ''' <summary>
            ''' Convert is called here, before any derived constructor body runs, so overrides must
            ''' work only from the table argument and not from derived-class state.
            ''' </summary>
            Protected Friend Sub New(ByVal t As DataTable)

                ' get result
                Dim result As T() = Convert(t)

                ' check result
                If result IsNot Nothing Then

                    Me._items = result

                End If

            End Sub

            Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
                Return GetEnumerator()
            End Function

            ''' <summary>
            ''' Items are yielded from the stored array in the order Convert produced them.
            ''' </summary>
            Public Iterator Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
                For Each x As T In _items
                    Yield x
                Next
            End Function

        End Class

    End Class

    Public Delegate Sub ConnectionClosedEventHandler(ByVal thread As System.Threading.Thread)
    Public Delegate Sub ConnectionClosingEventHandler(ByVal thread As System.Threading.Thread)
    Public Delegate Sub ConnectionFaultedEventHandler()
    Public Delegate Sub ConnectionOpenedEventHandler(ByVal thread As System.Threading.Thread)
    Public Delegate Sub ConnectionOpeningEventHandler(ByVal thread As System.Threading.Thread)

    Friend Enum enumAbortRequestMode As Integer
        normal = 0
        abortThread = 1
    End Enum

    ''' <summary>
    ''' The brackets around default are needed because Default is a Visual Basic keyword.
    ''' </summary>
    Public Enum enumExecutableType As Integer
        other = 0
        consoleApplication = 1
        winFormsApplication = 2
        wpfApplication = 3
        [default] = 4
    End Enum

End Class

End Namespace
