' Reads and writes key/value variables for the current user. Reads search the in-memory list on
' the ThinClient connection. Writes open a Connector transaction and load the user's "PS.USERPSWD"
' data document. They then run a per-key callback on the rows of its "USERPSWDST10" table, matched
' by VARID, save the document and commit, rolling back on any exception. Every Update and Delete
' overload, sync or async, ends in one of the two transactional core methods; they differ only in
' the callback passed in. Subclasses supply ReadVariables, which the base constructor calls.
Imports MELVANIA.Connect.UserVariables
Imports MELVANIA.Data
Imports Lib02.Communication
Imports Lib02.Communication.IO.UserPasswordInfo
Imports System.Threading.Tasks
Imports System.Threading

Namespace UserVariables

    Public MustInherit Class UserVariablesBase

        ''' <summary>
        ''' Set once by the constructor. Reads use its UserVariables list, and each write builds a
        ''' new Connector from it.
        ''' </summary>
        Protected Connection As ThinClient

        Protected MustOverride Sub ReadVariables()

        ''' <summary>
        ''' ReadVariables runs inside the base constructor, so a subclass override executes before
        ''' the subclass's own field initializers and constructor body have run.
        ''' </summary>
        Protected Sub New(connection As ThinClient)
            Me.Connection = connection
            ReadVariables()
        End Sub


        ''' <summary>
        ''' Matching is ordinal and therefore case-sensitive; the first match wins, and Nothing is
        ''' returned when no key matches.
        ''' </summary>
        Private Function GetUserVariable(userVariableKey As String) As UserVariable
            Return Connection.UserVariables.FirstOrDefault(Function(x) String.Equals(x.Key, userVariableKey, StringComparison.Ordinal))
        End Function

        ''' <summary>
        ''' Returns Nothing both for a missing key and for a stored Nothing value; use TryGetValue
        ''' to tell them apart.
        ''' </summary>
        Protected Function GetValue(userVariableKey As String) As String
            Dim userVariable = GetUserVariable(userVariableKey)
            If userVariable IsNot Nothing Then
                Return userVariable.Value
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' On a miss, result is left exactly as the caller passed it in.
        ''' </summary>
        Protected Function TryGetValue(userVariableKey As String, ByRef result As String) As Boolean
            Dim userVariable = GetUserVariable(userVariableKey)
            If userVariable IsNot Nothing Then
                result = userVariable.Value
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' Wraps the pair in a one-entry dictionary so it runs through the same single transaction
        ''' as a batch update.
        ''' </summary>
        Public Sub Update(userVariableKey As String, userVariableValue As String)
            Dim userVariable As New KeyValuePair(Of String, String)(userVariableKey, userVariableValue)
            Update(userVariable)
        End Sub

        Protected Sub Update(userVariable As KeyValuePair(Of String, String))
            Dim userVariables As IReadOnlyDictionary(Of String, String) = _
                New Dictionary(Of String, String) From {{userVariable.Key, userVariable.Value}}
            Update(userVariables)
        End Sub

        Public Sub Update(userVariables As IReadOnlyDictionary(Of String, String))
            ' AddressOf binds to the four-parameter Overridable Update, so a subclass override of
            ' that row-level step is the one invoked per key.
            Update(userVariables, AddressOf Update)
        End Sub

        ''' <summary>
        ''' If a row exists, a Nothing value deletes it and any other value overwrites it. If no row
        ''' exists, a new row is added, even when the value is Nothing.
        ''' </summary>
        Protected Overridable Sub Update(userDataDocument As IDataDocument, userVariablesTable As DataTable,
                                         userVariableRow As DataRow, userVariable As KeyValuePair(Of String, String))
            Dim exists As Boolean = userVariableRow IsNot Nothing
            Dim delete As Boolean = (userVariable.Value Is Nothing)
            If exists Then
                If delete Then
                    userVariableRow.Delete()
                Else
                    [Set](userVariableRow, userVariable)
                End If
            Else
                Add(userDataDocument, userVariablesTable, userVariable)
            End If
        End Sub

        ''' <summary>
        ''' Builds a DataTable.Select filter and doubles single quotes so the key stays one string
        ''' literal; for example, a key of O'Brien becomes VARID='O''Brien'. Returns Nothing when no
        ''' row matches.
        ''' </summary>
        Private Function GetRowByVariableId(userVariablesTable As DataTable, userVariable As KeyValuePair(Of String, String)) As DataRow
            Return userVariablesTable.Select($"VARID='{userVariable.Key.Replace("'", "''")}'").FirstOrDefault()
        End Function

        ''' <summary>
        ''' Only the VARVALUE column changes; the row keeps its other fields.
        ''' </summary>
        Protected Overridable Sub [Set](userVariableRow As DataRow, userVariable As KeyValuePair(Of String, String))
            userVariableRow("VARVALUE") = userVariable.Value
        End Sub

        ''' <summary>
        ''' Values are positional in the table's column order: a 32-hex-digit GUID without hyphens,
        ''' two Nothing values, the document Id twice, the current row count, the key and the value.
        ''' With 3 rows already present, the new row receives 3.
        ''' </summary>
        Protected Overridable Sub Add(userDataDocument As IDataDocument, userVariablesTable As DataTable,
                                      userVariable As KeyValuePair(Of String, String))
            userVariablesTable.Rows.Add(
                              Guid.NewGuid.ToString("N"), Nothing, Nothing, userDataDocument.Id, userDataDocument.Id,
                              userVariablesTable.Rows.Count, userVariable.Key, userVariable.Value
                              )
        End Sub


        ''' <summary>
        ''' All keys share one transaction. If any callback, the save or the commit throws, the
        ''' whole batch is rolled back and nothing is stored.
        ''' </summary>
        Protected Sub Update(userVariables As IReadOnlyDictionary(Of String, String),
                             userVariableCallback As Action(Of IDataDocument,
                                                              DataTable, DataRow, KeyValuePair(Of String, String)))
            ' Using disposes the connector after either the commit or the rollback.
            Using connector As New Connector(Connection)
                Dim transactionId = connector.BeginTransaction()
                Try
                    Dim userDataDocument = _
                    connector.GetDataDocument("PS.USERPSWD", connector.ConnectionData.Identity.User, transactionId)

                    Dim userVariablesTable = userDataDocument.Data.Tables("USERPSWDST10")
                    For Each userVariable In userVariables
                        Dim userVariableRow = GetRowByVariableId(userVariablesTable, userVariable)
                        userVariableCallback.Invoke(userDataDocument, userVariablesTable, userVariableRow, userVariable)
                    Next
                    ' The document is saved only after every key has been applied to the in-memory
                    ' table.
                    connector.UpdateDocument(userDataDocument, transactionId)
                    connector.EndTransaction(transactionId)
                Catch ex As Exception
                    connector.RollbackTransaction(transactionId)
                    ' Bare Throw rethrows the original exception with its stack intact after the
                    ' rollback.
                    Throw
                End Try
            End Using

        End Sub

        ''' <summary>
        ''' A Nothing value is used here only to fill the dictionary; the Delete callback ignores
        ''' values.
        ''' </summary>
        Public Sub Delete(userVariableKey As String)
            Dim userVariables As IReadOnlyDictionary(Of String, String) =
                New Dictionary(Of String, String) From {{userVariableKey, Nothing}}
            Update(userVariables, AddressOf Delete)
        End Sub

        Public Sub Delete(userVariableKeys As IEnumerable(Of String))
            ' ToDictionary throws on a duplicate or Nothing key before any transaction is started.
            Dim userVariables As IReadOnlyDictionary(Of String, String) =
                userVariableKeys.ToDictionary(Function(x) x, Function(x) CType(Nothing, String))
            Update(userVariables, AddressOf Delete)
        End Sub

        ''' <summary>
        ''' Keys with no matching row are skipped silently, so deleting an absent variable is not an
        ''' error.
        ''' </summary>
        Protected Overridable Sub Delete(userDataDocument As IDataDocument,
                                         userVariablesTable As DataTable,
                                         userVariableRow As DataRow, userVariable As KeyValuePair(Of String, String))
            If userVariableRow IsNot Nothing Then
                userVariableRow.Delete()
            End If
        End Sub

        ''' <summary>
        ''' Packs the single pair into a one-entry dictionary and forwards it to the batch overload.
        ''' </summary>
        Protected Async Function UpdateAsync(userVariable As KeyValuePair(Of String, String),
                                             cancellationToken As CancellationToken) As Task
            Dim userVariables As IReadOnlyDictionary(Of String, String) =
                New Dictionary(Of String, String) From {{userVariable.Key, userVariable.Value}}
            Await UpdateAsync(userVariables, cancellationToken)
        End Function

        Public Async Function UpdateAsync(userVariables As IReadOnlyDictionary(Of String, String),
                                          cancellationToken As CancellationToken) As Task
            Await UpdateAsync(userVariables, AddressOf Update, cancellationToken)
        End Function

        ''' <summary>
        ''' Cancellation is checked after the load, after each key and after the save. In each case
        ''' the transaction is rolled back and the method returns normally, so the returned task
        ''' completes rather than being cancelled.
        ''' </summary>
        Protected Async Function UpdateAsync(userVariables As IReadOnlyDictionary(Of String, String),
                                      userVariableCallback As Action(Of IDataDocument,
                                                       DataTable, DataRow,
                                                       KeyValuePair(Of String, String)),
                                      cancellationToken As CancellationToken) As Task


            Using connector As New Connector(Connection)
                Dim transactionId = connector.BeginTransaction()
                Try
                    Dim userDataDocument = Await connector.GetDataDocumentAsync("PS.USERPSWD",
                                                                                connector.ConnectionData.Identity.
                                                                                    User,
                                                                                transactionId, cancellationToken)
                    ' Nothing has been changed yet, so a rollback here just releases the
                    ' transaction.
                    If cancellationToken.IsCancellationRequested Then
                        connector.RollbackTransaction(transactionId)
                        Return
                    End If

                    Dim userVariablesTable = userDataDocument.Data.Tables("USERPSWDST10")
                    For Each userVariable In userVariables
                        Dim userVariableRow = GetRowByVariableId(userVariablesTable, userVariable)
                        userVariableCallback.Invoke(userDataDocument, userVariablesTable, userVariableRow, userVariable)
                        ' Stopping here discards the rows already changed for earlier keys in this
                        ' pass.
                        If cancellationToken.IsCancellationRequested Then
                            connector.RollbackTransaction(transactionId)
                            Return
                        End If
                    Next
                    Await connector.UpdateDocumentAsync(userDataDocument, transactionId, cancellationToken)
                    ' Even after a successful save, a cancellation observed at this point rolls
                    ' the saved changes back instead of committing them.
                    If cancellationToken.IsCancellationRequested Then
                        connector.RollbackTransaction(transactionId)
                        Return
                    End If
                    connector.EndTransaction(transactionId)
                Catch ex As Exception
                    ' Exceptions thrown by the async calls, including any cancellation exception
                    ' they raise, also reach this rollback and are rethrown.
                    connector.RollbackTransaction(transactionId)
                    Throw
                End Try
            End Using
        End Function

        ''' <summary>
        ''' The same as the sync Delete, but it runs through the cancellable core, which returns
        ''' without error when cancelled.
        ''' </summary>
        Public Async Function DeleteAsync(userVariableKey As String, cancellationToken As CancellationToken) As Task
            Dim userVariables As IReadOnlyDictionary(Of String, String) =
                New Dictionary(Of String, String) From {{userVariableKey, Nothing}}
            Await UpdateAsync(userVariables, AddressOf Delete, cancellationToken)
        End Function

        ''' <summary>
        ''' Duplicate or Nothing keys fail in ToDictionary before the connector is created.
        ''' </summary>
        Public Async Function DeleteAsync(userVariableKeys As IEnumerable(Of String), cancellationToken As CancellationToken) _
            As Task
            Dim userVariables As IReadOnlyDictionary(Of String, String) =
                userVariableKeys.ToDictionary(Function(x) x, Function(x) CType(Nothing, String))
            Await UpdateAsync(userVariables, AddressOf Delete, cancellationToken)
        End Function

        ''' <summary>
        ''' Public single-key entry point. A Nothing value removes an existing variable, as in the
        ''' sync Update.
        ''' </summary>
        Public Async Function UpdateAsync(userVariableKey As String, userVariableValue As String,
                                          cancellationToken As CancellationToken) As Task
            Dim userVariable As New KeyValuePair(Of String, String)(userVariableKey, userVariableValue)
            Await UpdateAsync(userVariable, cancellationToken)
        End Function

    End Class

End Namespace
