' Builds a log entry for a response DataSet from the extended properties of its "LISTING" table,
' with the caller's member, file and line filled in by the compiler at the call site. Create reads
' the message and context, uses AppendKeyValue for the extra properties, and appends the whole
' DataSet as XML with its schema.
Imports System.Data
Imports System.Runtime.CompilerServices
Imports System.Text
Imports MELVANIA.Data
Imports MELVANIA.Diagnostics.Logging

Namespace Responses
Public Class DataSetLogEntryFactory

    ''' <summary>
    ''' Returns Nothing when the DataSet, its LISTING table or the table's extended properties are
    ''' missing, and also when building the entry throws, after that exception is logged.
    ''' </summary>
    Public Function Create(ByVal dataSet As DataSet, ByVal logLevel As LogLevel, <CallerMemberName> Optional ByVal callerMemberName As String = Nothing, <CallerFilePath> Optional ByVal callerFilePath As String = Nothing, <CallerLineNumber> Optional ByVal callerLineNumber As Integer = 0) As ILogEntry
        Dim listTable As DataTable = dataSet?.Tables("LISTING")
        If listTable Is Nothing Then Return Nothing

        Dim extendedProperties As PropertyCollection = listTable.ExtendedProperties
        If extendedProperties Is Nothing Then Return Nothing

        Dim logEntry As ILogEntry = Nothing

        Try
            Dim message As String = CStr(extendedProperties("Bezeichnung"))
            Dim context As String = CStr(extendedProperties("Context"))

            Dim extendedMessage As New StringBuilder()
            AppendKeyValue(extendedMessage, extendedProperties, "ListPKey")
            AppendKeyValue(extendedMessage, extendedProperties, "SQLText")
            extendedMessage.AppendLine("DataSet" & ":")
            extendedMessage.Append(dataSet.ToXml(XmlWriteMode.WriteSchema))

            Dim lc As ILogCaller = New LogCaller(String.Empty, callerMemberName, callerFilePath, callerLineNumber)
            ' With context "X" and Bezeichnung "Y" the text reads "Response for context X (Y)".
            logEntry = New LogEntry("Response for context " & context & " (" & message & ")", extendedMessage.ToString, logLevel, lc)
        Catch e As Exception
            e.Log()
        End Try

        Return logEntry
    End Function

    Private Sub AppendKeyValue(ByVal extendedMessage As StringBuilder, ByVal extendedProperties As PropertyCollection, ByVal propertyName As String)
        ' Convert.ToString turns a missing property into an empty string, so the key is still
        ' written.
        Dim propertyValue As String = Convert.ToString(extendedProperties(propertyName))
        extendedMessage.AppendKeyValue(propertyName, propertyValue)
        extendedMessage.AppendLine()
    End Sub

End Class
End Namespace
