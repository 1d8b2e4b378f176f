Imports System.Net
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace Web

Public Module Html
    ''' <summary>
    ''' Public so callers can change it; it is passed to the page template as the seventh format
    ''' argument (index 6) on every page built by GetHtml.
    ''' </summary>
    Public HomeLink As String = "http://www.homepage.example"
    ''' <summary>
    ''' Each value selects one branch of the form rendering in the list-based GetHtml. Group values
    ''' must be nested as BeginGroup, BeginGroupItem, fields, EndGroupItem, EndGroup, because each
    ''' Begin opens table tags that only the matching End closes.
    ''' </summary>
    Public Enum HtmlForm
        ReadOnlyText
        Hidden
        Text
        TextArea
        BigArea
        RadioButton
        ComboBox
        CheckBox
        Button
        File
        [Get]
        Post
        [Delete]
        Label
        Image
        Link
        ButtonRight
        PostRight
        BeginGroup
        BeginGroupItem
        EndGroupItem
        EndGroup
    End Enum
    ''' <summary>
    ''' Describes one form row. Some fields change meaning with Type: Action is the formaction for
    ''' buttons, the submitted value for RadioButton and the href for Link, while Value is then the
    ''' visible text.
    ''' </summary>
    Public Structure HtmlFormElement
        Public Type As HtmlForm
        ''' <summary> Null = label 1, "" = label 1 fett ohne Doppelpunkt, sonst Text in HTML-Form </summary>
        Public Caption As String
        ''' <summary> Null = label 2, "" = label 2 fett ohne Doppelpunkt, sonst Text in HTML-Form </summary>
        ''' <remarks> In der Tabelle ist dazu eine zweite Spalte </remarks>
        Public Id As String
        ''' <summary> Beim Senden die aktuelle Value, ansonsten Null </summary>
        Public Value As String
        ''' <summary> Null = label 3, "" = label 3 fett ohne Doppelpunkt, sonst Text in HTML-Form </summary>
        Public Description As String

        ''' <summary> Nur bei Button und Radio relevant: Get, Put, Post, Delete Kommando, welches die Form absenden soll </summary>
        Public Action As String  ' bei Buttons: Die Action die gesenden wird
        ''' <summary> Nur bei Combo Box relevant: Die möglichen Werte (value and description) </summary>
        Public Items() As KeyValuePair(Of String, String)
        ''' <summary> Nur bei Radio relevant: Ist der aktuelle Radio Button ausgewählt </summary>
        Public [Checked] As Boolean
        ''' <summary> Keine hr linie anzeigen </summary>
        Public NoLine As Boolean
    End Structure

#Region "Simple functions"
    ''' <summary>
    ''' Wraps the single text in a list under the empty key, so the page shows it as one bullet with
    ''' no heading. All text overloads end in the Dictionary(Of String, List(Of String)) overload,
    ''' which builds the page.
    ''' </summary>
    Public Function GetHtml(ByVal text As String, Optional ByVal title As String = "TelteRia", Optional ByVal forms As HtmlFormElement() = Nothing, Optional ByVal color As String = Nothing, Optional ByVal navigation As Dictionary(Of String, String) = Nothing, Optional serviceName As String = "TelteRia Service")
        Dim result As New Dictionary(Of String, List(Of String))
        result.Add("", {text}.ToList)
        Return GetHtml(result, title, forms, color, navigation, serviceName)
    End Function
    ''' <summary>
    ''' Each array entry becomes one bullet under the empty key, which gets no heading.
    ''' </summary>
    Public Function GetHtml(text As String(), Optional ByVal title As String = "TelteRia", Optional ByVal forms As HtmlFormElement() = Nothing, Optional ByVal color As String = Nothing, Optional ByVal navigation As Dictionary(Of String, String) = Nothing, Optional serviceName As String = "TelteRia Service")
        Dim result As New Dictionary(Of String, List(Of String))
        result.Add(String.Empty, text.ToList)
        Return GetHtml(result, title, forms, color, navigation, serviceName)
    End Function
    ''' <summary>
    ''' Each key becomes a heading and each array becomes its bullet list, in the order the
    ''' dictionary enumerates.
    ''' </summary>
    Public Function GetHtml(text As Dictionary(Of String, String()), Optional ByVal title As String = "TelteRia", Optional ByVal forms As HtmlFormElement() = Nothing, Optional ByVal color As String = Nothing, Optional ByVal navigation As Dictionary(Of String, String) = Nothing, Optional serviceName As String = "TelteRia Service")
        Dim result As New Dictionary(Of String, List(Of String))
        For Each kvp As KeyValuePair(Of String, String()) In text
            result.Add(kvp.Key, kvp.Value.ToList)
        Next
        Return GetHtml(result, title, forms, color, navigation, serviceName)
    End Function
    Public Function GetHtml(text As Dictionary(Of String, Dictionary(Of String, String)), Optional ByVal title As String = "TelteRia", Optional ByVal forms As HtmlFormElement() = Nothing, Optional ByVal color As String = Nothing, Optional ByVal navigation As Dictionary(Of String, String) = Nothing, Optional serviceName As String = "TelteRia Service")
        Dim result As New Dictionary(Of String, List(Of String))
        For Each kvp As KeyValuePair(Of String, Dictionary(Of String, String)) In text
            ' An entry with a null or empty key keeps only its value. For example {"Name":"Bob",
            ' "":"x"} gives the bullets "Name: Bob" and "x".
            result.Add(kvp.Key, kvp.Value.Select(Function([field]) (If(String.IsNullOrEmpty([field].Key), Nothing, [field].Key & ": ") & [field].Value)).ToList)
        Next
        Return GetHtml(result, title, forms, color, navigation, serviceName)
    End Function

    ''' <summary> Dictionary : Key ist Table Header </summary>
    Public Function GetHtml(content As Dictionary(Of String, Object), Optional ByVal title As String = "TelteRia", Optional ByVal color As String = Nothing, Optional navigation As Dictionary(Of String, String) = Nothing, Optional serviceName As String = "TelteRia Service") As String

        ' Every value is turned into a string dictionary, then rendered through the
        ' nested-dictionary overload with no form. The branch order matters: a Dictionary(Of
        ' String, String) is also an IDictionary, so testing it first passes it through without
        ' ValueToHtml formatting.
        Dim itemsList As New Dictionary(Of String, Dictionary(Of String, String))
        For Each kvp As KeyValuePair(Of String, Object) In content
            If TypeOf (kvp.Value) Is String Then

                Dim valueString = CStr(kvp.Value)

                itemsList.Add(kvp.Key, New Dictionary(Of String, String) From {{String.Empty, valueString}})

            ElseIf TypeOf (kvp.Value) Is IList Then

                Dim valueCollection = CType(kvp.Value, IList)

                Dim dictObj As New Dictionary(Of String, String)

                Dim count As Integer = valueCollection.Count
                For i As Integer = 1 To count
                    dictObj.Add(i.ToString, System.Convert.ToString(valueCollection(i - 1)))
                Next

                itemsList.Add(kvp.Key, dictObj)

            ElseIf TypeOf (kvp.Value) Is Dictionary(Of String, String) Then

                itemsList.Add(kvp.Key, CType(kvp.Value, Dictionary(Of String, String)))

            ElseIf TypeOf (kvp.Value) Is IDictionary Then

                Dim dictObj = CType(kvp.Value, IDictionary)

                Dim newDict As New Dictionary(Of String, String)
                For Each key In dictObj.Keys
                    ' Values of non-string dictionaries are rendered recursively by ValueToHtml,
                    ' so nested lists and dictionaries appear as nested HTML lists.
                    newDict.Add(key.ToString, ValueToHtml(dictObj(key)))
                Next
                itemsList.Add(kvp.Key, newDict)

            ElseIf kvp.Value Is Nothing Then

                ' A null value gives one bullet that ends up as an empty string, because both the
                ' key part and the value are Nothing when concatenated.
                itemsList.Add(kvp.Key, New Dictionary(Of String, String) From {{String.Empty, Nothing}})
            Else
                Dim objStr As String = kvp.Value.ToString()
                itemsList.Add(kvp.Key, New Dictionary(Of String, String) From {{String.Empty, objStr}})
            End If
        Next

        Return GetHtml(itemsList, title, Nothing, color, navigation, serviceName)

    End Function

    ''' <summary>
    ''' Recursively turns an object graph into HTML. Lists become ordered lists, dictionaries become
    ''' unordered lists of "key: value", and scalars become bold text. For example, the list {1,
    ''' Nothing} gives
    ''' "&lt;ol&gt;&lt;li&gt;&lt;b&gt;1&lt;/b&gt;&lt;li&gt;&lt;i&gt;null&lt;/i&gt;&lt;/ol&gt;".
    ''' </summary>
    Private Function ValueToHtml(value As Object) As String
        If TypeOf (value) Is IList Then

            Dim valueCollection = CType(value, IList)
            If valueCollection.Count = 0 Then
                Return "<i>empty</i>"
            Else
                Dim valueString As String = "<ol><li>"
                ' Only the first item gets its "<li>" from valueString; Join puts "<li>" between
                ' the rest.
                Return valueString & String.Join("<li>", valueCollection.Cast(Of Object).Select(Function(item) (ValueToHtml(item)))) & "</ol>"
            End If

        ElseIf TypeOf (value) Is IDictionary Then

            Dim dictObj = CType(value, IDictionary)

            Return "<ul><li>" & String.Join("<li>", dictObj.Keys.Cast(Of Object).Select(Function(key) (key & ": " & ValueToHtml(dictObj(key))))) & "</ul>"

        ElseIf (value Is Nothing) OrElse (String.IsNullOrEmpty(value.ToString)) Then
            Return "<i>null</i>"
        Else
            Return "<b>" & value.ToString() & "</b>"
        End If

    End Function

#End Region


    ''' <summary>
    ''' Builds the full page. The body markup is accumulated in result, navigation links go
    ''' separately into navigationHtml, and both are placed into the resource template together with
    ''' the title, the stylesheet resource, the embedded image and HomeLink.
    ''' </summary>
    Public Function GetHtml(text As Dictionary(Of String, List(Of String)), Optional ByVal title As String = "TelteRia", Optional ByVal forms As HtmlFormElement() = Nothing, Optional ByVal color As String = Nothing, Optional ByVal navigation As Dictionary(Of String, String) = Nothing, Optional serviceName As String = "TelteRia Service")
        ' The context exists only when the call runs inside a WCF web operation. Elsewhere the
        ' header step is skipped and only the string is returned.
        If WebOperationContext.Current IsNot Nothing Then
            WebOperationContext.Current.OutgoingResponse.ContentType = "text/html"
        End If

        Dim result As String = Nothing

        If String.IsNullOrEmpty(color) Then
            result &= "<body>"
        Else
            result &= "<body style='background-color:" & color & "'>"
        End If

        ' Navigation
        Dim navigationHtml As String = Nothing
        If navigation IsNot Nothing Then
            ' Three cases per entry. An empty value appends the key as raw HTML, an empty key
            ' shows the value as a bold, non-link sidebar entry, and otherwise the key is the href
            ' and the value the label.
            For Each kvp As KeyValuePair(Of String, String) In navigation
                If String.IsNullOrEmpty(kvp.Value) Then
                    ' Just add HTML
                    navigationHtml &= kvp.Key
                ElseIf String.IsNullOrEmpty(kvp.Key) Then
                    ' Just add HTML
                    navigationHtml &= String.Format("<div><p class=""blue-app-toggle-page blue-app-sidebar-btn btn""><span class=""bi-home""></span><span class=""blue-app-sidebar-label""><b>{0}</b></span></p></div>", kvp.Value)
                Else
                    navigationHtml &= String.Format("<div><a href=""{0}"" class=""blue-app-toggle-page blue-app-sidebar-btn btn active""><span class=""bi-home""></span><span class=""blue-app-sidebar-label"">{1}</span></a></div>", kvp.Key, kvp.Value)
                End If
            Next
        End If

        ' Get Head and Body
        If text IsNot Nothing Then
            result &= "<table border=5 bordercolor=red>"
            For Each key In text.Keys
                ' Blank keys, such as the empty key used by the single-text overloads, get no
                ' heading, so their bullets follow the previous section directly.
                If Not String.IsNullOrWhiteSpace(key) Then
                    result &= "<h2>" & key & "</h2>"
                End If
                ' A section whose list is null or empty still shows its heading, followed by a
                ' fixed "no entries" paragraph instead of the list.
                If text(key) IsNot Nothing AndAlso text(key).Count > 0 Then
                    result &= "<p><ul><li>" & String.Join("<li>", text(key)) & "</ul></p>"
                Else
                    result &= "<p>Keine Einträge gefunden.</p>"
                End If
            Next
            result &= "</table>"
        End If

        ' Form
        If forms IsNot Nothing Then
            ' Multipart encoding is always set so that File elements can upload. The submit
            ' buttons choose the method and target per button through formmethod and formaction.
            result &= "<form enctype=""multipart/form-data"">" ' Contains a file upload

            result += "<table>"

            ' Placeholder order differs from column order: {0} is the caption, {2} the control in
            ' the middle column and {1} the description in a small third column.
            Dim dataRow As String = "<tr><td>{0} &nbsp;</td><td>{2}</td><td>&nbsp;<small>&nbsp;{1}</small></td></tr>"
            Dim rightAlignedDataRow As String = "<tr><td>{0} &nbsp;</td><td align='right'>{2}</td><td>&nbsp;<small>&nbsp;{1}</small></td></tr>" ' right aligned buttons
            For Each item In forms
                ' Adds a separator row before each element except BeginGroupItem and EndGroup.
                ' NoLine keeps the row but leaves out the hr.
                If Not item.Type = HtmlForm.BeginGroupItem AndAlso Not item.Type = HtmlForm.EndGroup Then result &= "<tr><td colspan=100%><small>" & If(item.NoLine, String.Empty, "<hr/>") & "</small></td></tr>"
                Select Case item.Type
                    Case HtmlForm.Text
                        result &= String.Format(dataRow, item.Caption, item.Description, "<input type='text' name='" & item.Id & "' value='" & WebUtility.HtmlEncode(item.Value) & "'/>")

                    Case HtmlForm.ReadOnlyText
                        result &= String.Format(dataRow, item.Caption, item.Description, "<input type='text' readonly='readonly' name='" & item.Id & "' value='" & WebUtility.HtmlEncode(item.Value) & "' />")

                    Case HtmlForm.Hidden
                        result &= "<input type='hidden' name='" & item.Id & "' value='" & WebUtility.HtmlEncode(item.Value) & "' />"

                    Case HtmlForm.TextArea
                        result &= String.Format(dataRow, item.Caption, item.Description, "<textarea type='text' name='" & item.Id & "' rows=8 cols=32>" & WebUtility.HtmlEncode(item.Value) & "</textarea>")

                    Case HtmlForm.BigArea
                        result &= String.Format(dataRow, item.Caption, item.Description, "<textarea type='text' name='" & item.Id & "' rows=12 cols=74>" & WebUtility.HtmlEncode(item.Value) & "</textarea>")

                    Case HtmlForm.RadioButton
                        Dim checkedAttribute As String = If(item.Checked, "checked='checked' ", String.Empty)
                        ' The radio value attribute comes from Action, and Value is only the
                        ' visible text next to the button. Radios that share an Id form one choice
                        ' group.
                        result &= String.Format(dataRow, item.Caption, item.Description, "<input type=radio name='" & item.Id & "' " & checkedAttribute & "value='" & item.Action & "'/>&nbsp;&nbsp;" & item.Value)

                    Case HtmlForm.ComboBox
                        Dim options As String = String.Empty
                        ' Items must be set for a ComboBox, since it is enumerated directly. The
                        ' option whose key equals Value (a case-sensitive comparison) is
                        ' preselected, and each option reads "key - value".
                        For Each kvp In item.Items
                            Dim selected = If(kvp.Key.Equals(item.Value), "selected ", String.Empty)
                            options &= "<option " & selected & "value=""" & WebUtility.HtmlEncode(kvp.Key) & """>" & kvp.Key & " - " & kvp.Value & "</option>"
                        Next
                        result &= String.Format(dataRow, item.Caption, item.Description, "<select name='" & item.Id & "'> " & options & "</select>")

                    Case HtmlForm.Button, HtmlForm.Get
                        ' Button and Get render the same markup. Because name is the Id and value
                        ' is Value, the pressed button's pair is sent along with the form fields.
                        result &= String.Format(dataRow, item.Caption, item.Description, "<input type='submit' formmethod='get' name='" & item.Id & "' formaction='" & item.Action & "' value='" & WebUtility.HtmlEncode(item.Value) & "'/>")

                    Case HtmlForm.Post
                        result &= String.Format(dataRow, item.Caption, item.Description, "<input type='submit' formmethod='post' name='" & item.Id & "' formaction='" & item.Action & "' value='" & WebUtility.HtmlEncode(item.Value) & "'/>")

                    Case HtmlForm.Delete
                        ' HTML forms only send get or post, and an unknown formmethod falls back to get.
                        result &= String.Format(dataRow, item.Caption, item.Description, "<input type='submit' formmethod='post' name='" & item.Id & "' formaction='" & item.Action & "' value='" & WebUtility.HtmlEncode(item.Value) & "'/>")

                    Case HtmlForm.ButtonRight
                        ' Same as the Get button, but placed in the right-aligned row template.
                        result &= String.Format(rightAlignedDataRow, item.Caption, item.Description, "<input type='submit' formmethod='get' name='" & item.Id & "' formaction='" & item.Action & "' value='" & WebUtility.HtmlEncode(item.Value) & "'/>")

                    Case HtmlForm.PostRight
                        result &= String.Format(rightAlignedDataRow, item.Caption, item.Description, "<input type='submit' formmethod='post' name='" & item.Id & "' formaction='" & item.Action & "' value='" & WebUtility.HtmlEncode(item.Value) & "'/>")

                    Case HtmlForm.File
                        result &= String.Format(dataRow, item.Caption, item.Description, "<input type='file' name='" & item.Id & "' value='" & WebUtility.HtmlEncode(item.Value) & "'/>")

                    Case HtmlForm.Label
                        ' A non-blank caption gets a trailing colon. A blank Value shows an italic
                        ' placeholder instead of bold text.
                        result &= String.Format(dataRow, If(String.IsNullOrWhiteSpace(item.Caption), Nothing, item.Caption & ":"), item.Description, If(String.IsNullOrWhiteSpace(item.Value), "<i>- keine Angabe -</i>", "<b>" & item.Value & "</b>"))

                    Case HtmlForm.CheckBox
                        Dim checkedAttribute As String = If(item.Checked, "checked='checked' ", String.Empty)
                        ' Browsers submit a checkbox only when it is checked, so the receiver sees
                        ' "True" or no field at all.
                        result &= String.Format(dataRow, item.Caption, item.Description, "<input type=checkbox name='" & item.Id & "' " & checkedAttribute & "value='True'/>&nbsp;&nbsp;" & item.Value)

                    Case HtmlForm.Image
                        Throw New NotImplementedException("HtmlFormElement=" & item.Type.ToString)

                    Case HtmlForm.Link
                        ' The href falls back to Value when Action is blank, so a plain URL in
                        ' Value both links to and displays itself.
                        result &= String.Format(dataRow, If(String.IsNullOrWhiteSpace(item.Caption), Nothing, item.Caption), item.Description, "<a href='" & If(String.IsNullOrWhiteSpace(item.Action), item.Value, item.Action) & "'>" & item.Value & "</a>")

                    Case HtmlForm.BeginGroup
                        ' The "+" button clones the element with id ____Id____box and appends the
                        ' clone to ____Id____parent. It removes the id from the source, so the
                        ' newest copy keeps the id and is cloned next. A BeginGroupItem with the
                        ' same Id must follow.
                        result &= "<tr><td colspan='100%'><button type='button' onclick=""var source = document.getElementById('____" & item.Id & "____box'); var clone = source.cloneNode(true); source.removeAttribute('id'); document.getElementById('____" & item.Id & "____parent').appendChild(clone);"">+</button> " & item.Id & "</td></tr><tr><td colspan='100%'><table id='____" & item.Id & "____parent'> "

                    Case HtmlForm.BeginGroupItem
                        result &= "<tr id='____" & item.Id & "____box'><td colspan='100%'><table frame='box' cellpadding='5'>"

                    Case HtmlForm.EndGroupItem
                        result &= "</table></td></tr>"

                    Case HtmlForm.EndGroup
                        result &= "</table></td></tr>"

                    Case Else
                        ' Every declared HtmlForm value has its own case, so this branch only runs
                        ' for numbers cast to HtmlForm outside the enum. It prints the structure's
                        ' ToString.
                        result &= String.Format("<tr><td colspan=100%>{0}</td></tr>", item)
                End Select

            Next
            result &= "<tr><td colspan=100%><small><hr/></small></td></tr>"
            result &= "</table></form>"
        End If

        result &= "</div></body>"
        ' Bullet entries act as markers. "---" ends the list with a rule and starts a new list,
        ' "(((" closes the list and ")))" opens one. For example, {"a","---","b"} becomes
        ' "<ul><li>a</ul><hr /><ul><li>b</ul>". The replacement runs over the whole body, forms
        ' included.
        result = result.Replace("<li>---", "</ul><hr /><ul>").Replace("<li>(((", "</ul>").Replace(")))", "<ul>")

        ' Inklusive HOME Link
        Dim titleHtml = title
        If Not String.IsNullOrEmpty(color) Then
            ' titleHtml is taken before title is stripped on the next lines, so the coloured
            ' heading keeps any markup in the title.
            titleHtml = "<font color=" & color & "><b>" & title & "</b></font>"
        End If
        ' A title containing markup is cut to the text after its last ">" for the first template
        ' argument. For example, "<i>Admin</i> Users" becomes " Users".
        If title.Contains("<") AndAlso title.Contains("/") Then
            Dim idx As Integer = title.LastIndexOf(">")
            title = title.Substring(idx + 1)
        End If
        ' Template placeholders {0} to {7} receive, in order: plain title, title HTML, stylesheet
        ' resource, navigation, body, the image as Base64, HomeLink and serviceName.
        Return String.Format(My.Resources.template, title, titleHtml, My.Resources.blue, navigationHtml, result, Global.System.Convert.ToBase64String(My.Resources.taldeno_jpg), HomeLink, serviceName)

    End Function

    ''' <summary>
    ''' Sets status 500 when inside a WCF web operation, then renders one numbered section per
    ''' exception in the InnerException chain, outermost first, on a red page. ex must not be
    ''' Nothing, since the loop reads it before its first check.
    ''' </summary>
    Public Function ErrorToHtml(ex As Exception, Optional serviceName As String = "TelteRia Service", Optional ByVal navigation As Dictionary(Of String, String) = Nothing) As String
        If WebOperationContext.Current IsNot Nothing Then
            WebOperationContext.Current.OutgoingResponse.StatusCode = HttpStatusCode.InternalServerError
        End If

        Dim currentException As Exception = ex
        Dim itemsList As New Dictionary(Of String, List(Of String))
        ' The section number is held as text. The "+=" converts it to a number and back, giving
        ' the keys "Fehler 1", "Fehler 2" and so on.
        Dim i As String = 1
        Do
            itemsList.Add("Fehler " & i, New List(Of String))
            itemsList("Fehler " & i).Add("Typ: " & WebUtility.HtmlEncode(currentException.GetType.ToString))
            itemsList("Fehler " & i).Add("HResult: " & currentException.HResult)
            If Not String.IsNullOrWhiteSpace(currentException.Source) Then
                itemsList("Fehler " & i).Add("Source: " & WebUtility.HtmlEncode(currentException.Source))
            End If
            ' Message is encoded first and then its CRLF line breaks become "<br/>", so the
            ' inserted tags survive the encoding.
            itemsList("Fehler " & i).Add("Message: <b>" & WebUtility.HtmlEncode(currentException.Message).Replace(vbCrLf, "<br/>" & vbCrLf) & "</b>")

            ' The stack trace is added only when Source is non-blank, and each of its lines is
            ' indented with non-breaking spaces.
            If Not String.IsNullOrWhiteSpace(currentException.Source) Then
                itemsList("Fehler " & i).Add(("StackTrace:" & vbCrLf & WebUtility.HtmlEncode(currentException.StackTrace)).Replace(vbCrLf, "<br> &nbsp; &nbsp; &nbsp; "))
            End If
            itemsList("Fehler " & i).Add("HasInnerException: " & (currentException.InnerException IsNot Nothing))

            i += 1
            currentException = currentException.InnerException
        Loop Until currentException Is Nothing

        ' Passes no forms; red serves both as the page background and as the title colour.
        Return GetHtml(itemsList, "Es ist ein Fehler aufgetreten :(", Nothing, "red", navigation, serviceName)


    End Function

    Public Function StringToStream(str As String) As IO.Stream
        ' Encodes as UTF-8 without a byte-order mark. The MemoryStream starts at position 0, so it
        ' can be returned as a response body directly.
        Return New IO.MemoryStream(New System.Text.UTF8Encoding().GetBytes(str))
    End Function

    Public Function Link(url As String, Optional text As String = Nothing) As String
        ' A blank text shows the URL itself as the link text.
        If String.IsNullOrWhiteSpace(text) Then text = url
        Return "<a href=""" & url & """>" & text & "</a>"
    End Function

End Module

End Namespace
