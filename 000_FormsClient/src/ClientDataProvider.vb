Imports System.Activities
Imports System.Globalization
Imports CytaRia.G6.CPME
Imports CytaRia.Interop
Imports CytaRia.P6
Imports CytaRia.P6.K045
Imports CytaRia.P6.K067
Imports CytaRia.P6.K505
Imports CytaRia.P6.Land
Imports Lib04.Query
Imports ObroFen.Data

''' <summary>
''' The program's CytaRia data provider (CytaRia.Common.CommonFunctions.DataProvider, set at the login): the firm's
''' due-date types (P6.K045), persons in charge (P6.K067), texts (G6.CPME), calendars (P6.K505), countries (P6.LAND),
''' P6 environment and record values, read through the program's host from the logged-in Connector. Every answer is
''' Nothing where the firm has no such record.
''' </summary>
Public Class ClientDataProvider
    Inherits DataProviderBase

    Private ReadOnly _host As ClientHost

    Public Sub New(host As ClientHost)
        _host = host
    End Sub

    ''' <summary>The record's main row as its context's model row; Nothing for no key or no record.</summary>
    Private Function ReadRecord(context As String, pKey As String) As ModelRow
        If String.IsNullOrEmpty(pKey) Then Return Nothing
        Return _host.ReadRecord(context, pKey, New List(Of Lib04.Interfaces.IMessage))
    End Function

    Public Overrides Function GetDueDateType(firm As String, pKey As String) As DueDateType
        Dim row = ReadRecord("P6.K045", pKey)
        Return If(row Is Nothing, Nothing, New DueDateType(firm, row))
    End Function

    Public Overrides Function GetPersonInCharge(firm As String, pKey As String) As PersonInCharge
        Dim row = ReadRecord("P6.K067", pKey)
        Return If(row Is Nothing, Nothing, New PersonInCharge(firm, row))
    End Function

    Public Overrides Function GetCountryData(firm As String, pKey As String) As CountryData
        Dim row = ReadRecord("P6.LAND", pKey)
        Return If(row Is Nothing, Nothing, New CountryData(firm, row))
    End Function

    ''' <summary>The G6.CPME record keyed by the class name (eight characters, filled with "~"), the type and the id.</summary>
    Public Overrides Function GetGlobalTranslation(className As String, messageType As String, messageId As String) As GlobalTranslation
        Dim row = ReadRecord("G6.CPME", If(className, "").PadRight(8, "~"c) & messageType & messageId)
        Return If(row Is Nothing, Nothing, New GlobalTranslation(row))
    End Function

    ''' <summary>The firm's P6 environment from its parameter records, as the case rules read it.</summary>
    Public Overrides Function GetP6Environment(firm As String) As P6Environment
        Return New CytaRia.BusinessLogic.Base.GeneralDataProvider(_host, Nothing, firm).GetP6Environment()
    End Function

    ''' <summary>
    ''' The firm's calendar of the year: the P6.K505 record keyed by the year, whose rows K505ST01 name the days that are
    ''' no working days (DATUM) with their type (TAGART: SA, SO, or a holiday's); in CalenderInfo's form, 31 entries a month.
    ''' </summary>
    Public Overrides Function GetCalendarInfo(firm As String, year As String) As CalenderInfo
        If String.IsNullOrEmpty(year) Then Return Nothing
        Dim data = _host.ReadData("P6.K505", year)
        If data Is Nothing Then Return Nothing
        Dim days(12 * 31 - 1) As String
        If data.Tables.Contains("K505ST01") Then
            For Each row As DataRow In data.Tables("K505ST01").Rows
                Dim day = CDate(row("DATUM"))
                days((day.Month - 1) * 31 + day.Day - 1) = CStr(row("TAGART"))
            Next
        End If
        Return New CalenderInfo(firm, year, days)
    End Function

    ''' <summary>The values of the record's columns (in the culture's language where one is given): one value for one column, else an array.</summary>
    Public Overloads Overrides Function GetValue(activity As Activity, firm As String, context As String, pKey As String, ci As CultureInfo, ParamArray columnNames As String()) As Object
        Dim row = ReadRecord(context, pKey)
        If row Is Nothing Then Return Nothing
        Dim values = columnNames.Select(Function(name) If(ci Is Nothing, row(name), row(name, ci.TwoLetterISOLanguageName))).ToArray()
        Return If(values.Length = 1, values(0), values)
    End Function

    ''' <summary>The record's data as stored (all its tables).</summary>
    Public Overrides Function ReadDataDocument(activity As Activity, firm As String, context As String, pKey As String, Optional forUpdate As Boolean = False, Optional transId As String = "", Optional uid As String = Nothing) As WFDataDocument
        Dim data = If(String.IsNullOrEmpty(pKey), Nothing, _host.ReadData(context, pKey))
        Return If(data Is Nothing, Nothing, New RecordDocument(context, pKey, data, uid))
    End Function

    Private Class RecordDocument
        Inherits WFDataDocument

        Public Sub New(context As String, pKey As String, data As DataSet, uid As String)
            _context = context
            _pKey = pKey
            _ds = data
            _mainTableName = data.Tables(0).TableName
            _uid = uid
        End Sub
    End Class

#Region "Not asked by CytaRia's jobs"

    Public Overloads Overrides Function GetListObject(Of T As Class)(activity As Activity, firm As String, contexts As String(), preCondition As String, id As String, columnIndex As Integer, tableSelectors As String, convert As Func(Of DataTable, Integer, T), ci As CultureInfo, ParamArray listItems As ListItemDescriptor()) As T
        Throw New NotSupportedException()
    End Function

    Public Overrides Function GetAdrsGroupRelationId(firm As String) As String
        Throw New NotSupportedException()
    End Function

    Public Overrides Function GetCaseStatusAppliesAsClosed(firm As String, key As String) As Boolean
        Throw New NotSupportedException()
    End Function

    Public Overrides Function LanguageCharToTwoLetterISOLanguageName(languageChar As Char) As String
        Throw New NotSupportedException()
    End Function

    Public Overrides Function TwoLetterISOLanguageNameToLanguageChar(twoLetterISOLanguageName As String) As Char
        Throw New NotSupportedException()
    End Function

#End Region

End Class
