' Logging extensions that write a DataSet as XML through the MELVANIA logging interfaces. The
' ILogger overloads first ask Confirm for an IConfirmedLogger at the given level and stop when it
' returns Nothing. Overloads without a write mode use DataSetExtensions.DefaultXmlWriteMode, and
' every path ends in the overload that serializes the data set and calls Log. The overload without
' a message builds one from the LISTING and TARGETINFO tables. Caller member, file and line are
' captured at the outermost call and passed on unchanged.
Imports System.Runtime.CompilerServices
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging

Namespace DataSetLoggerExtension
Public Module DataSetLoggerExtensions
	<Extension>
	Public Sub _
		LogDataSet(ByVal logger As ILogger, ByVal message As String, ByVal dataSet As DataSet,
		           ByVal logLevel As LogLevel, <CallerMemberName> Optional ByVal callerMemberName As String = Nothing,
		           <CallerFilePath> Optional ByVal callerFilePath As String = Nothing,
		           <CallerLineNumber> Optional ByVal callerLineNumber As Integer = Nothing)
		logger.LogDataSet(message, dataSet, logLevel, DataSetExtensions.DefaultXmlWriteMode, callerMemberName,
		                  callerFilePath, callerLineNumber)
	End Sub

	<Extension>
	Public Sub _
		LogDataSet(ByVal logger As ILogger, ByVal message As String, ByVal dataSet As DataSet,
		           ByVal logLevel As LogLevel, ByVal xmlWriteMode As XmlWriteMode,
		           <CallerMemberName> Optional ByVal callerMemberName As String = Nothing,
		           <CallerFilePath> Optional ByVal callerFilePath As String = Nothing,
		           <CallerLineNumber> Optional ByVal callerLineNumber As Integer = Nothing)
		Dim confirmedLogger = logger.Confirm(logLevel)
		If confirmedLogger Is Nothing Then
			Exit Sub
		End If

		confirmedLogger.LogDataSet(message, dataSet, xmlWriteMode, callerMemberName, callerFilePath, callerLineNumber)
	End Sub

	<Extension>
	Public Sub _
		LogDataSet(ByVal confirmedLogger As IConfirmedLogger, ByVal dataSet As DataSet,
		           <CallerMemberName> Optional ByVal callerMemberName As String = Nothing,
		           <CallerFilePath> Optional ByVal callerFilePath As String = Nothing,
		           <CallerLineNumber> Optional ByVal callerLineNumber As Integer = Nothing)
		confirmedLogger.LogDataSet(dataSet, DataSetExtensions.DefaultXmlWriteMode, callerMemberName, callerFilePath,
		                           callerLineNumber)
	End Sub

	<Extension>
	Public Sub _
		LogDataSet(ByVal confirmedLogger As IConfirmedLogger, ByVal dataSet As DataSet,
		           ByVal xmlWriteMode As XmlWriteMode, <CallerMemberName> Optional ByVal callerMemberName As String = Nothing,
		           <CallerFilePath> Optional ByVal callerFilePath As String = Nothing,
		           <CallerLineNumber> Optional ByVal callerLineNumber As Integer = Nothing)
		If confirmedLogger Is Nothing Then
			Exit Sub
		End If
		
		' Any failure while building the message is caught and logged through ex.Log instead of
		' propagating; for example, a Nothing dataSet reaches dataSet.Tables below and throws
		' there.
		Try
			Dim bezeichnung = String.Empty
			Dim listingTable = dataSet?.Tables("LISTING")
			If listingTable IsNot Nothing Then
				Dim extendedProperties = listingTable.ExtendedProperties
				If extendedProperties IsNot Nothing Then
					' The optional description is an extended property of the LISTING table; a
					' missing table or property leaves it empty.
					bezeichnung = CStr(extendedProperties("Bezeichnung"))
				End If
			End If
			Dim targetInfoTable = dataSet.Tables("TARGETINFO")
			Dim firm = targetInfoTable.TryGetFirstValue(Of String)("FIRM")
			Dim context = targetInfoTable.TryGetFirstValue(Of String)("CONTEXT")
			Dim sb = New Global.System.Text.StringBuilder()
			' Example: caller LoadItems, context ORDERS, description Open items and firm 01 give
			' "Response of 'LoadItems' for the context 'ORDERS' (Open items) in the source '01'";
			' the part in parentheses is dropped when the description is empty.
			sb.AppendFormat("Response of '{0}' ", callerMemberName)
			sb.AppendFormat("for the context '{0}' ", context)
			If Not String.IsNullOrEmpty(bezeichnung) Then
				sb.AppendFormat("({0}) ", bezeichnung)
			End If
			sb.AppendFormat("in the source '{0}'", firm)
			confirmedLogger.LogDataSet(sb.ToString, dataSet, xmlWriteMode, callerMemberName, callerFilePath,
			                           callerLineNumber)
		Catch ex As Exception
			ex.Log()
		End Try
	End Sub

	<Extension>
	Public Sub _
		LogDataSet(ByVal confirmedLogger As IConfirmedLogger, ByVal message As String, ByVal dataSet As DataSet,
		           <CallerMemberName> Optional ByVal callerMemberName As String = Nothing,
		           <CallerFilePath> Optional ByVal callerFilePath As String = Nothing,
		           <CallerLineNumber> Optional ByVal callerLineNumber As Integer = Nothing)
		' This overload uses the module-wide DefaultXmlWriteMode, like the other overloads without
		' an explicit mode.
		confirmedLogger.LogDataSet(message, dataSet, DataSetExtensions.DefaultXmlWriteMode, callerMemberName,
		                           callerFilePath, callerLineNumber)
	End Sub

	<Extension>
	Public Sub _
		LogDataSet(ByVal confirmedLogger As IConfirmedLogger, ByVal message As String, ByVal dataSet As DataSet,
		           ByVal xmlWriteMode As XmlWriteMode, <CallerMemberName> Optional ByVal callerMemberName As String = Nothing,
		           <CallerFilePath> Optional ByVal callerFilePath As String = Nothing,
		           <CallerLineNumber> Optional ByVal callerLineNumber As Integer = Nothing)
		If confirmedLogger Is Nothing Then
			Exit Sub
		End If
		
		Dim xmlString = CStr(Nothing)
		' A serialization failure does not stop the logging: the message gets a marker, and the
		' exception's detailed messages are logged in place of the XML.
		Try
			xmlString = dataSet.ToXml(xmlWriteMode)
		Catch ex As Exception
			message &= "[DataSet To XML Failed]"
			xmlString = ex.GetDetailedMessages
		End Try
		' The XML goes to Log as its own argument, separate from the message; the third argument
		' is always empty here.
		confirmedLogger?.Log(message, xmlString, String.Empty, callerMemberName, callerFilePath, callerLineNumber)
	End Sub
End Module
End Namespace
