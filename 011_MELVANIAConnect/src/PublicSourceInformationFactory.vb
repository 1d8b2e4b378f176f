' Fetches a server's public firm information over a short-lived ThinClient connection and turns it
' into an IPublicSourceInformation holding a retype-password flag and a list of culture names.
' Every public overload ends up on an address plus source: host and port are joined by
' ConnectionData.CreateAddress, and the IConnectionData overloads read host, port and identity
' source. The sync path goes through GetPublicSourceInformationCore and the async path through
' GetPublicSourceInformationCoreAsync. Both open a connection, query it once and dispose it, then
' pass the result to CreatePublicSourceInformation. No state is kept between calls.
Imports System.Threading
Imports System.Threading.Tasks
Imports MELVANIA.Core
Imports Lib02.Communication

Public NotInheritable Class PublicSourceInformationFactory

    ''' <summary>
    ''' Takes an address that is already built, whereas the host/port overloads build it; the
    ''' connection is opened and closed within this call.
    ''' </summary>
    Public Function Create(ByVal address As String, ByVal source As String) As IPublicSourceInformation
        Dim publicSourceInformation As ThinClient.PublicFirmInfos = GetPublicSourceInformationCore(address, source)
        Return CreatePublicSourceInformation(publicSourceInformation)
    End Function

    Public Function Create(ByVal host As String, ByVal port As Integer, ByVal source As String) As IPublicSourceInformation
        Dim address As String = ConnectionData.CreateAddress(host, port)
        Return CreatePublicSourceInformation(GetPublicSourceInformationCore(address, source))
    End Function

    ''' <summary>
    ''' connectionData and its Identity must not be Nothing, or reading Host or Identity.Source
    ''' throws.
    ''' </summary>
    Public Function Create(ByVal connectionData As IConnectionData) As IPublicSourceInformation
        Return Create(connectionData.Host, connectionData.Port, connectionData.Identity.Source)
    End Function

    Private Function CreatePublicSourceInformation(ByVal publicFirmInformation As ThinClient.PublicFirmInfos) As IPublicSourceInformation
        ' A Nothing input is tolerated: the flag falls back to False and the character list to
        ' empty, which leaves a culture list of just "de".
        Dim retypePasswordRecommended As Boolean = If(publicFirmInformation?.RetypePasswordRecommended, False)
        Dim mulChars As Char() = If(publicFirmInformation?.MULChars, New Char() {})
        Dim cultureInfo As New TelteRiaCultureInfo()
        ' Each character is mapped to a culture name, "de" is put in front and duplicates are
        ' dropped ignoring case; mapped names "DE" and "fr" give "de","DE","fr" and then
        ' "de","fr".
        Dim cultures As IReadOnlyList(Of String) = mulChars.ToArray.[Select](Function(x) cultureInfo.GetTelteRiaCultureBySingleCharCulture(x.ToString())).Prepend("de").Distinct(StringComparer.OrdinalIgnoreCase).ToList.AsReadOnly

        Return New PublicSourceInformation(retypePasswordRecommended, cultures)
    End Function

    Private Function CreateConnection(ByVal address As String, ByVal source As String) As ThinClient
        Dim identity As New Lib02.Security.Identity(source, String.Empty, String.Empty, PatConstants.enumCryptoMode.PatCom02)
        Return ThinClient.CreateInstance(address, identity, Thread.CurrentThread.CurrentUICulture.ToString(), ThinClient.enumExecutableType.other, Nothing, Nothing, Nothing, True, Nothing, 5)
    End Function

    Private Function GetPublicSourceInformationCore(ByVal address As String, ByVal source As String) As ThinClient.PublicFirmInfos
        ' Using disposes the connection as soon as the single query returns or throws.
        Using con As ThinClient = CreateConnection(address, source)
            Return con.GetPublicFirmInfos(con.Identity.Firm)
        End Using
    End Function

    ''' <summary>
    ''' The token is passed neither to Task.Run nor to the query, so the fetch runs to completion;
    ''' cancellation is only checked afterwards and turns the result into Nothing.
    ''' </summary>
    Private Async Function GetPublicSourceInformationCoreAsync(ByVal address As String, ByVal source As String, ByVal cancellationToken As CancellationToken) As Task(Of ThinClient.PublicFirmInfos)
        ' The connection is created before Try, so if creation throws there is nothing to dispose.
        Dim firmInfos As ThinClient.PublicFirmInfos, connection As ThinClient = CreateConnection(address, source)
        Try
            firmInfos = Await Task.Run(Function() connection.GetPublicFirmInfos(connection.Identity.Firm))
        Finally
            connection?.Dispose()
        End Try

        If cancellationToken.IsCancellationRequested Then
            Return Nothing
        End If

        Return firmInfos
    End Function

    ''' <summary>
    ''' Passes CancellationToken.None, so this overload never returns Nothing because of
    ''' cancellation.
    ''' </summary>
    Public Async Function CreateAsync(ByVal address As String, ByVal source As String) As Task(Of IPublicSourceInformation)
        Return Await CreateAsync(address, source, CancellationToken.None)
    End Function

    Public Async Function CreateAsync(ByVal address As String, ByVal source As String, ByVal cancellationToken As CancellationToken) As Task(Of IPublicSourceInformation)
        Dim publicSourceInformation As ThinClient.PublicFirmInfos = Await GetPublicSourceInformationCoreAsync(address, source, cancellationToken)
        ' Checked again after the await, so a cancellation requested in the meantime yields
        ' Nothing instead of a built object.
        If cancellationToken.IsCancellationRequested Then
            Return Nothing
        End If

        Return CreatePublicSourceInformation(publicSourceInformation)
    End Function

    Public Async Function CreateAsync(ByVal host As String, ByVal port As Integer, ByVal source As String) As Task(Of IPublicSourceInformation)
        Return Await CreateAsync(host, port, source, CancellationToken.None)
    End Function

    Public Async Function CreateAsync(ByVal host As String, ByVal port As Integer, ByVal source As String, ByVal cancellationToken As CancellationToken) As Task(Of IPublicSourceInformation)
        Dim address As String = ConnectionData.CreateAddress(host, port)
        Dim publicSourceInformation As ThinClient.PublicFirmInfos = Await GetPublicSourceInformationCoreAsync(address, source, cancellationToken)
        If cancellationToken.IsCancellationRequested Then
            Return Nothing
        End If

        Return CreatePublicSourceInformation(publicSourceInformation)
    End Function

    Public Async Function CreateAsync(ByVal connectionData As IConnectionData) As Task(Of IPublicSourceInformation)
        Return Await CreateAsync(connectionData, CancellationToken.None)
    End Function

    Public Async Function CreateAsync(ByVal connectionData As IConnectionData, ByVal cancellationToken As CancellationToken) As Task(Of IPublicSourceInformation)
        Return Await CreateAsync(connectionData.Host, connectionData.Port, connectionData.Identity.Source, cancellationToken)
    End Function

End Class
