Imports System.Text
Imports MELVANIA.Collections.IDictionaryExtensions

Namespace Core
    ''' <summary>
    ''' Every public overload ends up in one of three workers: the single-exception chain walker,
    ''' the AggregateException joiner or the sequence joiner. The messages-only variants pass
    ''' Nothing as the detail function, and the detailed variants pass GetDataAsStringCore, which
    ''' renders Exception.Data.
    ''' </summary>
    Public Module ExceptionExtensions

        ''' <summary>
        ''' Separation passed to PreAppendLine for plain messages. Detailed output uses the value 2.
        ''' </summary>
        Public Const DefaultNewLineSepartion As Integer = 1
        Public Const DefaultDetailedNewLineSeparation As Integer = 2

        ''' <summary>
        ''' Data key under which AddHint stores its text. A later hint replaces an earlier one.
        ''' </summary>
        Private Const HintName As String = "MELVANIA-Hint"

        <Runtime.CompilerServices.Extension()>
        Public Function GetMessages(ex As Exception) As String
            ' Passing Nothing as the detail function means that only Message texts are collected
            ' and Data is never read.
            Return GetDetailedMessages(ex, Nothing)
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetDetailedMessages(ex As Exception) As String
            Return GetDetailedMessages(ex, AddressOf GetDataAsStringCore)
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetDetailedMessages(ex As Exception, detailedFunction As Func(Of Exception, String)) As String
            ' A Nothing exception gives an empty string, so the joining workers below can feed its
            ' result straight into PreAppendLine.
            If ex Is Nothing Then Return String.Empty

            Dim result As New StringBuilder
            Dim oldMsg As String = String.Empty
            Dim currentEx As Exception = ex

            Do
                ' The message is compared only with the last one written, so an adjacent repeat is
                ' skipped together with its detail text. For example, messages "A", "A", "B" down
                ' the chain give "A" and "B", and the inner "A" exception's Data is left out. A
                ' repeat that is not adjacent is written again. oldMsg starts empty, so a first
                ' exception with an empty Message is skipped.
                If String.Equals(oldMsg, currentEx.Message) = False Then
                    oldMsg = currentEx.Message
                    result.PreAppendLine(oldMsg, DefaultDetailedNewLineSeparation)

                    If detailedFunction IsNot Nothing Then
                        ' The detail text comes from the same exception whose message was just
                        ' written, so message and data stay paired at each level.
                        result.PreAppendLine(detailedFunction.Invoke(currentEx), DefaultDetailedNewLineSeparation)
                    End If
                End If

                ' The loop follows InnerException until it is Nothing. An AggregateException's
                ' other inner exceptions are not reached here; the AggregateException overloads
                ' handle those.
                currentEx = currentEx.InnerException
            Loop While currentEx IsNot Nothing

            Return result.ToString
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetMessages(ex As AggregateException) As String
            Return GetMessages(ex, DefaultNewLineSepartion)
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetMessages(ex As AggregateException, newLinesSeparation As Integer) As String
            Return GetDetailedMessages(ex, Nothing, newLinesSeparation)
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetDetailedMessages(ex As AggregateException) As String
            Return GetDetailedMessages(ex, DefaultDetailedNewLineSeparation)
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetDetailedMessages(ex As AggregateException, newLinesSeparation As Integer) As String
            Return GetDetailedMessages(ex, AddressOf GetDataAsStringCore, newLinesSeparation)
        End Function

        Public Function GetDetailedMessages(ex As AggregateException, detailedFunction As Func(Of Exception, String)) As String
            Return GetDetailedMessages(ex, detailedFunction, DefaultDetailedNewLineSeparation)
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetDetailedMessages(ex As AggregateException, detailedFunction As Func(Of Exception, String), newLinesSeparation As Integer) As String
            Dim result As New StringBuilder

            ' Each inner exception is rendered as its own chain, with separation 2 inside it.
            ' newLinesSeparation only controls the gap between those rendered chains.
            For Each innerEx As Exception In ex.InnerExceptions
                result.PreAppendLine(GetDetailedMessages(innerEx, detailedFunction), newLinesSeparation)
            Next

            Return result.ToString
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetMessages(exceptions As IEnumerable(Of Exception)) As String
            Return GetMessages(exceptions, DefaultNewLineSepartion)
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetMessages(exceptions As IEnumerable(Of Exception), newLinesSeparation As Integer) As String
            Return GetDetailedMessages(exceptions, Nothing, newLinesSeparation)
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetDetailedMessages(exceptions As IEnumerable(Of Exception)) As String
            Return GetDetailedMessages(exceptions, DefaultDetailedNewLineSeparation)
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetDetailedMessages(exceptions As IEnumerable(Of Exception), newLinesSeparation As Integer) As String
            Return GetDetailedMessages(exceptions, AddressOf GetDataAsStringCore, newLinesSeparation)
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetDetailedMessages(exceptions As IEnumerable(Of Exception), detailedFunction As Func(Of Exception, String)) As String
            Return GetDetailedMessages(exceptions, detailedFunction, DefaultDetailedNewLineSeparation)
        End Function

        <Runtime.CompilerServices.Extension()>
        Public Function GetDetailedMessages(exceptions As IEnumerable(Of Exception), detailedFunction As Func(Of Exception, String), newLinesSeparation As Integer) As String
            Dim result As New StringBuilder

            ' The join works the same way as the AggregateException version, so any sequence of
            ' unrelated exceptions gives the same layout. A Nothing item becomes an empty string
            ' instead of throwing.
            For Each ex In exceptions
                result.PreAppendLine(GetDetailedMessages(ex, detailedFunction), newLinesSeparation)
            Next

            Return result.ToString
        End Function


        <Runtime.CompilerServices.Extension()>
        Public Function GetDataAsString(ex As Exception) As String
            Return GetDataAsStringCore(ex)
        End Function

        ''' <summary>
        ''' A Nothing exception, or one whose Data is Nothing, gives an empty string.
        ''' </summary>
        Private Function GetDataAsStringCore(ex As Exception) As String
            If ex?.Data Is Nothing Then
                Return String.Empty
            End If

            ' The formatting of the entries comes from GetEntriesAsString in
            ' IDictionaryExtensions.
            Return ex.Data.GetEntriesAsString()
        End Function


        <Runtime.CompilerServices.Extension()>
        Public Sub AddOrUpdateData(ex As Exception, key As Object, value As Object)
            If ex?.Data Is Nothing Then
                Return
            End If

            ' The Contains check and the Add both run under Data.SyncRoot, so callers that lock
            ' the same root cannot add the same key in between. Without the lock, such an Add
            ' would make IDictionary.Add throw for a duplicate key.
            SyncLock ex.Data.SyncRoot
                If ex.Data.Contains(key) Then
                    ex.Data.Item(key) = value
                    Return
                End If

                ex.Data.Add(key, value)
            End SyncLock
        End Sub

        <Runtime.CompilerServices.Extension()>
        Public Sub AddOrUpdateData(ex As Exception, key As String, value As String)
            ' Values stored through the string overload are quoted by default.
            AddOrUpdateData(ex, key, value, True)
        End Sub

        <Runtime.CompilerServices.Extension()>
        Public Sub AddOrUpdateData(ex As Exception, key As String, value As String, setValueInQuotes As Boolean)
            If ex?.Data Is Nothing Then
                Return
            End If

            ' The value "abc" is stored as "'abc'". Nothing interpolates as empty, so it is stored
            ' as "''". With setValueInQuotes False, the value is stored as given.
            Dim dataValue = If(setValueInQuotes, $"'{value}'", value)

            SyncLock ex.Data.SyncRoot
                If ex.Data.Contains(key) Then
                    ex.Data.Item(key) = dataValue
                    Return
                End If

                ex.Data.Add(key, dataValue)
            End SyncLock
        End Sub

        <Runtime.CompilerServices.Extension()>
        Public Sub AddHint(ex As Exception, hint As String)
            ' The hint goes through the quoting overload, so it ends up in Data wrapped in single
            ' quotes.
            AddOrUpdateData(ex, HintName, hint)
        End Sub


    End Module

End Namespace
