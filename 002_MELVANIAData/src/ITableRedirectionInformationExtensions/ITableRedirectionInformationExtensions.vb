Imports System.Runtime.CompilerServices
Imports MELVANIA.Collections.ExistsExtensions.IEnumerableExistsExtensions
Imports MELVANIA.Core.Collections

Namespace ITableRedirectionInformationExtensions

    ''' <summary>
    ''' Extensions for <see cref="ITableRedirectionInformation"/>.
    ''' </summary>
    Public Module ITableRedirectionInformationExtensions

#Region " Methods "


        ''' <summary>
        ''' The context is turned into a table name by cutting off the "P6." prefix; a blank or too
        ''' short context gives an empty name.
        ''' </summary>
        Private Function GetTableNameByContext(ByVal context As String) As String
            Return P6.Context.GetTableName(context)
        End Function

        ''' <summary>
        ''' A new comparer is created on each call; its rules decide which table names count as
        ''' equal.
        ''' </summary>
        Private Function GetDefaultTableNameComparer() As IEqualityComparer(Of String)
            Return New TableRedirectionInformationTableEqualityComparer
        End Function

        ''' <summary>
        ''' Checks if the table with the given <paramref name="tableName">name</paramref> is 
        ''' redirected by this <paramref name="tableRedirectionInformation">table redirection information</paramref>
        ''' objet.
        ''' </summary>
        ''' <param name="tableRedirectionInformation">The table redirection information to check.</param>
        ''' <param name="tableName">the name of the table to check.</param>
        ''' <returns>
        ''' true if the table is redirected by the specified table redirection information; 
        ''' otherwise false.
        ''' </returns>
        <Extension()>
        Public Function IsRedirected(
            ByVal tableRedirectionInformation As ITableRedirectionInformation,
            ByVal tableName As String
        ) As Boolean
            ' Uses the default table name comparer rather than plain string equality.
            Return IsRedirected(tableRedirectionInformation, tableName, GetDefaultTableNameComparer)
        End Function

        ''' <summary>
        ''' Checks if the table with the given <paramref name="tableName">name</paramref> is 
        ''' redirected by this <paramref name="tableRedirectionInformation">table redirection information</paramref>
        ''' objet.
        ''' </summary>
        ''' <param name="tableRedirectionInformation">The table redirection information to check.</param>
        ''' <param name="tableName">the name of the table to check.</param>
        ''' <param name="tableNameEqualityComparer">The table name equality comparer or null.</param>
        ''' <returns>
        ''' true if the table is redirected by the specified table redirection information; 
        ''' otherwise false.
        ''' </returns>
        <Extension()>
        Public Function IsRedirected(
            ByVal tableRedirectionInformation As ITableRedirectionInformation,
            ByVal tableName As String,
            ByVal tableNameEqualityComparer As IEqualityComparer(Of String)
        ) As Boolean
            ' No check of TableNames against Nothing is done here, unlike TryGet, which skips
            ' items whose list is null or empty.
            Return tableRedirectionInformation.TableNames.Exists(tableName, tableNameEqualityComparer)
        End Function

        ''' <summary>
        ''' Tries to get the table redirection information for the specified 
        ''' <paramref name="tableName">table name</paramref>.
        ''' </summary>
        ''' <param name="tableRedirectionInformationItems">The table redirection information to check.</param>
        ''' <param name="tableName">the name of the table to check.</param>
        ''' <param name="result">the found table redirection information.</param>
        ''' <returns>
        ''' true if a table redirection information for the specified table name is 
        ''' found; otherwise false.
        ''' </returns>
        <Extension()>
        Public Function TryGet(
            ByVal tableRedirectionInformationItems As IEnumerable(Of ITableRedirectionInformation),
            ByVal tableName As String,
            ByRef result As ITableRedirectionInformation
        ) As Boolean
            Return TryGet(tableRedirectionInformationItems, tableName, GetDefaultTableNameComparer, result)
        End Function

        ''' <summary>
        ''' Tries to get the table redirection information for the specified 
        ''' <paramref name="tableName">table name</paramref>.
        ''' </summary>
        ''' <param name="tableRedirectionInformationItems">The table redirection information to check.</param>
        ''' <param name="tableName">the name of the table to check.</param>
        ''' <param name="tableNameEqualityComparer">The table name equality comparer.</param>
        ''' <param name="result">the found table redirection information.</param>
        ''' <returns>
        ''' true if a table redirection information for the specified table name is 
        ''' found; otherwise false.
        ''' </returns>
        <Extension()>
        Public Function TryGet(
            ByVal tableRedirectionInformationItems As IEnumerable(Of ITableRedirectionInformation),
            ByVal tableName As String,
            ByVal tableNameEqualityComparer As IEqualityComparer(Of String),
            ByRef result As ITableRedirectionInformation
        ) As Boolean
            ' Items are checked in sequence order and the first match wins, so when two items list
            ' the same table name, the earlier one is returned. Items with a null or empty
            ' TableNames list are skipped.
            For Each tableRedirectionInformation As ITableRedirectionInformation In (From x As ITableRedirectionInformation In tableRedirectionInformationItems Where Not x.TableNames.IsNullOrEmpty)
                If tableRedirectionInformation.IsRedirected(tableName, tableNameEqualityComparer) Then
                    result = tableRedirectionInformation
                    Return True
                End If
            Next
            ' result is left as the caller passed it when nothing matches.
            Return False
        End Function

        ''' <summary>
        ''' Tries to get the table redirection information for the specified 
        ''' <paramref name="context">table data type context</paramref>.
        ''' </summary>
        ''' <param name="tableRedirectionInformationItems">The table redirection information to check.</param>
        ''' <param name="context">the table data type context to check.</param>
        ''' <param name="result">the found table redirection information.</param>
        ''' <returns>
        ''' true if a table redirection information for the specified context is 
        ''' found; otherwise false.
        ''' </returns>
        ''' <remarks>
        ''' The given <paramref name="context">table data type context</paramref> is transformed into the 
        ''' registered table name.
        ''' </remarks>
        <Extension()>
        Public Function TryGetByContext(
            ByVal tableRedirectionInformationItems As IEnumerable(Of ITableRedirectionInformation),
            ByVal context As String,
            ByRef result As ITableRedirectionInformation
        ) As Boolean
            Return TryGetByContext(tableRedirectionInformationItems, context, GetDefaultTableNameComparer, result)
        End Function

        ''' <summary>
        ''' Tries to get the table redirection information for the specified 
        ''' <paramref name="context">table data type context</paramref>.
        ''' </summary>
        ''' <param name="tableRedirectionInformationItems">The table redirection information to check.</param>
        ''' <param name="context">the table data type context to check.</param>
        ''' <param name="tableNameEqualityComparer">The table name equality comparer.</param>
        ''' <param name="result">the found table redirection information.</param>
        ''' <returns>
        ''' true if a table redirection information for the specified context is 
        ''' found; otherwise false.
        ''' </returns>
        ''' <remarks>
        ''' The given <paramref name="context">table data type context</paramref> is transformed into the 
        ''' registered table name.
        ''' </remarks>
        <Extension()>
        Public Function TryGetByContext(
            ByVal tableRedirectionInformationItems As IEnumerable(Of ITableRedirectionInformation),
            ByVal context As String,
            ByVal tableNameEqualityComparer As IEqualityComparer(Of String),
            ByRef result As ITableRedirectionInformation
        ) As Boolean
            ' e.g. "P6.DOVE" becomes "DOVE" before the lookup.
            Dim tableName As String = GetTableNameByContext(context)
            Return TryGet(tableRedirectionInformationItems, tableName, tableNameEqualityComparer, result)
        End Function

        ''' <summary>
        ''' Tries to get the redirected target of the table name 
        ''' if it is registered as redirected.
        ''' </summary>
        ''' <param name="tableRedirectionInformation">The table redirection information holding the information.</param>
        ''' <param name="tableName">the name of the table to redirect.</param>
        ''' <param name="target">the target.</param>
        ''' <returns>
        ''' true if the table name was registered as redirected and the target was returned; 
        ''' otherwise false.
        ''' </returns>
        <Extension()>
        Public Function TryGetTarget(
            ByVal tableRedirectionInformation As ITableRedirectionInformation,
            ByVal tableName As String,
            ByRef target As String
        ) As Boolean
            Return TryGetTarget(tableRedirectionInformation, tableName, GetDefaultTableNameComparer, target)
        End Function

        ''' <summary>
        ''' Tries to get the redirected target of the table name 
        ''' if it is registered as redirected.
        ''' </summary>
        ''' <param name="tableRedirectionInformation">The table redirection information holding the information.</param>
        ''' <param name="tableName">the name of the table to redirect.</param>
        ''' <param name="tableNameEqualityComparer">The table name equality comparer.</param>
        ''' <param name="target">the target.</param>
        ''' <returns>
        ''' true if the table name was registered as redirected and the target was returned; 
        ''' otherwise false.
        ''' </returns>
        <Extension()>
        Public Function TryGetTarget(
            ByVal tableRedirectionInformation As ITableRedirectionInformation,
            ByVal tableName As String,
            ByVal tableNameEqualityComparer As IEqualityComparer(Of String),
            ByRef target As String
        ) As Boolean
            '
            If tableRedirectionInformation.IsRedirected(tableName, tableNameEqualityComparer) Then
                ' target is only written on success; on False it keeps the caller's value.
                target = tableRedirectionInformation.Target
                Return True
            End If
            '
            Return False
        End Function

        ''' <summary>
        ''' Tries to get the redirected target of the table data type context 
        ''' when its redirecting table name is registered as redirected.
        ''' </summary>
        ''' <param name="tableRedirectionInformation">The table redirection information holding the information.</param>
        ''' <param name="context">the table data type context to redirect.</param>
        ''' <param name="target">the target.</param>
        ''' <returns>
        ''' true if the table name was registered as redirected and the target was returned; 
        ''' otherwise false.
        ''' </returns>
        <Extension()>
        Public Function TryGetTargetByContext(
            ByVal tableRedirectionInformation As ITableRedirectionInformation,
            ByVal context As String,
            ByRef target As String
        ) As Boolean
            Return TryGetTargetByContext(tableRedirectionInformation, context, GetDefaultTableNameComparer, target)
        End Function

        ''' <summary>
        ''' Tries to get the redirected target of the table data type context 
        ''' when its redirecting table name is registered as redirected.
        ''' </summary>
        ''' <param name="tableRedirectionInformation">The table redirection information holding the information.</param>
        ''' <param name="context">the table data type context to redirect.</param>
        ''' <param name="tableNameEqualityComparer">The table name equality comparer.</param>
        ''' <param name="target">the target.</param>
        ''' <returns>
        ''' true if the table name was registered as redirected and the target was returned; 
        ''' otherwise false.
        ''' </returns>
        <Extension()>
        Public Function TryGetTargetByContext(
            ByVal tableRedirectionInformation As ITableRedirectionInformation,
            ByVal context As String,
            ByVal tableNameEqualityComparer As IEqualityComparer(Of String),
            ByRef target As String
        ) As Boolean
            ' The prefix is stripped first; an empty name from a malformed context is still passed
            ' on to IsRedirected.
            Dim tableName As String = GetTableNameByContext(context)
            '
            If tableRedirectionInformation.IsRedirected(tableName, tableNameEqualityComparer) Then
                ' As in TryGetTarget, target is only written when True is returned.
                target = tableRedirectionInformation.Target
                Return True
            End If
            '
            Return False
        End Function

#End Region

    End Module

End Namespace
