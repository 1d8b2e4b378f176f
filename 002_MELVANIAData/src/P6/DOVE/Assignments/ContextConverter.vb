' Translates between the one-letter assignment context codes in Contexts and their data contexts
' and table names, using one fixed static map. ToDataContext and ToTableName look a code up and
' throw for null, empty or unmapped codes. FromDataContext searches the map in reverse by data
' context, ignoring case, and throws when nothing matches, while TryGetFromDataContext returns
' False instead. FromMiningResult adds a special case for person results, because two codes share
' one data context.
Imports MELVANIA.Data.Mining

Namespace P6.DOVE.Assignments
Public Class ContextConverter
    ''' <summary>
    ''' Person and PersonVariant both map to P6.ADRS, so the reverse lookup cannot tell them apart
    ''' and returns whichever key the enumeration meets first. Dictionary keys compare ordinally, so
    ''' code lookups are case-sensitive.
    ''' </summary>
    Private Shared ReadOnly _contextMapping As IReadOnlyDictionary(Of String, ContextInformation) = New Dictionary(Of String, ContextInformation) From {
        {Contexts.Case, New ContextInformation("P6.AKTE", "AKTE")},
        {Contexts.SubCase, New ContextInformation("P6.AKTEWIDE", "AKTE")},
        {Contexts.CaseFamily, New ContextInformation("P6.AKFA", "AKFA")},
        {Contexts.Person, New ContextInformation("P6.ADRS", "ADRS")},
        {Contexts.PersonVariant, New ContextInformation("P6.ADRS", "ADRS")},
        {Contexts.PersonInCharge, New ContextInformation("P6.K067", "K067")},
        {Contexts.Document, New ContextInformation("P6.DOVE", "DOVE")},
        {Contexts.Deadline, New ContextInformation("P6.FRST", "FRST")},
        {Contexts.Country, New ContextInformation("P6.LAND", "LAND")},
        {Contexts.Location, New ContextInformation("P6.K185", "K185")}
        }

    Public Shared Function GetContextInformations(context As String) As ContextInformation
        ' An empty code is also rejected with ArgumentNullException.
        If String.IsNullOrEmpty(context) Then Throw New ArgumentNullException(NameOf(context))

        Dim result As ContextInformation
        result = Nothing

        ' Unmapped codes throw NotSupportedException; for example, IdsRecord "I" and InternapOpId
        ' "O" from Contexts have no entry.
        If _contextMapping.TryGetValue(context, result) Then
            Return result
        Else
            Throw New NotSupportedException($"Value '{context}' is not supported!")
        End If
    End Function

    Public Shared Function FromMiningResult(item As IMiningResult) As String
        ' Only person results need their record type, because P6.ADRS alone does not say whether
        ' Person or PersonVariant is meant.
        If String.Equals(item.Context, "P6.ADRS", StringComparison.Ordinal) Then
            Dim person = TryCast(item, MiningPersonResult)

            ' The record type is matched ignoring case. For example, "v" gives
            ' PersonVariant, while any other record type or non-person result gives Person.
            If person IsNot Nothing AndAlso {Contexts.PersonVariant}.Contains(person.RecordType, StringComparer.OrdinalIgnoreCase) Then
                Return Contexts.PersonVariant
            Else
                Return Contexts.Person
            End If
        Else
            Return FromDataContext(item.Context)
        End If
    End Function

    Public Shared Function FromDataContext(dataContext As String) As String
        ' Throws NotSupportedException for a null, empty or unmapped data context, through
        ' GetFromDataContext.
        Return GetFromDataContext(dataContext)
    End Function

    Public Shared Function GetFromDataContext(dataContext As String) As String
        Dim assignmentContext As String = Nothing

        If TryGetFromDataContext(dataContext, assignmentContext) Then
            Return assignmentContext
        Else
            Throw New NotSupportedException($"Value '{dataContext}' is not supported!")
        End If
    End Function

    Public Shared Function TryGetFromDataContext(dataContext As String, ByRef assignmentContext As String) As Boolean
        If String.IsNullOrEmpty(dataContext) Then
            Return False
        End If

        ' A miss yields the default KeyValuePair, whose Key is Nothing, and the check below turns
        ' that into False. For example, "p6.akte" matches P6.AKTE ignoring case and gives Case
        ' "C".
        Dim context = _contextMapping.
            FirstOrDefault(Function(x) String.Equals(dataContext, x.Value.DataContext, StringComparison.OrdinalIgnoreCase)).
            Key

        If String.IsNullOrEmpty(context) Then
            Return False

        Else
            ' assignmentContext is written only on success; on failure the caller's variable keeps
            ' its value.
            assignmentContext = context
            Return True
        End If
    End Function

    Public Shared Function ToDataContext(context As String) As String
        Return GetContextInformations(context).DataContext
    End Function

    Public Shared Function ToTableName(context As String) As String
        Return GetContextInformations(context).TableName
    End Function

    ''' <summary>
    ''' Context information for a P6 DOVE specific context like Case, SubCase, Person, ...
    ''' </summary>
    ''' <remarks>Value type -with ValueObject behavior- to decouple from other context informations.</remarks>
    <DebuggerDisplay("DataContext={DataContext}, TableName={TableName}")>
    Public Structure ContextInformation

        ''' <summary>
        ''' Sets the backing fields directly, because the ReadOnly auto-properties have no setters.
        ''' </summary>
        Public Sub New(dataContext As String, tableName As String)
            Me._DataContext = dataContext
            Me._TableName = tableName
        End Sub

        Public ReadOnly Property DataContext As String
        Public ReadOnly Property TableName As String

    End Structure

End Class
End Namespace
