' Chooses the one DataTable row that best fits an ordered list of criteria, each naming a column
' and its accepted values in order of preference. Descriptors passed to the shared Select are
' replayed onto a fresh selector, and criteria added first outrank later ones. The private
' implementation scans rows in view order and keeps a row only when its matched value positions
' beat those of the row kept so far. It then raises Commit so every criterion stores those
' positions as the new bar. String values are matched as case-sensitive LIKE patterns through a
' shared one-row table, guarded by a lock.
Imports System.Text.RegularExpressions

Namespace Common
Public MustInherit Class BestFitSelector
   Protected Sub New()

   End Sub

   Public Shared Function CreateBestFitSelector() As BestFitSelector
      Return Criteria.CreateBestFitSelector()
   End Function

   ''' <summary>
   ''' The values become LIKE patterns compared case-sensitively, listed from most to least
   ''' preferred; a leading or trailing * or % stays a wildcard.
   ''' </summary>
   Public Shared Function CreateDescriptor(ByVal columnName As String, ParamArray values() As String) As CriteriaDescriptor
      Return CriteriaDescriptor.Instance(columnName, values)
   End Function

   ''' <summary>
   ''' Same as CreateDescriptor, but a DBNull cell is replaced by insteadOfDbNull before matching;
   ''' without NVL a DBNull cell never matches.
   ''' </summary>
   Public Shared Function CreateDescriptorNVL(ByVal columnName As String, ByVal insteadOfDbNull As String, ParamArray values() As String) As CriteriaDescriptor
      Return CriteriaDescriptor.InstanceNVL(columnName, insteadOfDbNull, values)
   End Function

   ''' <summary>
   ''' compare only has to return 0 for an accepted value; the matching ignores the sign of any
   ''' non-zero result.
   ''' </summary>
   Public Shared Function CreateDescriptor(Of T)(ByVal columnName As String, ByVal compare As Func(Of T, T, Integer), ParamArray values() As T) As CriteriaDescriptor
      Return CriteriaDescriptor.Instance(columnName, compare, values)
   End Function

   Public Shared Function CreateDescriptorNVL(Of T)(ByVal columnName As String, ByVal insteadOfDbNull As T, ByVal compare As Func(Of T, T, Integer), ParamArray values() As T) As CriteriaDescriptor
      Return CriteriaDescriptor.InstanceNVL(columnName, insteadOfDbNull, compare, values)
   End Function

   ''' <summary>
   ''' Descriptor order sets priority: the first descriptor decides between rows and later ones only
   ''' break ties. Nothing entries are skipped, and the result is Nothing when no descriptor remains
   ''' or no row matches every criterion.
   ''' </summary>
   Public Shared Function [Select](ByVal dt As DataTable, ParamArray criterias As CriteriaDescriptor()) As DataRow
      If criterias IsNot Nothing AndAlso criterias.Length > 0 Then
         Dim cs As BestFitSelector = CreateBestFitSelector()
         Dim added As Boolean = False
         For Each criteria As CriteriaDescriptor In criterias
            If criteria IsNot Nothing Then
               criteria.AppendTo(cs)
               added = True
            End If
         Next
         If Not added Then Return Nothing
         Return cs.Select(dt)
      Else
         Return Nothing
      End If
   End Function

   Public MustOverride Function AddCriteria(ByVal columnName As String, ParamArray values() As String) As Criteria

   Public MustOverride Function AddCriteriaNVL(ByVal columnName As String, ByVal insteadOfDbNull As String, ParamArray values() As String) As Criteria

   Public MustOverride Function AddCriteria(Of T)(ByVal columnName As String, ByVal compare As Func(Of T, T, Integer), ParamArray values() As T) As Criteria

   Public MustOverride Function AddCriteriaNVL(Of T)(ByVal columnName As String, ByVal insteadOfDbNull As T, ByVal compare As Func(Of T, T, Integer), ParamArray values() As T) As Criteria

   Public MustOverride Function [Select](ByVal dt As DataTable) As DataRow

   Public MustInherit Class Criteria
      Private _columnName As String
      ''' <summary>
      ''' Position in the value list of the value matched by the latest Match call; after a miss it
      ''' is one past the last value.
      ''' </summary>
      Private _currentIndex As Integer
      ''' <summary>
      ''' Position committed for the best row so far. Starting at Integer.MaxValue makes any first
      ''' matching row count as better. It is never reset, so a second Select on the same selector
      ''' only accepts rows that beat the earlier result.
      ''' </summary>
      Private _lastIndex As Integer = Integer.MaxValue
      Private WithEvents _owner As BestFitSelectorImpl

      ' hide constructor
      Private Sub New(ByVal owner As BestFitSelectorImpl, ByVal columnName As String)
         _owner = owner
         _columnName = columnName
      End Sub

      Public MustOverride Function Match(ByVal row As DataRow) As Boolean

      ''' <summary>
      ''' Runs once per accepted row: that row's position becomes this criterion's bar, and the
      ''' event args collect the largest position over all criteria.
      ''' </summary>
      Private Sub _owner_Commit(ByVal sender As Object, ByVal e As CommitEventArgs) Handles _owner.Commit
         _lastIndex = _currentIndex
         e.MaxIndex = _currentIndex
      End Sub

      Public Shared Function CreateBestFitSelector() As BestFitSelector
         Return New BestFitSelectorImpl()
      End Function

      Private Class CommitEventArgs
         Inherits EventArgs

         Private _maxIndex As Integer = 0

         Public Property MaxIndex() As Integer
            Get
               Return _maxIndex
            End Get
            Set(ByVal value As Integer)
               ' Only ever raises the stored value, so after all handlers ran it holds the worst
               ' matched position; 0 means each criterion matched its first value.
               _maxIndex = Math.Max(value, _maxIndex)
            End Set
         End Property

         Public Sub ResetMaxIndex()
            _maxIndex = 0
         End Sub

      End Class

      Private Class BestFitSelectorImpl
         Inherits BestFitSelector

         ''' <summary>
         ''' One-row scratch table whose single cell is overwritten for each string comparison; it
         ''' is shared by all instances, hence the lock in CompareString.
         ''' </summary>
         Private Shared _dtStringCompare As DataTable
         Private Shared _rowToCompare As DataRow
         Private Shared _syncObject As New Object

         Shared Sub New()
            _dtStringCompare = New DataTable()
            _dtStringCompare.CaseSensitive = True
            _dtStringCompare.Columns.Add(New DataColumn("Column1", GetType(String)))
            _rowToCompare = _dtStringCompare.LoadDataRow(New Object() {Nothing}, True)
         End Sub

         Private _criterias As New List(Of Criteria)

         Public Sub New()
            MyBase.New()
         End Sub

         Private Overloads Function AddCriteria(ByVal criteria As Criteria) As Criteria
            _criterias.Add(criteria)
            Return criteria
         End Function

         Public Overrides Function AddCriteriaNVL(ByVal columnName As String, ByVal insteadOfDbNull As String, ByVal ParamArray values As String()) As Criteria
            Return AddCriteriaNVL(columnName, insteadOfDbNull, AddressOf CompareString, values)
         End Function

         Public Overrides Function AddCriteria(ByVal columnName As String, ByVal ParamArray values As String()) As Criteria
            Return AddCriteria(columnName, AddressOf CompareString, values)
         End Function

         Public Overrides Function AddCriteriaNVL(Of T)(ByVal columnName As String, ByVal insteadOfDbNull As T, ByVal compare As Func(Of T, T, Integer), ParamArray values() As T) As Criteria
            Return AddCriteria(New CriteriaNVL(Of T)(Me, columnName, insteadOfDbNull, compare, values))
         End Function

         Public Overrides Function AddCriteria(Of T)(ByVal columnName As String, ByVal compare As Func(Of T, T, Integer), ParamArray values() As T) As Criteria
            Return AddCriteria(New GenericCriteria(Of T)(Me, columnName, compare, values))
         End Function

         ''' <summary>
         ''' Writes strA into the scratch cell and lets DataTable.Select test it against strB as a
         ''' LIKE pattern, returning 0 on a hit. For example "ABC" against "AB*" gives 0, while
         ''' "abc" against "AB*" fails because the table is case-sensitive.
         ''' </summary>
         Private Function CompareString(ByVal strA As String, ByVal strB As String) As Integer
            SyncLock _syncObject
               _rowToCompare(0) = strA
               If _dtStringCompare.Select("Column1 Like '" & EscapeLikeValue(strB) & "'").Length <> 0 Then
                  Return 0
               End If
               ' Fallback when the LIKE test fails; GenericCriteria only checks for 0, so a 0 from
               ' this comparison still counts as a match.
               Return String.Compare(strA, strB)
            End SyncLock
         End Function

         ''' <summary>
         ''' Prepares strB for a LIKE expression. Quotes are doubled, and brackets plus any * or %
         ''' with characters on both sides are wrapped in brackets so they match literally; only
         ''' wildcards at the start or end stay active. For example "A*B" becomes "A[*]B", "O'Neil"
         ''' becomes "O''Neil", and "*AB" stays unchanged.
         ''' </summary>
         Private Function EscapeLikeValue(ByVal expression As String) As String
            If String.IsNullOrEmpty(expression) Then Return expression
            Dim escaper As New Regex("(''|\[[\[\]\*%]\]|'|\[|\]|(?<=.\s*)[\*%](?=\s*.))", RegexOptions.IgnoreCase)
            Return escaper.Replace(expression, Function(match)
                                                  Dim ToReplace = match.Value
                                                  ' Multi-character hits are an already doubled quote
                                                  ' or an already bracketed [, ], * or %, returned as
                                                  ' is so they are not escaped twice.
                                                  If ToReplace.Length > 1 Then Return ToReplace 'As Is
                                                  If ToReplace = "'" Then Return "''"
                                                  Return "[" & ToReplace & "]"
                                               End Function)
         End Function

         'Fast abort if all criterias fail, try best matching criteria first
         Private Function Match(ByVal row As DataRow) As Boolean
            'try to match all but the best fit criteria
            Dim uBound As Integer = _criterias.Count - 2
            Dim i As Integer
            Dim criteria As Criteria
            ' Compares the row with the best row so far, criterion by criterion: a lower matched
            ' position in an earlier criterion wins, and an equal one passes the decision on. With
            ' criteria A(X,Y) and B(1,2) and best row Y/1 committed as (1,0), row X/2 wins at A
            ' because 0 < 1. Row Y/2 ties on A and loses on B, since 1 is not below 0.
            For i = 0 To uBound
               criteria = _criterias(i)
               If criteria.Match(row) AndAlso
                     criteria._lastIndex >= criteria._currentIndex Then
                  'switch present criteria with last best fitting criteria found in sorted datatable
                  If criteria._lastIndex > criteria._currentIndex Then
                     ' Being strictly better here already decides the comparison, so the remaining
                     ' criteria only need to match some value, at any position.
                     Return Match(row, i + 1)
                  End If
               Else
                  ' The value is not accepted at all, or it sits later in the list than the best
                  ' row's value, so this row cannot be better.
                  Return False
               End If
            Next
            criteria = _criterias(uBound + 1)
            ' All earlier criteria tied, so the last one must be strictly better; a full tie keeps
            ' the earlier row.
            Return criteria.Match(row) AndAlso criteria._lastIndex > criteria._currentIndex
         End Function

         Private Function Match(ByVal row As DataRow, ByVal startIndex As Integer) As Boolean
            For i As Integer = startIndex To _criterias.Count - 1
               If Not _criterias(i).Match(row) Then Return False
            Next
            Return True
         End Function
         ''' <summary>
         ''' Scans current rows in DataView order, so ties go to the first row met. Each row that
         ''' Match accepts becomes the result, and Commit raises every criterion's bar to it;
         ''' returns Nothing if no row matched.
         ''' </summary>
         Public Overrides Function [Select](ByVal dt As DataTable) As DataRow
            Dim dv As New DataView(dt, Nothing, Nothing, DataViewRowState.CurrentRows)
            Dim row, bestFit As DataRow
            Dim e As New CommitEventArgs
            bestFit = Nothing
            For i As Integer = 0 To dv.Count - 1
               row = dv(i).Row
               If Match(row) Then
                  bestFit = dv(i).Row
                  e.ResetMaxIndex()
                  ' No position can be below 0, so once MaxIndex is 0 no later row can win and
                  ' scanning further is pointless.
                  RaiseEvent Commit(Me, e)
                  'stop (=best fit found) when last index criteria (from best fit criteria) is reached and for loop is controlled by best fit criteria
                  If e.MaxIndex = 0 Then Return bestFit
               End If
            Next

            Return bestFit
         End Function

         Public Event Commit As EventHandler(Of CommitEventArgs)

      End Class

      Private Class GenericCriteria(Of T)
         Inherits Criteria

         Private _compare As Func(Of T, T, Integer)
         'LBound assumed 0
         Private _uBound As Integer
         Private _values() As T

         Public Sub New(ByVal owner As BestFitSelectorImpl, columnName As String, ByVal compare As Func(Of T, T, Integer), ParamArray values() As T)
            MyBase.New(owner, columnName)
            _compare = compare
            _values = values
            ' A Nothing value list gives -1, so the loop in Match never runs and the criterion
            ' never matches.
            _uBound = If(values Is Nothing, -1, values.Length - 1)
         End Sub

         Protected Overridable Function GetValue(ByVal row As DataRow) As Object
            Return row(_columnName)
         End Function

         Public Overrides Function Match(ByVal row As DataRow) As Boolean
            Dim itm As Object
            Dim r As Boolean

            itm = GetValue(row)
            If itm Is DBNull.Value Then
               r = False
            Else
               ' A failed cast to T, or an exception thrown by compare, counts as no match rather
               ' than ending the selection.
               Try
                  r = Match(CType(itm, T))
               Catch
                  r = False
               End Try
            End If

            Return r
         End Function

         Protected Overloads Function Match(ByVal value As T) As Boolean
            ' The loop variable is the inherited field itself, so it is left at the matched
            ' position, or at _uBound + 1 when nothing compared equal.
            For _currentIndex = 0 To _uBound
               If _compare(value, _values(_currentIndex)) = 0 Then
                  Return True
               End If
            Next
            Return False
         End Function

      End Class

      Private Class CriteriaNVL(Of T)
         Inherits GenericCriteria(Of T)

         Private _insteadOfDbNull As T

         Public Sub New(ByVal owner As BestFitSelectorImpl, ByVal columnName As String, ByVal insteadOfDbNull As T, ByVal compare As Func(Of T, T, Integer), ParamArray args() As T)
            MyBase.New(owner, columnName, compare, args)
            _insteadOfDbNull = insteadOfDbNull
         End Sub

         Protected Overrides Function GetValue(ByVal row As DataRow) As Object
            Dim itm As Object = MyBase.GetValue(row)
            Return If(itm Is DBNull.Value, _insteadOfDbNull, itm)
         End Function
      End Class

   End Class

   Public MustInherit Class CriteriaDescriptor
      Private Class DeferredDescriptor(Of T)
         Inherits CriteriaDescriptor

         'deferred AddCriteria
         Private _appendTo As Func(Of BestFitSelector, Criteria)

         Public Sub New(ByVal columnName As String, ByVal values() As String)
            ' The lambda captures the arguments. Nothing is added until AppendTo runs, and each
            ' AppendTo adds another criterion to whichever selector it receives.
            _appendTo = Function(selector As BestFitSelector) selector.AddCriteria(columnName, values)
         End Sub

         Public Sub New(ByVal columnName As String,
                        ByVal insteadOfDbNull As String,
                        ByVal values() As String)
            _appendTo = Function(selector As BestFitSelector) selector.AddCriteriaNVL(columnName, insteadOfDbNull, values)
         End Sub

         Public Sub New(ByVal columnName As String,
                        ByVal compare As Func(Of T, T, Integer),
                        ByVal values() As T)
            _appendTo = Function(selector As BestFitSelector) selector.AddCriteria(Of T)(columnName, compare, values)
         End Sub

         Public Sub New(ByVal columnName As String,
                        ByVal insteadOfDbNull As T,
                        ByVal compare As Func(Of T, T, Integer),
                        ByVal values() As T)
            _appendTo = Function(selector As BestFitSelector) selector.AddCriteriaNVL(Of T)(columnName, insteadOfDbNull, compare, values)
         End Sub

         Public Overrides Sub AppendTo(ByVal selector As BestFitSelector)
            _appendTo.Invoke(selector)
         End Sub
      End Class

      'Hide Constructor
      Protected Sub New()

      End Sub

      Public Shared Function Instance(ByVal columnName As String, ByVal ParamArray values() As String) As CriteriaDescriptor
         Return New DeferredDescriptor(Of String)(columnName, values)
      End Function

      Public Shared Function InstanceNVL(ByVal columnName As String,
                                                 ByVal insteadOfDbNull As String,
                                                 ByVal ParamArray values() As String) As CriteriaDescriptor
         Return New DeferredDescriptor(Of String)(columnName, insteadOfDbNull, values)
      End Function

      Public Shared Function Instance(Of T)(ByVal columnName As String,
                                            ByVal compare As Func(Of T, T, Integer),
                                            ByVal ParamArray values() As T) As CriteriaDescriptor
         Return New DeferredDescriptor(Of T)(columnName, compare, values)
      End Function

      Public Shared Function InstanceNVL(Of T)(ByVal columnName As String,
                                            ByVal insteadOfDbNull As T,
                                            ByVal compare As Func(Of T, T, Integer),
                                            ByVal ParamArray values() As T) As CriteriaDescriptor
         Return New DeferredDescriptor(Of T)(columnName, insteadOfDbNull, compare, values)
      End Function

      Public MustOverride Sub AppendTo(ByVal selector As BestFitSelector)
   End Class

End Class
End Namespace
