' Reports whether two DataSets hold the same rows. It returns 0 when each comparable table of x
' has a same-named table in y with equal rows in the same order; otherwise it returns -1, never a
' positive value. Each table pair is compared on a delegate started with BeginInvoke, and a shared
' counter tracks the comparisons still pending. The caller polls until that counter reaches zero.
' Tables of y with no counterpart in x are not examined.
Namespace Common
Public Class DataSetComparer
   Implements IComparer(Of DataSet)
   Private _syncObj As New Object

   Public Function Compare(x As DataSet, y As DataSet) As Integer Implements IComparer(Of DataSet).Compare
      Dim result As Integer
      Try
         Dim resDown As Integer
         Dim resUp As Integer
         For Each t As DataTable In x.Tables
            Dim tbName As String = t.TableName
            ' Tables whose name is empty or contains ¤, ¶ or $ are skipped; the worker applies the
            ' same rule to column names.
            If Not String.IsNullOrEmpty(tbName) AndAlso tbName.IndexOfAny({"¤"c, "¶"c, "$"c}) <= -1 Then
               Dim tbB As DataTable = y.Tables(tbName)
               If tbB IsNot Nothing Then
                  SyncLock _syncObj
                     ' Counted before the worker starts, so the wait loop below cannot see zero
                     ' while this comparison is pending.
                     resDown += 1
                  End SyncLock
                  Dim worker As New Global.System.Threading.ThreadStart(Sub()
                                                             'Zeilen_vergleich
                                                             Try
                                                                If tbB.Rows.Count = t.Rows.Count Then
                                                                   Dim cols As String() = tbB.Columns.Cast(Of Object)().Select(Function(col) DirectCast(col, DataColumn)).Where(Function(col) Not String.IsNullOrEmpty(col.ColumnName) AndAlso col.ColumnName.IndexOfAny({"¤"c, "¶"c, "$"c}) <= -1).Select(Function(col) col.ColumnName).ToArray()
                                                                   Dim cmpRow As New DataRowComparer(cols)
                                                                   Dim idx As Integer = 0
                                                                   ' resUp is shared by all workers, so once any table
                                                                   ' differs the others stop at their next row.
                                                                   While idx < tbB.Rows.Count AndAlso resUp = 0
                                                                      If cmpRow.Compare(tbB.Rows(idx), t.Rows(idx)) <> 0 Then
                                                                         resUp = -1
                                                                      End If
                                                                      idx += 1
                                                                   End While
                                                                Else
                                                                   resUp = -1
                                                                End If
                                                             Catch ex As Exception
                                                                resUp = -1
                                                             End Try
                                                          End Sub)
                  ' The completion callback runs after the worker has finished and releases its
                  ' count under the same lock.
                  worker.BeginInvoke(Sub()
                                        SyncLock _syncObj
                                           resDown -= 1
                                        End SyncLock
                                     End Sub, New Object() {})
               Else
                  result = -1
                  ' A missing table ends the comparison at once with -1, without waiting for
                  ' workers already started.
                  Exit Try
               End If
            End If
         Next

         While resDown > 0
            Global.System.Threading.Thread.Sleep(5)
         End While

         result = resUp


      Catch ex As Exception
         result = -1
      End Try
      Return result
   End Function

End Class
End Namespace
