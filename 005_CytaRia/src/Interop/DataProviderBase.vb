' Abstract base for `IDataProvider` implementations that live behind a remoting boundary, derived
' from `MarshalByRefObject` with an unlimited lifetime. Almost every interface member is left
' `MustOverride`. Only the culture-free overloads of `GetListObject` and `GetValue` are
' implemented here, and they forward to the culture-aware overloads with a Nothing culture.
' Callers in `GlobalTranslation`, `Settings` and `GroupSalutationBuilder` reach a concrete
' subclass through `CommonFunctions.DataProvider` and rely on the contracts noted on each member.
Imports System.Activities
Imports System.Data
Imports System.Globalization

Imports Lib04.Query

Imports CytaRia.Contracts
Imports CytaRia.G6.CPME
Imports CytaRia.P6
Imports CytaRia.P6.K045
Imports CytaRia.P6.K067
Imports CytaRia.P6.K505
Imports CytaRia.P6.Land

Namespace Interop
Public MustInherit Class DataProviderBase
    Inherits MarshalByRefObject
    Implements IDataProvider

#Region "Override of MarshalByRefObject"

    ''' <summary>
    ''' A Nothing lease means the remoting lease never expires, so proxies held by clients stay
    ''' usable for as long as the process runs.
    ''' </summary>
    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing    ' Unendliche Lebenszeit
    End Function

#End Region

#Region "Implementation of IDataProvider"

    Public Overloads Function GetListObject(Of T As Class)(ByVal activity As Activity,
                                                           ByVal firm As String,
                                                           ByVal contexts As String(),
                                                           ByVal preCondition As String,
                                                           ByVal id As String,
                                                           ByVal columnIndex As Integer,
                                                           ByVal tableSelectors As String,
                                                           ByVal convert As Func(Of DataTable, Integer, T),
                                                           ByVal ParamArray listItems As ListItemDescriptor() _
                                                          ) As T Implements IDataProvider.GetListObject
        ' The typed Nothing binds to the `ci` parameter of the culture-aware overload. An untyped
        ' Nothing could be taken as a `ListItemDescriptor` for the ParamArray, resolving back to
        ' this overload and recursing.
        Return GetListObject(Of T)(activity, firm, contexts, preCondition, id, columnIndex, tableSelectors, convert, CType(Nothing, CultureInfo), listItems)
    End Function

    Public Overloads Function GetValue(ByVal activity As Activity,
                                       ByVal firm As String,
                                       ByVal context As String,
                                       ByVal pKey As String,
                                       ByVal ParamArray columnNames As String()) As Object _
        Implements IDataProvider.GetValue
        ' Typing Nothing as `CultureInfo` makes the call resolve to the culture-aware overload
        ' rather than to this one.
        Return GetValue(activity, firm, context, pKey, CType(Nothing, CultureInfo), columnNames)
    End Function

    Public MustOverride Function GetAdrsGroupRelationId(ByVal firm As String) As String _
        Implements IDataProvider.GetAdrsGroupRelationId

    Public MustOverride Function GetCalendarInfo(ByVal firm As String,
                                                 ByVal year As String) As CalenderInfo _
        Implements IDataProvider.GetCalendarInfo

    Public MustOverride Function GetCaseStatusAppliesAsClosed(ByVal firm As String, ByVal key As String) As Boolean _
        Implements IDataProvider.GetCaseStatusAppliesAsClosed

    Public MustOverride Function GetCountryData(ByVal firm As String, ByVal pKey As String) As CountryData _
        Implements IDataProvider.GetCountryData

    Public MustOverride Function GetDueDateType(ByVal firm As String, ByVal pKey As String) As DueDateType _
        Implements IDataProvider.GetDueDateType

    ''' <summary>
    ''' `GetCPME` passes a placeholder class name, while `GetMonthName` passes Nothing, so
    ''' implementations must accept a null class name. Both callers treat a Nothing result as "no
    ''' translation".
    ''' </summary>
    Public MustOverride Function GetGlobalTranslation(ByVal className As String,
                                                      ByVal messageType As String,
                                                      ByVal messageId As String) As GlobalTranslation _
        Implements IDataProvider.GetGlobalTranslation

    ''' <summary>
    ''' `Settings` reads address-building flags from this result and treats Nothing as "all flags
    ''' off".
    ''' </summary>
    Public MustOverride Function GetP6Environment(ByVal firm As String) As P6.P6Environment _
        Implements IDataProvider.GetP6Environment

    Public MustOverride Function GetPersonInCharge(ByVal firm As String, ByVal pKey As String) As PersonInCharge _
        Implements IDataProvider.GetPersonInCharge

    ''' <summary>
    ''' Paired with `TwoLetterISOLanguageNameToLanguageChar`; the two should map the same language
    ''' chars and ISO names in both directions.
    ''' </summary>
    Public MustOverride Function LanguageCharToTwoLetterISOLanguageName(ByVal languageChar As Char) As String _
        Implements IDataProvider.LanguageCharToTwoLetterISOLanguageName

    ''' <summary>
    ''' `transId` defaults to an empty string and `uid` to Nothing; `forUpdate` is False unless
    ''' requested.
    ''' </summary>
    Public MustOverride Function ReadDataDocument(ByVal activity As Activity,
                                                  ByVal firm As String,
                                                  ByVal context As String,
                                                  ByVal pKey As String,
                                                  Optional ByVal forUpdate As Boolean = False,
                                                  Optional ByVal transId As String = "",
                                                  Optional ByVal uid As String = Nothing) As WFDataDocument _
        Implements IDataProvider.ReadDataDocument

    Public MustOverride Function TwoLetterISOLanguageNameToLanguageChar(ByVal twoLetterISOLanguageName As String) As Char _
        Implements IDataProvider.TwoLetterISOLanguageNameToLanguageChar

    ''' <summary>
    ''' `GroupSalutationBuilder` casts the result to `Object()` and indexes it by the position of
    ''' each requested column. Implementations must therefore return one element per column name in
    ''' the same order, or Nothing.
    ''' </summary>
    Public MustOverride Overloads Function GetValue(ByVal activity As Activity,
                                                   ByVal firm As String,
                                                   ByVal context As String,
                                                   ByVal pKey As String,
                                                   ByVal ci As CultureInfo,
                                                   ByVal ParamArray columnNames As String()) As Object _
        Implements IDataProvider.GetValue

    ''' <summary>
    ''' The raw `DataTable` and the column index are handed to `convert`, which produces the typed
    ''' result.
    ''' </summary>
    Public MustOverride Overloads Function GetListObject(Of T As Class)(ByVal activity As Activity,
                                                                        ByVal firm As String,
                                                                        ByVal contexts As String(),
                                                                        ByVal preCondition As String,
                                                                        ByVal id As String,
                                                                        ByVal columnIndex As Integer,
                                                                        ByVal tableSelectors As String,
                                                                        ByVal convert As Func(Of DataTable, Integer, T),
                                                                        ByVal ci As CultureInfo,
                                                                        ByVal ParamArray listItems As ListItemDescriptor() _
                                                                       ) As T _
        Implements IDataProvider.GetListObject

#End Region

End Class
End Namespace
