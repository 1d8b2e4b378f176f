' Shared application-wide helpers and state: the settings objects, the active culture, per-firm
' login identities and a workflow-definition table, plus localized string lookup, text shortening,
' line drawing, control styling and template-path resolution. Localized text flows from locStr
' through ReplaceParams, which first expands escape tokens via ReplaceNonFormat and then fills
' numbered placeholders. The cultureInfo setter pushes the culture to the UI and a common library,
' and getTemplateDirectory reads it back as a language folder. As a result, allSettings and
' cultureInfo must both be assigned before template paths are resolved.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Drawing
Imports System.Windows.Forms
Imports Lib02.Common
Imports Int01Clt.PatWebService
Imports System.Reflection
Imports Lib02.Security

Public Class AlgCls

#Region "Declarations & Constructors"
    ''' <summary>
    ''' Default resource set for locStr whenever the caller passes no ResourceManager.
    ''' </summary>
    Protected Shared locRM As New system.resources.resourceManager("Int01Clt.Int01_", GetType(AlgCls).Assembly)
    ''' <summary>
    ''' Resource set whose keys are command names, used by CommandDescription.
    ''' </summary>
    Protected Shared locRMCommandDescriptions As New system.resources.resourceManager("PatConstants.CommandDescriptions_", GetType(PatConstants.Actions).Assembly)
    Protected Shared _cultureInfo As System.Globalization.CultureInfo
    ''' <summary>
    ''' Assigned only by the cultureInfo setter, which always sets the same fixed pattern whatever
    ''' culture is chosen.
    ''' </summary>
    Protected Shared _locCurrencyFormat As String
    Protected Shared _closing As Boolean = False

    ''' <summary>
    ''' ReplaceNonFormat prefixes each match of this pattern with a backslash before it embeds a
    ''' search string in its regular expression.
    ''' </summary>
    Shared _escRegEx As New Regex("(\\|\(|\)|\||\{|\}|\[|\]\+\-\?\<\>)")

    Public Shared allSettings As ApplicationSettings
    Public Shared LayoutSettings As LayoutSettings
    Public Shared UsedVersionInfo As String

    ''' <summary>
    ''' Holds Identity objects, at most one per firm through the Identity setter; index 0 is the
    ''' fallback for an empty firm and for CreateIdentity.
    ''' </summary>
    Protected Shared _identities As New ArrayList()
    ''' <summary>
    ''' Shared table of workflow definitions keyed by string; it is exposed read-only through
    ''' wrapWoflList.
    ''' </summary>
    Private Shared _wrapWoflList As New Lib04.Collections.Generic.SimpleDictionary(Of String, WoflDef)

    Public Shared colorHelper As New Crownwood.DotNetMagic.Common.ColorDetails

#End Region
#Region "Properties"
    Public Shared ReadOnly Property wrapWoflList As Lib04.Collections.Generic.SimpleDictionary(Of String, WoflDef)
        Get
            Return _wrapWoflList
        End Get
    End Property
    ''' <summary>
    ''' The getter returns the first identity whose Firm matches, or Nothing. An empty firm returns
    ''' the first stored identity, and in VB a Nothing string compares equal to "", so a null firm
    ''' does too.
    ''' </summary>
    Public Shared Property Identity(ByVal firm As String) As Identity
        Get
            If _identities.Count = 0 Then Return Nothing

            If firm = "" Then
                Return _identities(0)
            Else
                Dim id As Identity
                For Each id In _identities
                    If id.Firm = firm Then Return id
                Next
            End If
            Return Nothing
        End Get

        Set(ByVal Value As Identity)
            Dim i As Integer
            ' Assigning Nothing removes the first identity with that firm and leaves the list
            ' unchanged if there is none.
            If Value Is Nothing Then
                For i = 0 To _identities.Count - 1
                    Dim storedIdentity As Identity = _identities(i)
                    If storedIdentity.Firm = firm Then
                        _identities.RemoveAt(i)
                        Exit Property
                    End If
                Next
                Exit Property
            End If
            ' Replaces an existing entry for the firm in place, keeping its position; otherwise
            ' the new identity is appended at the end.
            For i = 0 To _identities.Count - 1
                Dim storedIdentity As Identity = _identities(i)
                If storedIdentity.Firm = firm Then
                    _identities(i) = Value
                    Exit Property
                End If
            Next

            _identities.Add(Value)
        End Set
    End Property
    Public Shared ReadOnly Property IdentityCount() As Integer
        Get
            Return _identities.Count
        End Get
    End Property
    ''' <summary>
    ''' Builds a fresh Identity for the firm, borrowing credentials in this order: the firm's own
    ''' stored identity, else the first stored identity, else the given user with password "guest".
    ''' For example, with no identities stored, CreateIdentity("X") yields ("X", "guest", "guest").
    ''' </summary>
    Public Shared Function CreateIdentity(ByVal firm As String, Optional ByVal user As String = "guest") As Identity
        Dim id As Identity = Identity(firm)

        If id IsNot Nothing Then
            CreateIdentity = New Identity(firm, id.User, id.Password)
        ElseIf IdentityCount = 0 Then
            CreateIdentity = New Identity(firm, user, "guest")
        Else
            id = _identities(0)
            CreateIdentity = New Identity(firm, id.User, id.Password)
        End If
    End Function

    Public Shared Property Closing() As Boolean
        Get
            Return _closing
        End Get
        Set(ByVal Value As Boolean)
            _closing = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting the culture also changes the application UI culture, resets the currency format and
    ''' passes the value to CommonFunctions.DefaultCultureInfo, so assign it through this property
    ''' and not through the field.
    ''' </summary>
    Public Shared Property cultureInfo() As CultureInfo
        Get
            Return _cultureInfo
        End Get
        Set(ByVal Value As CultureInfo)
            _cultureInfo = Value
            My.Application.ChangeUICulture(_cultureInfo.Name)
            _locCurrencyFormat = "###,###,###,##0.00"
            ObroFen.Common.CommonFunctions.DefaultCultureInfo = Value
        End Set
    End Property

    ''' <summary>
    ''' True when the running process executable is devenv.exe, compared case-insensitively.
    ''' </summary>
    Public Shared ReadOnly Property DesignTime() As Boolean
        Get
            Return String.Equals(System.IO.Path.GetFileName(Application.ExecutablePath), "devenv.exe", StringComparison.OrdinalIgnoreCase)
        End Get
    End Property

#End Region
    ''' <summary>
    ''' Looks up the format under _cultureInfo, falling back to locRM when rm is Nothing. A missing
    ''' key returns a readable message naming the key and resource base name instead of throwing. A
    ''' found format is passed to ReplaceParams.
    ''' </summary>
    Public Shared Function locStr(ByVal rm As System.Resources.resourceManager, ByVal name As String, ByVal ParamArray parameters As Object()) As String
        Dim format As String
        format = If(rm, locRM).GetString(name, _cultureInfo)
        If format Is Nothing Then
            Return "String '" & name & "' not found in Resourcefile '" & If(rm, locRM).BaseName & ".resx'"
        Else
            Return ReplaceParams(format, parameters)
        End If
    End Function
    Public Shared Function ReplaceParams(ByVal format As String, ByVal ParamArray parameters As Object()) As String
        ' A null or empty parameter array gives -1, so the format is returned untouched, with its
        ' escape tokens not expanded either.
        Dim argsLength As Integer = If(parameters Is Nothing, -1, parameters.Length - 1)
        If argsLength < 0 OrElse String.IsNullOrEmpty(format) Then
            Return format
        End If

        ' The literal two-character tokens backslash-n and backslash-t inside braces become CRLF
        ' and tab, because VB string literals have no escape sequences. Repeats count: "{\n\n}"
        ' becomes two line breaks.
        format = ReplaceNonFormat(format, New String() {"\n", "\t"}, New String() {vbCrLf, vbTab}, True)

        ' Matches each numbered placeholder, including any format suffix, such as "{0}" or
        ' "{1:N2}".
        Dim replaceFormatRegEx As New Regex("\{(?<nr>\d+)[^\}]*\}", RegexOptions.ExplicitCapture)
        ' Each placeholder is formatted on its own with the full parameter array, so an index past
        ' the last argument stays as literal text instead of making String.Format throw. For
        ' example, "A {0} B {2}" with one argument gives "A x B {2}".
        Dim matchEvaluator As New MatchEvaluator(Function(match As Match)
                                                     Dim positionStr As String = match.Groups("nr").Value
                                                     Dim position As Integer = CInt(positionStr)

                                                     ' replace out of range
                                                     If position > argsLength Then
                                                         Return match.Value
                                                     End If

                                                     Return String.Format(match.Value, parameters)
                                                 End Function)
        Return replaceFormatRegEx.Replace(format, matchEvaluator)
    End Function

    ''' <summary>
    ''' Replaces search strings that appear wrapped in braces, keeping the numbered placeholders of
    ''' ReplaceParams intact. "{s}" becomes the replacement, "{sss}" repeats it three times when
    ''' autoRepeat is set, "{{s}}" is reduced to "{s}", and mismatched brace counts are left alone.
    ''' </summary>
    Private Shared Function ReplaceNonFormat(ByVal format As String, ByVal searchStrings() As String, ByVal replacements() As String, ByVal autoRepeat As Boolean) As String
        Dim searchStringsLength As Integer = If(searchStrings Is Nothing, 0, searchStrings.Length)
        If searchStringsLength = 0 OrElse String.IsNullOrEmpty(format) Then
            Return format
        End If

        ' The built pattern depends only on the set of search strings, so it is cached per set.
        ' Because Static data is shared by every call, access is serialized with SyncLock.
        Static patternCollection As New Dictionary(Of String, String)
        ' The key joins the search strings with a backspace character, so differently split lists
        ' are unlikely to collide.
        Dim searchCollection As String = String.Join("" & ChrW(8) & "", searchStrings)
        Dim thisPattern As String
        SyncLock patternCollection
            If patternCollection.ContainsKey(searchCollection) Then
                thisPattern = patternCollection.Item(searchCollection)
            Else
                Dim searchStringList As List(Of String) = searchStrings.ToList
                ' Sorting and then reversing puts a longer string before any shorter string that
                ' is its prefix, so the alternation tries "ab" before "a". Empty strings are
                ' excluded from the pattern.
                searchStringList.Sort()
                searchStringList.Reverse()
                thisPattern = String.Join("|",
                                          searchStringList.Where(Function(searchString As String)
                                                                     Return Not String.IsNullOrEmpty(searchString)
                                                                 End Function).Select(Function(searchString As String)
                                                                                          ' With ExplicitCapture only named groups capture.
                                                                                          ' The evaluator relies on their numbering: 1 =
                                                                                          ' OpenBracket, 2 = search (all repeats), 3 = single,
                                                                                          ' 4 = CloseBracket.
                                                                                          Return "(?<OpenBracket>\{\{?)" &
                                                                                          "(?<search>" &
                                                                                          "(?<single>" & _escRegEx.Replace(searchString, Function(match As Match) "\" & match.Value) & ")" &
                                                                                          If(autoRepeat, "+", "") &
                                                                                          ")" &
                                                                                          "(?<CloseBracket>\}\}?)"
                                                                                      End Function))
                patternCollection(searchCollection) = thisPattern
            End If
        End SyncLock

        Dim replaceNonFormatRegEx As New Regex(thisPattern, RegexOptions.ExplicitCapture)

        ' Search strings beyond the replacements array map to Nothing. For a duplicated search
        ' string, the later replacement wins.
        Dim replacementDict As New Dictionary(Of String, String)
        Dim replacementsLength As Integer = If(replacements Is Nothing, 0, replacements.Length)
        Dim minimumLength As Integer = Math.min(searchStringsLength, replacementsLength)
        For i As Integer = 0 To minimumLength - 1
            If Not String.IsNullOrEmpty(searchStrings(i)) Then
                replacementDict(searchStrings(i)) = replacements(i)
            End If
        Next i
        For i As Integer = minimumLength To searchStringsLength - 1
            If Not String.IsNullOrEmpty(searchStrings(i)) Then
                replacementDict(searchStrings(i)) = Nothing
            End If
        Next i

        Dim matchEvaluator As New MatchEvaluator(Function(match As Match)
                                                     Dim openingBracket As String = match.Groups(1).Value
                                                     Dim closingBracket As String = match.Groups(4).Value
                                                     Dim searchStr As String = match.Groups(3).Value
                                                     If closingBracket.Length <> openingBracket.Length Then
                                                         ' mismatched bracket
                                                         Return match.Value
                                                     End If
                                                     If openingBracket = "{" Then
                                                         Dim replacement As String = replacementDict(searchStr)
                                                         ' Example: "\n" repeated three times is 6 characters
                                                         ' in group 2 over 2 in group 3, so the replacement
                                                         ' is appended three times.
                                                         Dim repeatCount As Integer = CInt(match.Groups(2).Value.Length / searchStr.Length)
                                                         If repeatCount = 1 Then
                                                             Return replacement
                                                         Else
                                                             Dim stringBuilder As New Global.System.Text.StringBuilder
                                                             For repeatCounter As Integer = 1 To repeatCount
                                                                 stringBuilder.Append(replacement)
                                                             Next
                                                             Return stringBuilder.ToString
                                                         End If
                                                     Else
                                                         ' remove one bracket
                                                         Return "{" & match.Groups(2).Value & "}"
                                                     End If
                                                 End Function)

        Return replaceNonFormatRegEx.Replace(format, matchEvaluator)
    End Function

    ''' <summary>
    ''' Cuts text longer than maxLength so that the result plus shortenSign fits. It prefers the
    ''' last divider at or before the cut point, but only when that break keeps more than 80% of the
    ''' room. For "The quick brown fox" with maxLength 13, room is 10 and the space at index 9
    ''' qualifies (9 &gt; 8), so the result is "The quick...". With maxLength 10, room is 7 and the
    ''' last space is at index 3, so the text is cut hard to "The qui...".
    ''' </summary>
    Public Shared Function AutoEllipsis(ByVal text As String, ByVal maxLength As Integer, Optional ByVal shortenSign As String = "...", Optional ByVal divider As Char() = Nothing) As String
        Dim result As String = text
        If result.Length > maxLength Then
            ' When the sign alone would not fit, the text is simply truncated with no sign.
            If shortenSign.Length > maxLength Then
                Return text.Substring(0, maxLength)
            End If
            Dim newLength As Integer = maxLength - shortenSign.Length
            If divider Is Nothing Then
                divider = New Char() {" ", "-", ",", ".", ";", "!", "?", "\", "/", vbCr, vbLf}
            End If
            Dim pos As Integer = result.LastIndexOfAny(divider, newLength - 1)
            If pos > newLength * 0.8 Then
                result = result.Substring(0, pos)
            Else
                result = result.Substring(0, newLength)
            End If

            ' Trailing dividers are trimmed so the sign does not follow a space or punctuation.
            result = result.TrimEnd(divider)
            result += shortenSign
        End If
        Return result
    End Function
    Public Shared Function CommandDescription(ByVal cmd As String, ByVal param As String) As String
        Return locStr(locRMCommandDescriptions, cmd, New String() {param})
    End Function
    ''' <summary>
    ''' Draws the line in color1, then, unless color2 is Color.Transparent, a second line one pixel
    ''' lower and to the right, giving a two-tone edge. Each pen is disposed right after use.
    ''' </summary>
    Public Shared Sub DrawLine(ByRef g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal color1 As Color, ByVal color2 As Color)
        Dim p1 As New Pen(Color1, 1)
        g.DrawLine(p1, x1, y1, x2, y2)
        p1.Dispose()
        If Not color2.Equals(Color.Transparent) Then
            Dim p2 As New Pen(Color2, 1)
            g.DrawLine(p2, x1 + 1, y1 + 1, x2 + 1, y2 + 1)
            p2.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Walks the whole control tree depth-first. Only controls whose immediate base type is
    ''' ButtonBase get the system flat style, so a class derived from Button is not matched.
    ''' Controls named DateEdit are changed through late binding, and only when the WinXPStyle view
    ''' setting is on.
    ''' </summary>
    Public Shared Sub RecursivelyFormatForWinXP(ByVal ctr As Control)
        Dim i As Integer
        For i = 0 To ctr.Controls.Count - 1
            If ctr.Controls(i).GetType.BaseType Is GetType(ButtonBase) Then
                DirectCast(ctr.Controls(i), ButtonBase).FlatStyle = FlatStyle.System

            ElseIf ctr.Controls(i).GetType.Name = "DateEdit" AndAlso CObj(ctr.Controls(i)).BorderStyle = 5 AndAlso AlgCls.allSettings.viewSettings.WinXPStyle Then
                CObj(ctr.Controls(i)).BorderStyle = 7
            End If
            If ctr.Controls.Count > 0 Then
                RecursivelyFormatForWinXP(ctr.Controls(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the full path of an existing template, or Nothing when xsl is Nothing or the file is
    ''' absent. A name without an extension gets ".xsl". For example, context "PO", no relPath and
    ''' xsl "report" under culture "de-DE" gives TPL\de\PO\report.xsl.
    ''' </summary>
    Public Shared Function getTemplatePath(ByVal context As String, ByVal relPath As String, ByVal xsl As String) As String
        Dim templatePath As String
        Dim directoryPath As String

        templatePath = xsl
        If templatePath Is Nothing Then
            Return Nothing
        End If
        If Not System.IO.Path.HasExtension(templatePath) Then
            templatePath = System.IO.Path.ChangeExtension(templatePath, "xsl")
        End If
        directoryPath = getTemplateDirectory(context, relPath)
        templatePath = System.IO.Path.Combine(directoryPath, templatePath)
        If Not System.IO.File.Exists(templatePath) Then
            Return Nothing
        End If
        Return templatePath
    End Function

    Public Shared Function getTemplateDirectory(ByVal context As String, ByVal relPath As String, Optional ByVal withLanguageID As Boolean = True) As String

        Dim directoryPath As String

        If withLanguageID = True Then
            ' The language folder is the first two characters of the culture name, so cultureInfo
            ' must be set first.
            directoryPath = System.IO.Path.Combine(AlgCls.allSettings.pathSettings.PathAbsolute(PathSetting.enumPathID.TPL), AlgCls.cultureInfo.ToString.Substring(0, 2))
        Else
            directoryPath = AlgCls.allSettings.pathSettings.PathAbsolute(PathSetting.enumPathID.TPL)
        End If

        ' In VB, Nothing <> "" is False, so both a null and an empty context or relPath are
        ' skipped.
        If context <> "" Then
            directoryPath = System.IO.Path.Combine(directoryPath, context)
        End If

        If relPath <> "" Then
            directoryPath = System.IO.Path.Combine(directoryPath, relPath)
        End If

        Return directoryPath
    End Function

    Public Shared Function getTemplateDirectoryLowerInvariant(ByVal context As String, ByVal relPath As String, Optional ByVal withLanguageID As Boolean = True) As String
        Dim templateDirectory As String = getTemplateDirectory(context, relPath, withLanguageID)
        If String.IsNullOrEmpty(templateDirectory) Then
            Return String.Empty
        Else
            Return templateDirectory.ToLowerInvariant
        End If
    End Function
    ''' <summary>
    ''' Produces "tmp" followed by a UTC timestamp (yyMMddhhmmss, with hh on a 12-hour clock) and a
    ''' three-digit counter. The counter rises until no file in the directory matches. It returns
    ''' Nothing when the directory does not exist. With the default extension "*", GetFiles treats
    ''' it as a wildcard, so any extension blocks a name and the returned name ends in ".*".
    ''' </summary>
    Public Shared Function GetUniqueFileName(ByVal path As String, _
                                            Optional ByVal extension As String = "*") As String
        Dim i As Integer
        Dim iFile As Long
        Dim di As New System.IO.DirectoryInfo(path)
        Dim sFileOfTheDay As String = Nothing

        If di.Exists Then
            i = -1
            ' Check if file exists, if it does then try again until it does not
            Do
                i += 1
                ' Converting to Long drops any leading zero of the year before the name is built.
                iFile = CType(System.DateTime.UtcNow.ToString("yyMMddhhmmss" & i.ToString("000")), Long)
                sFileOfTheDay = "tmp" & iFile.ToString & "." & extension
            Loop While di.GetFiles(sFileOfTheDay).GetLength(0) > 0
        End If
        GetUniqueFileName = sFileOfTheDay
    End Function

    ' convert DotNetMagic.PaintStyle to DotNetMagic.VisualStyle
    Public Shared Function PaintStyle2VisualStyle(ByVal ps As PaintStyle, ByVal skinName As String) As VisualStyle
        ' The WindowsXP paint style overrides the skin. Any other style maps by exact skin name,
        ' and unknown names fall back to Office2007Blue.
        Select Case ps
            Case PaintStyle.WindowsXP
                Return VisualStyle.Plain
        End Select
        Select Case skinName
            Case "Caramel"
                Return VisualStyle.VS2005
            Case "Black"
                Return VisualStyle.Office2007Black
            Case "Silver"
                Return VisualStyle.Office2007Silver
            Case Else
                Return VisualStyle.Office2007Blue
        End Select
    End Function
    Public Shared Function IsValueCollectionContext(ByVal context As String) As Boolean
        ' relative path !
        Select Case context
            ' Exact, case-sensitive match against these three context strings only.
            Case "PO.VZDF", "PO.CASC", "PI.VZDF"
                Return True
        End Select
        Return False
    End Function

    Public Class Data
        ''' <summary>
        ''' Returns the index of the first column whose ExtendedProperties entry "ColFunction"
        ''' equals func, or -1 when dt is Nothing or no column has it.
        ''' </summary>
        Public Shared Function ColumnWithFunctionIndex(ByVal dt As DataTable, ByVal func As String) As Integer
            Dim i As Integer
            If dt IsNot Nothing Then
                For i = 0 To dt.Columns.Count - 1
                    If dt.Columns(i).ExtendedProperties.ContainsKey("ColFunction") Then
                        If dt.Columns(i).ExtendedProperties("ColFunction") = func Then
                            Return i
                        End If
                    End If
                Next
            End If

            Return -1
        End Function

    End Class
    ''' <summary>
    ''' Joins the message of the exception and of every inner exception, outermost first, separated
    ''' by CRLF.
    ''' </summary>
    Public Shared Function GetErrMsgByEx(ByVal ex As Exception) As String
        Dim message As String = ex.Message
        While ex.InnerException IsNot Nothing
            ex = ex.InnerException
            message &= vbCr & vbLf & ex.Message
        End While
        Return message
    End Function
    ''' <summary>
    ''' Creates or overwrites the file with the text as UTF-8 bytes (GetBytes writes no byte-order
    ''' mark). Any exception is caught and reported only as False.
    ''' </summary>
    Public Shared Function SaveTextFile(ByVal [Text] As String, ByVal fileName As String) As Boolean

        Try
            ' Create a file to write to.
            Using sw As System.IO.FileStream = System.IO.File.Create(fileName)
                Dim info As Byte() = System.Text.Encoding.UTF8.GetBytes(Text)
                sw.Write(info, 0, info.Length)
            End Using
            Return True
        Catch

        End Try
        Return False

    End Function
    ''' <summary>
    ''' Pairs a name with optional parameter values and their types, the kind of entry held in
    ''' wrapWoflList. Both dictionaries are kept as passed.
    ''' </summary>
    Public Class WoflDef
        Public Sub New(ByVal name As String, ByVal parameter As IDictionary(Of String, Object), ByVal paramTypes As Dictionary(Of String, Type))
            assemblyName = name
            ' paramTypes is stored only together with a non-null parameter dictionary; otherwise
            ' both stay Nothing.
            If parameter IsNot Nothing Then
                _params = parameter
                _paramTypes = paramTypes
            End If
        End Sub
        Public Property assemblyName() As String

        Private _params As IDictionary(Of String, Object)
        Public ReadOnly Property params() As IDictionary(Of String, Object)
            Get
                Return _params
            End Get
        End Property

        Private _paramTypes As IDictionary(Of String, Type)
        Public ReadOnly Property paramTypes() As IDictionary(Of String, Type)
            Get
                Return _paramTypes
            End Get
        End Property
    End Class

End Class
