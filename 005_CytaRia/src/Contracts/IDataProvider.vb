' Declares the lookups a data source supplies: firm-specific reference records, global
' translations, list objects built from tabular results, data documents, single column values,
' calendar and country data, and conversion between language characters and two-letter ISO names.
' Most members take a firm string to scope the lookup, and those that read workflow data also
' receive the calling Activity.
Imports System.Activities
Imports System.Globalization
Imports Lib04.Query

Namespace Contracts
Public Interface IDataProvider

#Region "D O C L"

    Function GetDueDateType(firm As String, pKey As String) As P6.K045.DueDateType

    Function GetPersonInCharge(firm As String, pKey As String) As P6.K067.PersonInCharge

    Function GetGlobalTranslation(className As String, messageType As String, messageId As String) As G6.CPME.GlobalTranslation

    ''' <summary>
    ''' The caller supplies convert, which receives a DataTable and an integer and returns the T;
    ''' listItems follow as trailing ParamArray descriptors.
    ''' </summary>
    Function GetListObject(Of T As Class)(activity As Activity, firm As String, contexts() As String, _
                                        preCondition As String, id As String, columnIndex As Integer, _
                                        tableSelectors As String,
                                        convert As Func(Of DataTable, Integer, T),
                                        ci As CultureInfo,
                                        ParamArray listItems() As ListItemDescriptor) As T

    ''' <summary>
    ''' Same as the overload above but without the CultureInfo argument.
    ''' </summary>
    Function GetListObject(Of T As Class)(activity As Activity, firm As String, contexts() As String, _
                                        preCondition As String, id As String, columnIndex As Integer, _
                                        tableSelectors As String,
                                        convert As Func(Of DataTable, Integer, T),
                                        ParamArray listItems() As ListItemDescriptor) As T

    ''' <summary>
    ''' forUpdate defaults to False, transId to an empty string and uid to Nothing, so a plain read
    ''' needs only the first four arguments.
    ''' </summary>
    Function ReadDataDocument(activity As Activity, firm As String, context As String, pKey As String,
                                      Optional forUpdate As Boolean = False, Optional transId As String = "", Optional uid As String = Nothing) As Interop.WFDataDocument

    ''' <summary>
    ''' Inverse of TwoLetterISOLanguageNameToLanguageChar; the pair maps between a one-character
    ''' language code and a two-letter ISO name.
    ''' </summary>
    Function LanguageCharToTwoLetterISOLanguageName(languageChar As Char) As String

    Function TwoLetterISOLanguageNameToLanguageChar(twoLetterISOLanguageName As String) As Char

    Function GetP6Environment(firm As String) As P6.P6Environment

    ''' <summary>
    ''' The overload below adds a CultureInfo; in both, the column names come last as a ParamArray.
    ''' </summary>
    Function GetValue(activity As Activity, firm As String, context As String, pKey As String, ParamArray columnNames() As String) As Object

    Function GetValue(activity As Activity, firm As String, context As String, pKey As String, ci As CultureInfo, ParamArray columnNames() As String) As Object

    Function GetCalendarInfo(firm As String, year As String) As P6.K505.CalenderInfo

    Function GetAdrsGroupRelationId(firm As String) As String

    Function GetCountryData(firm As String, pKey As String) As P6.Land.CountryData

    Function GetCaseStatusAppliesAsClosed(firm As String, key As String) As Boolean

#End Region

End Interface
End Namespace
