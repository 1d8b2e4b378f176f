' Logs a warning when a row's list definition lacks a requested column function. The first
' overload forwards to the second with no connection data. The message names the function and the
' list taken from the row's DataSet. An extended message adds the context and firm from that
' DataSet, plus the server address and user when connection data is given.
Imports System.Runtime.CompilerServices
Imports System.Text
Imports MELVANIA.Data
Imports MELVANIA.Diagnostics.Logging
Friend NotInheritable Class ColumnFunctions

    ''' <summary>
    ''' Passes the caller details straight through, so they still describe the original caller and
    ''' not this method.
    ''' </summary>
    Friend Shared Sub LogColumnFunctionNotFound(row As DataRow, columnFunction As String, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As String = Nothing)

        ' Nothing selects the overload with connection data, so the extended message then leaves
        ' out the server section.
        LogColumnFunctionNotFound(row, columnFunction, Nothing, callerClassName, callerMemberName, callerFilePath, callerLineNumber)

    End Sub

    Friend Shared Sub LogColumnFunctionNotFound(row As DataRow, columnFunction As String, connectionData As ConnectionData, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As String = Nothing)
        ' Each value in the log comes from the DataSet that owns the row, not from the row itself.
        Dim rowDataSet = row.Table.DataSet
        ' The list name is read from LISTPKEY in the LISTINFO table and appears in quotes in the
        ' message.
        Dim listName As String = CStr(rowDataSet.TryGetFirstValue("LISTINFO", "LISTPKEY"))
        Dim message = String.Format("ColumnFunction '{0}' was not found in the list definition '{1}'.", columnFunction, listName)
        Dim extendedMessage = CreateExtendedMessage(rowDataSet, connectionData)
        ' Logged at Warn level; of the caller details, only the class name goes into the
        ' LogCaller.
        Logger.Log(New LogEntry(message, extendedMessage, LogLevel.Warn, New LogCaller(callerClassName)))
    End Sub

    ''' <summary>
    ''' Builds lines of the form "Context: x" and "Firm: y" from the first values in the TARGETINFO
    ''' table, followed by a blank line and the server block when serverData is set.
    ''' </summary>
    Private Shared Function CreateExtendedMessage(sourceDataSet As DataSet, serverData As ConnectionData) As String
        Dim targetInfoTable = sourceDataSet.Tables("TARGETINFO")
        Dim firm As String = CStr(targetInfoTable.TryGetFirstValue("FIRM"))
        Dim context As String = CStr(targetInfoTable.TryGetFirstValue("CONTEXT"))

        Dim builder As New StringBuilder()
        builder.AppendLine($"Context: {context}")
        builder.AppendLine($"Firm: {firm}")

        If serverData IsNot Nothing Then
            builder.AppendLine()
            builder.AppendLine("TelteRia-Server")
            builder.AppendLine($"{NameOf(serverData.ServiceAddress)}: {serverData.ServiceAddress}")
            builder.AppendLine($"{NameOf(serverData.Identity.User)}: {serverData.Identity.User}")
        End If
        Return builder.ToString
    End Function

End Class
