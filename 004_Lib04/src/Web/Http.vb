Imports System.IO
Imports System.Net
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.ServiceModel.Web
Imports System.Text.RegularExpressions
Imports System.Web

Namespace Web

Public Module Http
    ''' <summary>
    ''' Username und Passwort aus dem HTTP Authentifikations-Header (sofern gesetzt)
    ''' </summary>
    ''' <returns>String-Array mit zwei Einträgen (Username, Passwort)</returns>
    Public ReadOnly Property UsernameAndPassword As String()
        Get
            ' Username und Passwort liegen in diesem Header im Format <Base64EncodedUsernameAndPassword>
            ' als Base64-Codierter String im Format "Basic <Base64>"
            Dim authorization As String = WebOperationContext.Current.IncomingRequest.Headers("Authorization")
            Dim authenticationHeader As String = If(authorization IsNot Nothing AndAlso authorization.StartsWith("Basic ", StringComparison.OrdinalIgnoreCase), authorization.Substring(6), Nothing)
            ' If the Authorization header is missing or uses another scheme, this yields Nothing
            ' and so does this property. Substring(6) drops the "Basic " prefix.
            If String.IsNullOrWhiteSpace(authenticationHeader) Then
                Return Nothing
            Else
                Dim bytes() As Byte = Global.System.Convert.FromBase64String(authenticationHeader)
                Dim usernameAndPasswordText As String = System.Text.Encoding.UTF8.GetString(bytes)
                ' The limit of 2 keeps colons inside the password. "user:pa:ss" gives {"user",
                ' "pa:ss"}. Text without a colon gives a one-element array.
                Return usernameAndPasswordText.Split(New Char() {":"c}, 2)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Liefert True, wenn Client der Rechner ist, auf dem auch der Service läuft
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property WebClientIsLocalhost() As Boolean
        Get
            ' Check, ob Client localhost ist und Adresse in Response ausliefern
            Dim prop As RemoteEndpointMessageProperty = CType(OperationContext.Current.IncomingMessageProperties(RemoteEndpointMessageProperty.Name), RemoteEndpointMessageProperty)
            Dim remoteHost As String = prop.Address
            Dim addr As Object = Dns.GetHostEntry(Dns.GetHostName).HostName
            Dim hostAddress As String = Dns.GetHostEntry(addr).AddressList(0).ToString
            ' The caller counts as local when it uses the IPv4 or IPv6 loopback address, or the
            ' first address DNS lists for this machine's host name.
            Return "::1".Equals(remoteHost) OrElse "127.0.0.1".Equals(remoteHost) OrElse remoteHost.Equals(hostAddress)

        End Get
    End Property

    Public ReadOnly Property ForbiddenHtml(Optional header As String = "Fehlercode 403 - Forbidden",
                                           Optional serviceName As String = "TelteRia Service") As String
        Get
            If WebOperationContext.Current IsNot Nothing Then
                ' The 403 status is set only when a WCF web context exists, so the page text can
                ' also be built outside a request.
                WebOperationContext.Current.OutgoingResponse.StatusCode = HttpStatusCode.Forbidden
            End If
            ' The text is split at "|" into two entries. The second names this machine.
            Return Html.GetHtml(("Fehlercode 403 - Forbidden|<b>Die Nutzung dieses Service ist nur vom Rechner " & Environment.MachineName & " aus erlaubt!</b>").Split("|"c), header, Nothing, "red", Nothing, serviceName)
        End Get
    End Property

    ''' <summary>
    ''' Read get parameters.
    ''' </summary>
    ''' <returns></returns>
    Public Function ReadGetParamsFromMessageHeader() As Dictionary(Of String, Object)
        Dim parameters As New System.Collections.Generic.Dictionary(Of String, Object)
        Dim qs As String = OperationContext.Current.IncomingMessageHeaders.To.Query

        ' With no query string, Query is empty and an empty dictionary is returned.
        If Not qs.StartsWith("?") Then
            Return parameters
        Else
            qs = qs.Substring(1)

            Dim parts() As String = qs.Split(CChar("&"))
            For Each part As String In parts
                Dim index As Integer = part.IndexOf("=")
                If index < 0 Then
                    ' Keine Wertzuweisung
                    If parameters.ContainsKey(part) Then
                        ' Wert is bereits gesetzt
                        Dim values() As Boolean
                        ' A flag repeated without a value becomes a Boolean array. "?a&a" gives
                        ' {True, True}. After a value it is added as "True" to the String values.
                        If TypeOf parameters(part) Is String OrElse TypeOf parameters(part) Is String() Then
                            Dim texts() As String = If(IsArray(parameters(part)), CType(parameters(part), String()), New String() {CStr(parameters(part))})
                            parameters(part) = texts.Append(CStr(True)).ToArray
                        Else
                            If IsArray(parameters(part)) Then
                                values = CType(parameters(part), Boolean())
                            Else
                                values = New Boolean() {CBool(parameters(part))}
                            End If
                            values = values.Append(True).ToArray
                            parameters(part) = values
                        End If
                    Else
                        parameters.Add(part, True)

                    End If
                Else
                    Dim name As String = part.Substring(0, index)
                    ' Only the first "=" separates name and value. "a=b=c" gives name "a" and
                    ' value "b=c". Only the value is URL-decoded.
                    Dim value As String = HttpUtility.UrlDecode(part.Substring(index + 1))
                    If parameters.ContainsKey(name) Then
                        ' Wert is bereits gesetzt, evtl Array verwenden
                        Dim values() As String
                        ' A repeated name becomes a String array in order of appearance.
                        ' "?x=1&x=2" gives {"1", "2"}.
                        If IsArray(parameters(name)) Then
                            values = CType(parameters(name), String())
                        Else
                            values = New String() {CStr(parameters(name))}
                        End If
                        values = values.Append(value).ToArray
                        parameters(name) = values
                    Else
                        ' Wert neu anlegen
                        parameters.Add(name, value)
                    End If
                End If
            Next
            Return parameters
        End If
    End Function

    ''' <summary>
    ''' Sets the content header in case a file should be offered.
    ''' </summary>
    ''' <param name="filename"></param>
    ''' <param name="mimeType"></param>
    Public Sub SetContentHeader(filename As String, mimeType As String)
        WebOperationContext.Current.OutgoingResponse.Headers("Content-Disposition") = "attachment; filename=" & filename
        WebOperationContext.Current.OutgoingResponse.ContentType = mimeType
    End Sub

    Public Function ParseHtmlBody(body As Stream, Optional jsonSerializer As Func(Of String, Dictionary(Of String, Object)) = Nothing) As Dictionary(Of String, Object)
        Dim properties As New Dictionary(Of String, Object)
        Dim contentType As String = WebOperationContext.Current?.IncomingRequest?.Headers("Content-Type")
        Dim bBody As Byte() = ToByteArray(body)
        Dim bodyText As String = System.Text.Encoding.UTF8.GetString(bBody)
        Dim firstLineEnd As Integer = bodyText.IndexOf(vbNewLine)
        ' Multipart is assumed when the Content-Type is missing or says multipart and the body
        ' starts with "--". The boundary is the whole first line, including its leading "--".
        If (String.IsNullOrWhiteSpace(contentType) OrElse contentType.ToLower.Contains("multipart/form-data")) AndAlso firstLineEnd > -1 AndAlso bodyText.StartsWith("--") Then
            ' Content-Type: multipart/form-data; boundary=----------------------------da3f41113ec9
            Dim boundary As String = bodyText.Substring(0, firstLineEnd)
            ' Richtige Aufteilung: Die erste Zeile ist der String mit neuen Zeilen bis zum ersten boundary-String, der zweite Teil endet direkt auf dem boundary - damit ist der Boundary-String am Ende 
            Dim parts() As String =
                bodyText.Substring(firstLineEnd + vbNewLine.Length).Split(New String() {vbNewLine & boundary & vbNewLine, vbNewLine & boundary & "--"}, StringSplitOptions.RemoveEmptyEntries)
            ' Den ersten Teil (vor der ersten boundary) einfach verwerfen
            For Each part As String In parts

                ' Das Format jedes Parts kann folgender Maßen aussehen
                ' 
                ' Content-Disposition: form-data; name="Benutzer"

                ' <Benutzername>
                ' --------------------------------------------------------
                ' 
                ' Content-Disposition: form-data; name="Passwort"
                ' 
                ' <Passwort>
                ' --------------------------------------------------------
                ' 
                ' Content-Disposition: form-data; name="upload"; filename="muster.pdf"
                ' Content-Type: application/pdf
                '  
                ' %PDF
                ' <Binary-ASCII>
                ' Content-Disposition
                ' name

                Dim MatchName As Match = New Regex("(?<=name\=\"")(.*?)(?=\"")").Match(part)
                ' Parts without a name are skipped. An example is the line break left after the
                ' closing boundary.
                If MatchName.Success Then
                    Dim matchContentType As Match = New Regex("(?<=Content\-Type:)(.*?)(?=" & vbNewLine & ")").Match(part)
                    Dim regexFilename As New Regex("(?<=filename\=\"")(.*?)(?=\"")")
                    Dim matchFilename As Match = regexFilename.Match(part)
                    ' A part counts as a file only if it has both a Content-Type and a filename.
                    ' Its data is stored under three keys. For name "upload" these are
                    ' "upload_contentType", "upload_filename" and "upload", which holds a
                    ' MemoryStream.
                    If matchContentType.Success AndAlso matchFilename.Success Then
                        properties.Add(MatchName.Value & "_contentType", matchContentType.Value.Trim)   ' December 2018: Die trim-Funktion hier eingefügt, weil das für einzelne Dateien notwendig war
                        properties.Add(MatchName.Value & "_filename", matchFilename.Value.Trim)
                        ' The file bytes are copied from the raw body array rather than the
                        ' decoded string, because UTF-8 decoding would alter binary content such
                        ' as a PDF.
                        ' The content starts after the blank line that ends the part's headers.
                        ' Its byte position is found by searching the raw body for the boundary
                        ' followed by the part's headers and that blank line.
                        Dim headerBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(boundary & vbNewLine & part.Substring(0, part.IndexOf(vbNewLine & vbNewLine, matchFilename.Index + matchFilename.Length) + 2 * vbNewLine.Length))
                        Dim startFileIndex As Integer = IndexOf(bBody, headerBytes, 0) + headerBytes.Length
                        Dim endOfParam As Object = System.Text.Encoding.UTF8.GetBytes(vbNewLine & boundary)
                        Dim IndexEndFile As Integer = IndexOf(bBody, endOfParam, startFileIndex)
                        ' Den endOfParam nicht mitzählen
                        Dim lenFile As Integer = IndexEndFile - startFileIndex
                        Dim fileContent As Byte() = New Byte(lenFile - 1) {}
                        System.Buffer.BlockCopy(bBody, startFileIndex, fileContent, 0, lenFile)
                        properties.Add(MatchName.Value, New MemoryStream(fileContent))
                    Else
                        Dim key As Object = MatchName.Value
                        ' The value runs from after the blank line to the end of the part. The
                        ' split has already removed the CRLF and the boundary that followed it.
                        Dim startValueIndex As Integer = part.IndexOf(vbNewLine & vbNewLine, MatchName.Index + MatchName.Length) + 2 * vbNewLine.Length
                        Dim value As Object = part.Substring(startValueIndex)
                        ' Dic füllen
                        If properties.ContainsKey(key) Then
                            ' Key already there, check if array or single value -> make array
                            Dim values() As String
                            If IsArray(properties(key)) Then
                                values = CType(properties(key), String())
                            Else
                                values = New String() {CStr(properties(key))}
                            End If
                            values = values.Append(CStr(value)).ToArray
                            properties(key) = values
                        Else
                            ' Add key and value
                            properties.Add(key, value)
                        End If
                    End If
                End If
            Next
        ElseIf jsonSerializer IsNot Nothing Then
            properties = jsonSerializer(bodyText)
        Else
            ' A body that is not multipart can only be parsed with a JSON serializer, so its
            ' absence is reported here.
            Throw New ArgumentNullException(NameOf(jsonSerializer))
        End If
        Return properties
    End Function

    ''' <summary>
    ''' Returns the start index of the byte sequence within searchWithin, searching from startIndex,
    ''' or -1 if it is not found. serachFor must hold at least one byte.
    ''' </summary>
    Public Function IndexOf(ByVal searchWithin() As Byte, ByVal serachFor() As Byte, startIndex As Integer) As Integer
        Dim index As Integer = 0
        Dim startPos As Integer = Array.IndexOf(searchWithin, serachFor(0), startIndex)

        If startPos <> -1 Then
            While (startPos + index) < searchWithin.Length
                If searchWithin(startPos + index) = serachFor(index) Then
                    index += 1
                    If index = serachFor.Length Then
                        Return startPos
                    End If
                Else
                    startPos = Array.IndexOf(searchWithin, serachFor(0), startPos + 1)
                    If startPos = -1 Then
                        Return -1
                    End If
                    index = 0
                End If
            End While
        End If

        Return -1
    End Function

    Public Function ToByteArray(stream As Stream) As Byte()
        ' The stream is read in 32 KiB chunks until Read returns 0, so the whole body is held in
        ' memory.
        Dim readBuffer() As Byte = New Byte(32768 - 1) {}
        Dim count As Integer

        Using memstream As New MemoryStream
            Do
                count = stream.Read(readBuffer, 0, readBuffer.Length)
                If count > 0 Then
                    memstream.Write(readBuffer, 0, count)
                Else
                    Return memstream.ToArray()
                End If
            Loop While True
        End Using
    End Function

End Module
End Namespace
