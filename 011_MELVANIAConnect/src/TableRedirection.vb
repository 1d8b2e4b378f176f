' Queries the server for the table redirections of the connector's data source and returns them
' grouped by schema. The synchronous and asynchronous entry points both read the source, build the
' same PS.TBRD query and run it on the connector's ThinClient connection. They then hand the
' response to SetTableRedirections, which reads the LISTING table, drops incomplete rows and
' groups table names by schema. A connector without a source yields an empty list, and no query is
' sent.
Imports System.Threading

Imports MELVANIA.Communication
Imports MELVANIA.Data
Imports MELVANIA.Data.DataSetLoggerExtension
Imports MELVANIA.Diagnostics.Logging

Imports Lib02.Communication
Imports Lib04.Query

''' <summary>
''' Provides the table redirection mapping to get the DMS table according to spreadsheet data
''' </summary>
Public Class TableRedirection
    Implements ITableRedirection

    ''' <summary>
    ''' Requires a Connector instance: CType throws InvalidCastException for any other IConnector
    ''' that has a source.
    ''' </summary>
    Public Function GetTableRedirections(connector As IConnector) As IReadOnlyList(Of ITableRedirectionInformation) Implements ITableRedirection.GetTableRedirections

        Dim ret As List(Of ITableRedirectionInformation) =
            New List(Of ITableRedirectionInformation)

        ' The ?. operators yield Nothing when ConnectionData or Identity is absent, and the check
        ' below treats that like an empty source.
        Dim source As String = connector.ConnectionData?.Identity?.Source

        If String.IsNullOrEmpty(source) Then

            Return ret

        End If

        Dim serverConnection As ThinClient = CType(connector, Connector).Connection

        Dim sd As QueryDescriptor = CreateTableRedirectionQuery(source)

        ' Blocks until the server answers; no token is passed to the query itself.
        Dim tbrdResponse As ServerResponse = serverConnection.DoQuery(sd, requestToken:=Nothing)

        SetTableRedirections(ret, tbrdResponse, source, CancellationToken.None)

        Return ret

    End Function

    ''' <summary>
    ''' Adds one entry per schema to the given collection; if the response has no LISTING table,
    ''' nothing is added. Cancellation is checked between groups, and an early return leaves the
    ''' entries already added in place.
    ''' </summary>
    Private Sub SetTableRedirections(ByVal tableRedirections As ICollection(Of ITableRedirectionInformation),
                                     ByVal tableRedirectionResponse As ServerResponse,
                                     ByVal source As String,
                                     ByVal cancellationToken As CancellationToken)

        Dim tableRedirectionSet As DataSet = Connector.GetDataSet(tableRedirectionResponse, "PS.LIST")

        Logger.GetOrCreateLogger().Confirm()?.LogDataSet(tableRedirectionSet)

        Dim listingTable As DataTable = tableRedirectionSet.Tables("LISTING")

        If listingTable IsNot Nothing Then

            For Each tableRedirection As IGrouping(Of String, String) In GroupTableRedirections(listingTable)

                If cancellationToken.IsCancellationRequested Then
                    Return
                End If

                Dim tableRedirectionInformation As TableRedirectionInformation =
                    New TableRedirectionInformation(source,
                                                    tableRedirection.Key,
                                                    tableRedirection.ToList())

                tableRedirections.Add(tableRedirectionInformation)

            Next

        End If

    End Sub

    ''' <summary>
    ''' Selects the KEY id and the SCHEMA and TABLENAME fields from PS.TBRD. The latter two are
    ''' exactly the columns GroupTableRedirections reads, so renaming one here means changing it
    ''' there too.
    ''' </summary>
    Private Function CreateTableRedirectionQuery(source As String) As QueryDescriptor
        Dim schema As String = "PS.TBRD"

        Dim filters As New List(Of FilterItemDescriptor) From {
                    New FilterItemDescriptor("NONE.MAXROWCOUNT", "X", 0)
                }
        Dim selects As New List(Of ListItemDescriptor) From {
                    ListItemDescriptor.GenericId("{A:" + schema + "}", Nothing, "KEY"),
                    ListItemDescriptor.GenericListField("{A:" + schema + "}", "SCHEMA", Nothing),
                    ListItemDescriptor.GenericListField("{A:" + schema + "}", "TABLENAME", Nothing)
                }

        Dim queryDescriptor As New QueryDescriptor(source,
                                                   schema,
                                                   filters,
                                                   "X",
                                                   True,
                                                   selects,
                                                   "{T:" + schema + "}",
                                                   Nothing,
                                                   Nothing,
                                                   False)

        Return queryDescriptor
    End Function

    ''' <summary>
    ''' Drops rows where SCHEMA or TABLENAME is DBNull and groups the rest by schema, ignoring case,
    ''' with the first spelling met becoming the key. Example: rows (Acct, T1), (ACCT, T2), (Inv,
    ''' DBNull) give one group keyed Acct holding T1 and T2. Duplicate table names within a schema
    ''' are kept. The grouping is lazy and runs when the caller's For Each enumerates it.
    ''' </summary>
    Private Function GroupTableRedirections(
        ByVal tableRedirectionTable As DataTable) As IEnumerable(Of IGrouping(Of String, String))

        Return tableRedirectionTable _
               .AsEnumerable() _
               .Where(Function(x) _
                        ((Not x.IsNull("SCHEMA")) AndAlso (Not x.IsNull("TABLENAME")))) _
               .GroupBy(Function(x) Convert.ToString(x("SCHEMA")),
                        Function(x) Convert.ToString(x("TABLENAME")),
                        StringComparer.OrdinalIgnoreCase)

    End Function

    ''' <summary>
    ''' Checks the token before and after the query. DoQuery runs on a thread-pool thread and isn't
    ''' interrupted, so a cancellation during it only discards the response. Cancellation returns
    ''' the empty list rather than throwing.
    ''' </summary>
    Public Async Function GetTableRedirectionsAsync(
        ByVal connector As IConnector,
        ByVal cancellationToken As CancellationToken) As Task(Of IReadOnlyList(Of ITableRedirectionInformation)) Implements ITableRedirection.GetTableRedirectionsAsync

        Dim tableRedirections As List(Of ITableRedirectionInformation) = New List(Of ITableRedirectionInformation)

        Dim source As String = connector.ConnectionData?.Identity?.Source

        If String.IsNullOrEmpty(source) Then

            Return tableRedirections

        End If

        Dim serverConnection As ThinClient = CType(connector, Connector).Connection

        Dim sd As QueryDescriptor = CreateTableRedirectionQuery(source)

        If cancellationToken.IsCancellationRequested Then
            Return tableRedirections
        End If

        Dim tableRedirectionResponse As ServerResponse = Await Task.Run(Function() serverConnection.DoQuery(sd, requestToken:=Nothing))

        If cancellationToken.IsCancellationRequested Then
            Return tableRedirections
        End If

        ' Once the response has arrived, parsing gets CancellationToken.None and runs to
        ' completion whatever the caller's token says.
        SetTableRedirections(tableRedirections, tableRedirectionResponse, source, CancellationToken.None)

        Return tableRedirections

    End Function

End Class
