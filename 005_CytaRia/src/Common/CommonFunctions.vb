Imports System.Text.RegularExpressions
Imports CytaRia.P6.CommonSubClasses
Imports System.Text
Imports PatConstants

Namespace Common
<HideModuleName>
Public Module CommonFunctions
Public DataProvider As Contracts.IDataProvider

''' <summary>
''' May stay Nothing. The Messages_ functions then return the built-in English text, which also
''' covers keys missing from the resources.
''' </summary>
Public MessagesResourceManager As Resources.ResourceManager

  <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
  Public Function GetBVBerEl(ByVal searchBer As String, ByVal returnBer As String, ByVal selector As Func(Of String, Boolean)) As String
    If String.IsNullOrEmpty(searchBer) = False AndAlso String.IsNullOrEmpty(returnBer) = False Then

      Dim zList() As String = searchBer.Split("¤"c)
      ' Taking the smaller separator count keeps zI a valid index into both split arrays. Element
      ' 0 and the last element are never tested; for example "¤a¤b¤" has 3 separators and tests
      ' only "a" and "b".
      Dim zMin As Integer = Math.Min(CountCharacter(searchBer.ToCharArray, "¤"c), CountCharacter(returnBer.ToCharArray, "¤"c))
      For zI As Integer = 1 To zMin - 1
        If selector(zList(zI)) = True Then
          Return returnBer.Split("¤"c)(zI)
        End If
      Next
    End If
    Return Nothing
  End Function

  Public Function CountCharacter(ByVal value() As Char, ByVal ch As Char) As Integer
    Dim zCount As Integer = 0
    For zI = 0 To value.Length - 1
      If value(zI) = ch Then zCount += 1
    Next
    Return zCount
  End Function
  Public Function CountCharacter(ByVal value As String, ByVal ch As Char) As Integer
    Return CountCharacter(value.ToCharArray, ch)
  End Function

  Public Function CountCharacter(ByVal value As String, ByVal ch As Char, ByVal endIndex As Integer) As Integer
    ' An endIndex outside 1 to value.Length gives 0 instead of an exception.
    If endIndex <= value.Length AndAlso endIndex > 0 Then
      Dim zValue(endIndex - 1) As Char
      Array.Copy(value.ToCharArray, 0, zValue, 0, endIndex)
      Return CountCharacter(zValue, ch)
    End If
    Return 0
  End Function

  Public Function InversNVL(ByVal value As Object, ByVal insteadOfDbNull As Object, ByVal column As DataColumn) As Object
    ' Only nullable columns get the replacement. For non-nullable columns value passes through,
    ' except that Nothing in a String column becomes an empty string.
    If column.AllowDBNull = False Then
      If value Is Nothing AndAlso column.DataType Is GetType(String) Then
        'acc columns are unable to contain null, but they return datarows[x]("Name") = db.Nothing instead of string.empty 
        Return String.Empty
      End If
      Return value
    End If
    ' When value is Nothing, DBNull is returned only if insteadOfDbNull is Nothing or empty.
    ' Otherwise Nothing is returned unchanged.
    If value Is Nothing Then
      If insteadOfDbNull Is Nothing OrElse (TypeOf insteadOfDbNull Is String AndAlso insteadOfDbNull = "") Then Return DBNull.Value
    ElseIf insteadOfDbNull Is Nothing Then
      If TypeOf value Is String AndAlso value = "" Then Return DBNull.Value
    Else
      If value.Equals(insteadOfDbNull) Then Return DBNull.Value
      ' Late-bound "=" compares primitives across types, so an Integer 1 matches a Double 1.0
      ' where Equals above returns False.
      If value.GetType.IsPrimitive AndAlso insteadOfDbNull.GetType.IsPrimitive AndAlso value = insteadOfDbNull Then Return DBNull.Value
    End If
    Return value
  End Function

  Public Function Messages_AccessDenied() As String
    Return If(MessagesResourceManager?.GetString("AccessDenied"), "access denied")
  End Function

  Public Function Messages_CreateRecordFailed() As String
    Return If(MessagesResourceManager?.GetString("CreateRecordFailed"), "CreateRecord not supported for table '{0}'")
  End Function

  Public Function Messages_RecordNotFound() As String
    Return If(MessagesResourceManager?.GetString("RecordNotFound"), "record not found")
  End Function

  Public Function Messages_TableNotFound() As String
    Return If(MessagesResourceManager?.GetString("TableNotFound"), "datatable '{0}' not found")
  End Function

  Public Function ExpandCulture(culture As String) As String
    ' VB treats Nothing as equal to "", so Nothing is returned as is, as are codes longer than two
    ' characters. Example: "de" becomes "de-DE".
    If culture = "" OrElse culture.Length > 2 Then Return culture

    'en-GB but not en with any region
    If String.Compare(culture, "en", True) = 0 Then Return "en-GB"

    'Maybe it can be done better by other means, but currently   (2003-09)
    'I see no other possibility
    Return culture & "-" & culture.ToUpperInvariant

  End Function

  Public Function GetById(Of T As {New, IdAndValue})(ByVal iList As List(Of T), ByVal iId As String) As T
    Dim zCollection As IEnumerable(Of T) = From zItem As T In iList Where zItem.Id.Equals(iId)
    Dim zT As T = Nothing
    ' No match returns Nothing, the default of T. With several matches, the first in list order
    ' wins.
    If zCollection IsNot Nothing AndAlso zCollection.Count > 0 Then zT = zCollection.First
    Return zT
  End Function

  Public Function SetById(Of T As {New, IdAndValue})(ByVal iList As List(Of T), ByVal iItem As T) As Boolean
    If iItem Is Nothing OrElse String.IsNullOrWhiteSpace(iItem.Id) Then Return False
    Return RemoveAndSetById(iList, iItem.Id, iItem)
  End Function

  Public Function RemoveById(Of T As {New, IdAndValue})(ByVal iList As List(Of T), ByVal iId As String) As Boolean
    If String.IsNullOrWhiteSpace(iId) Then Return False
    Return RemoveAndSetById(iList, iId, Nothing)
  End Function

  Private Function RemoveAndSetById(Of T As {New, IdAndValue})(ByVal iList As List(Of T), ByVal iId As String, ByVal iItem As T) As Boolean
    Dim zExists As Boolean = False
    Dim zInd As Integer
    ' Only the first item with the id is removed; later duplicates stay in the list.
    For zInd = 0 To iList.Count - 1
      Dim zItem = iList(zInd)
      If zItem.Id = iId Then
        iList.Remove(zItem)
        zExists = True
        Exit For
      End If
    Next
    If iItem IsNot Nothing Then iList.Insert(zInd, iItem) ' zInd has the value of iList.count or index of existing entry

    ' True only when an existing item was removed or replaced. Appending a new item also returns
    ' False.
    Return zExists
  End Function


  Public Function ParseStringWithoutException(ByVal iBool As Boolean, ByVal iStr As String) As Boolean
    Dim zDouble As Double
    If Double.TryParse(iStr, zDouble) = True Then
      ' Any nonzero number gives True and "0" gives False. Otherwise "True"/"False" text is
      ' accepted, and anything else gives False. The incoming iBool never affects the result.
      iBool = CBool(zDouble)
    Else
      If Not Boolean.TryParse(iStr, iBool) Then
        iBool = False
      End If
    End If
    Return iBool
  End Function


  Public Function ToInteger(value As String) As Integer
    ' Empty, non-numeric and out-of-range text all give 0, so a result of 0 does not tell failure
    ' apart from "0".
    If String.IsNullOrEmpty(value) Then Return 0
    Dim i As Integer
    If Integer.TryParse(value, i) Then
      Return i
    End If
    Return 0
  End Function

  ''' <summary>
  ''' Formats the value of an object as Iif(condition, iifAnyTrue, iifAnyFalse). 
  ''' See remarks for details.
  ''' </summary>
  ''' <param name="format">A format string containing zero or more format items, 
  ''' that may also include a condition. For details see remarks.</param>
  ''' <param name="args">An array containing zero or more objects to format, plus the condition. For details see remarks.</param>
  ''' <returns>A copy of format in which the format items have been replaced 
  ''' by the string representation of the corresponding objects in args.</returns>
  ''' <remarks>
  ''' <para>
  ''' The <paramref name="format"/> and <paramref name="args"/> parameters combine to 
  ''' produce a result string. The format parameter consists of zero or more 
  ''' runs of text intermixed with zero or more format items, which correspond 
  ''' to the objects in the args array.
  ''' The String.FormatIIF() method returns a copy of format in which the format items have been replaced 
  ''' by the string representation of the corresponding objects in args.
  ''' </para>
  ''' <para>
  ''' If 0 &lt; args.Length, then treat format as "{0} {1}".FormatIIF("|[OneString]|O|[MultipleStrings]|M", "näySets", "näySet")
  ''' (Will output "näySet" if the first result is 1, "näySets" otherwise) as a 
  ''' composite format string of format and use the conventional
  ''' formatting rules for such strings. For more about this convention, 
  ''' see the String.FormatIIF(string, object[]) method.
  ''' </para>
  ''' <para>
  ''' The allowed format properties are: 
  ''' <list type="table">
  '''   <listheader><term>Property</term><description>Description</description></listheader>
  '''   <item><term>IIfOne</term><description>Iif(object is string, String.IsNullOrEmpty(object), object == 1)</description></item>
  '''   <item><term>IIfEmpty</term><description>Iif(object == null, object == null || object is string p &amp;&amp; string.IsNullOrEmpty(p), object is String.Empty)</description></item>
  ''' </list>
  ''' </para>
  ''' <para>
  ''' The following examples illustrate the majority of forms of escape character usage and format item definitions for Iif:
  ''' <code>
  ''' Dim singular = "|[OneString]|O|[MultipleStrings]|M"
  ''' "{0} {1}".FormatIIF(singular, "selected string", "selected strings")
  ''' => selected strings
  ''' "{0} {1}".FormatIIF(singular, 1, "selected string", "selected strings")
  ''' => selected string
  ''' "{0} {1}".FormatIIF(singular, 0, "selected string", "selected strings")
  ''' => selected strings
  ''' "{0,10}".FormatIIF("{0}")
  ''' => "{0,10}"
  ''' "{0:|Obj={0}|Nr1={0:Nr\{0\}}|End}".FormatIIF("a")
  ''' => Obj=a
  ''' "{0:|Obj={0}|Nr1={0:Nr\{0\}}|End}".FormatIIF(1)
  ''' => Obj=1|Nr1=Nr{0}
  ''' "{0:|Obj={0}|Nr1={0:Nr\{0\}}|D}".FormatIIF(1.2)
  ''' => D
  ''' "{0:|Obj={0}|Nr1={0:Nr\{0\}}|End}".FormatIIF(1.2)
  ''' => Obj=1.2|Nr1=Nr{1}
  ''' "{0:|Obj={0}|Nr1={0:Nr\{0\}}|End|{0}}".FormatIIf(123) 
  ''' => End|{0}
  ''' </code>
  ''' </para>
  ''' </remarks>
  ''' <seealso cref="Global.System.String.Format(ByVal format as String, ByVal ParamArray args as Object())"/>
  Public Function FormatIIF(ByVal format As String, ByVal ParamArray args() As Object) As String
    Try
      If String.IsNullOrEmpty(format) = True Then Return format

      ' Static locals are built once and shared by all calls. The regex is locked below while a
      ' format is matched.
      Static zRegexMatchPatern As New Regex("(\{\\((?<CrLf>n)|(?<Tab>t))\}|(?<Separator>\|)|\{(?<StartArgument>\d+)(:((?<IIf>(IIfOne|IIfEmp(ty)?))\s)?|(?=\}))|(?<Open>\{)|(?<Close>\})|\\(?<IsEscapedValue>[\{\}\\\|])|(?<Other>[^\{\}\\\|]+))", RegexOptions.Singleline Or RegexOptions.ExplicitCapture Or RegexOptions.IgnoreCase)
      ' The position of each name in this array must equal the numeric value of the FormatIIFMatch
      ' member of the same name, because zGetMatchId returns the array index and the Select Case
      ' below compares it with those members.
      Static zNames = {NameOf(PrivateConstants.FormatIIFMatch.Other), NameOf(PrivateConstants.FormatIIFMatch.StartArgument), NameOf(PrivateConstants.FormatIIFMatch.Close), NameOf(PrivateConstants.FormatIIFMatch.Separator), NameOf(PrivateConstants.FormatIIFMatch.Open), NameOf(PrivateConstants.FormatIIFMatch.IsEscapedValue), NameOf(PrivateConstants.FormatIIFMatch.CrLf), NameOf(PrivateConstants.FormatIIFMatch.Tab)}
      Static zNamesLength = zNames.Length
      Dim zLengths = If(args Is Nothing, 0, args.Length)
      Dim zExprStack As New Stack(Of BraceExpression)
      Dim zResult As New StringBuilder
      Dim zAddValue As Action(Of String, Boolean)
      Dim zGroup As Group = Nothing

      zAddValue = Sub(value As String, isEscapedValue As Boolean)
                    If zExprStack.Count > 0 Then
                      zExprStack.Peek.Append(value, isEscapedValue)
                    Else
                      zResult.Append(value)
                    End If
                  End Sub

      Dim zAddPop = Sub()
                      If zExprStack.Count > 0 Then
                        zAddValue(zExprStack.Pop.ToString, False) 'end of current format
                      Else
                        ' A "}" without an open placeholder is written as literal text.
                        zAddValue("}", False)   'missing "{"
                      End If
                    End Sub

      ' Besides returning the token kind, this leaves the matched group in zGroup. The
      ' StartArgument and IsEscapedValue branches read the digits or the escaped character from
      ' it.
      Dim zGetMatchId = Function(match As Match) As Integer
                          Dim zI As Integer
                          For zI = 0 To zNamesLength
                            zGroup = match.Groups(zNames(zI))
                            If zGroup.Success = True Then Return zI
                          Next
                          Return -1
                        End Function

      Dim zExit As Boolean

      SyncLock zRegexMatchPatern
        For Each zMatch As Match In zRegexMatchPatern.Matches(format)
          zExit = False
          Select Case zGetMatchId(zMatch)
            Case PrivateConstants.FormatIIFMatch.Other,
                 PrivateConstants.FormatIIFMatch.Separator
              zAddValue(zMatch.Value, False)
            Case PrivateConstants.FormatIIFMatch.StartArgument
              Dim zIndex = CInt(zGroup.Value)
              ' An index beyond args gives Nothing, which renders as no text, so "{3}" with two
              ' arguments disappears from the result.
              Dim zArgumentValue = If(zIndex < zLengths, args(zIndex), Nothing)
              zGroup = zMatch.Groups("IIf")
              If zGroup.Success = True Then
                ' Both "IIfEmp" and "IIfEmpty" select iifEmpty. The keyword must be followed by
                ' whitespace, which the pattern consumes.
                zExprStack.Push(New IIfReference(zArgumentValue, If(String.Equals(zGroup.Value, "IIfOne", StringComparison.InvariantCultureIgnoreCase), EnumIIfReferenceType.iifOne, EnumIIfReferenceType.iifEmpty)))
              Else
                zExprStack.Push(New ArgumentReference(zArgumentValue))
              End If
            Case PrivateConstants.FormatIIFMatch.Close
              zAddPop()
            Case PrivateConstants.FormatIIFMatch.Open
              zExprStack.Push(New BraceExpression)
            Case PrivateConstants.FormatIIFMatch.IsEscapedValue
              ' Escaped characters carry the flag so that "\|" inside an IIf placeholder stays
              ' text instead of switching branches. Only the character after the backslash is
              ' output.
              zAddValue(zGroup.Value, True)
            Case PrivateConstants.FormatIIFMatch.CrLf
              zAddValue(vbCrLf, False)
            Case PrivateConstants.FormatIIFMatch.Tab
              zAddValue(vbTab, False)
            Case Else 'Never happen, otherwise possibly implementation error
              zExit = True
          End Select
          If zExit = True Then Exit For
        Next
      End SyncLock
      ' Placeholders still open at the end are written back as text with their "{" through
      ' ToStringIncomplete, innermost first.
      While zExprStack.Count > 0
        zAddValue(zExprStack.Pop.ToStringIncomplete, False)
      End While
      Return zResult.ToString
    Catch ex As Exception
      Debug.Assert(False, ex.Message)
    End Try
    Return format
  End Function

  Public Iterator Function SplitIdBer(ByVal idBer As String, ByVal idLength As Integer) As IEnumerable(Of KeyValuePair(Of String, String))
    Dim zIdBerEls() As String
    If String.IsNullOrEmpty(idBer) Then
      Return
    Else
      zIdBerEls = idBer.Split("¤"c)
      ' Index 0 and the last element are skipped, as they lie outside the leading and trailing
      ' separators. Example with idLength 4: "¤ab  xyz¤" yields key "ab" and value "xyz". An
      ' element of 4 or fewer characters yields its untrimmed text as key and Nothing as value.
      For zI As Integer = 1 To zIdBerEls.Length - 2
        Dim zIdBerEl = zIdBerEls(zI)
        Dim zLenEl = zIdBerEl.Length
        If zLenEl <= idLength Then
          Yield New KeyValuePair(Of String, String)(zIdBerEl, Nothing)
        Else
          Yield New KeyValuePair(Of String, String)(zIdBerEl.Substring(0, idLength).TrimEnd(), zIdBerEl.Substring(idLength))
        End If
      Next
    End If
  End Function

  ''' <summary>
  ''' Splits the given items to th returned and the remaining part according to the result of the function selector
  ''' </summary>
  ''' <param name="source">The dictionary that should be split</param>
  ''' <param name="selector">The enumSplitMode determines the way split items</param>
  ''' <returns>A new dictionary with the remaining items</returns>
  ''' <remarks>Performes faster than a for each loop.</remarks>
  Public Function Split(Of TKey, TValue)(ByVal source As Dictionary(Of TKey, TValue), ByVal selector As Func(Of KeyValuePair(Of TKey, TValue), enumSplitMode), Optional ByVal keyConverter As Func(Of TKey, TKey) = Nothing, Optional ByVal valueConverter As Func(Of TValue, TValue) = Nothing) As Dictionary(Of TKey, TValue)
    'performence:
    '           for each         : parallel.for    :    simple for
    ' 1000 : 4.5 E-04           : 0.01           :        1.2E-04
    '1,000 : 2.1 E-03           : 0.012          :        1.8E-03
    '1,000 : 1.9 E-02           : 0.02           :        1.6E-02
    Dim zRemove = (From zItem In source Select item = zItem, splitMode = selector(zItem) Where splitMode <> enumSplitMode.none Select New KeyValuePair(Of TKey, enumSplitMode)(item.Key, splitMode)).ToList
    ' The selection was turned into a list with ToList above because removing from source while it
    ' is still being enumerated would throw. The selector therefore runs exactly once per entry.
    ' The add flag copies an entry into the result, remove deletes it from source, and both
    ' together move it.
    Dim zResult As New Dictionary(Of TKey, TValue)
    If keyConverter Is Nothing Then
      If valueConverter Is Nothing Then
        For Each zItem In zRemove
          If (zItem.Value And enumSplitMode.add) > 0 Then zResult.Add(zItem.Key, source(zItem.Key))
          If (zItem.Value And enumSplitMode.remove) > 0 Then source.Remove(zItem.Key)
        Next
      Else
        For Each zItem In zRemove
          If (zItem.Value And enumSplitMode.add) > 0 Then zResult.Add(zItem.Key, valueConverter(source(zItem.Key)))
          If (zItem.Value And enumSplitMode.remove) > 0 Then source.Remove(zItem.Key)
        Next
      End If
    Else
      If valueConverter Is Nothing Then
        ' Several source keys can convert to the same key. The first one wins and the rest are not
        ' copied, but they are still removed from source when flagged.
        For Each zItem In zRemove
          Dim zKey = keyConverter(zItem.Key)
          If zResult.ContainsKey(zKey) = False AndAlso (zItem.Value And enumSplitMode.add) > 0 Then zResult.Add(zKey, source(zItem.Key))
          If (zItem.Value And enumSplitMode.remove) > 0 Then source.Remove(zItem.Key)
        Next
      Else
        For Each zItem In zRemove
          Dim zKey = keyConverter(zItem.Key)
          If zResult.ContainsKey(zKey) = False AndAlso (zItem.Value And enumSplitMode.add) > 0 Then zResult.Add(zKey, valueConverter(source(zItem.Key)))
          If (zItem.Value And enumSplitMode.remove) > 0 Then source.Remove(zItem.Key)
        Next
      End If
    End If
    Return zResult
  End Function

  Public Iterator Function FullTrustedAssemblies() As IEnumerable(Of Reflection.Assembly)
    Yield GetType(RabbitMQClient.Client).Assembly
    Yield GetType(RabbitMQ.Client.AmqpTcpEndpoint).Assembly
  End Function

  Public Function TableKind(table As DataTable) As enumTableKind
    Dim zName As String = GetType(enumTableKind).Name
    ' The property key is the enum type's name, and its value is parsed case-insensitively. A
    ' missing or unparsable value counts as View.
    If table.ExtendedProperties.ContainsKey(zName) = True Then
      Dim zValue As enumTableKind
      If [Enum].TryParse(Of enumTableKind)(CStr(table.ExtendedProperties(zName)), True, zValue) = True Then Return zValue
    End If
    Return enumTableKind.View
  End Function

  Public Function TableKind(view As DataView) As enumTableKind
    Return TableKind(view.Table)
  End Function

  Private Class BraceExpression
    Protected _content As New StringBuilder

    Public Overridable Sub Append(ByVal value As String, ByVal isEscapedValue As Boolean)
      _content.Append(value)
    End Sub

    Public Overrides Function ToString() As String
      Return "{" & _content.ToString & "}"
    End Function

    Public Overridable Function ToStringIncomplete() As String
      Return "{" & _content.ToString
    End Function
  End Class

  Private Class ArgumentReference
    Inherits BraceExpression
    Protected _value As Object

    Public Sub New(ByVal value As Object)
      _value = value
    End Sub

    Public Overrides Function ToString() As String
      If _content.Length > 0 Then
        Try
          ' _content holds the format spec after the colon. For example "{0:N2}" with 1.5 gives
          ' "1.50" in the current culture. An invalid spec falls back to plain ToString.
          Return String.Format("{0:" & _content.ToString & "}", _value)
        Catch ex As Exception
          Return _value?.ToString
        End Try
      ElseIf _value Is Nothing Then
        Return Nothing
      Else
        Return _value.ToString
      End If
    End Function
  End Class

  Private Class IIfReference
    Inherits ArgumentReference
    Private _leftExpression As StringBuilder
    Private _rightExpression As New StringBuilder
    Private _type As EnumIIfReferenceType

    Public Sub New(ByVal value As Object, ByVal type As EnumIIfReferenceType)
      MyBase.New(value)
      _type = type
      ' _leftExpression starts as the same builder as _content, so text before the first unescaped
      ' "|" goes to the true branch. Append then points _content at _rightExpression, and any
      ' later "|" is kept as literal text in the false branch.
      _leftExpression = _content
    End Sub

    Public Overrides Sub Append(ByVal value As String, ByVal isEscapedValue As Boolean)
      If isEscapedValue = False AndAlso _content IsNot _rightExpression AndAlso String.Equals(value, "|") Then
        _content = _rightExpression
      Else
        _content.Append(value)
      End If
    End Sub

    ''' <summary>
    ''' IIfOne holds for any numeric value equal to 1, including the string "1". IIfEmpty holds for
    ''' Nothing, an empty string or a numeric zero, and any other object selects the false branch.
    ''' Example: "{0:IIfOne item|items}" gives "item" for 1 and "items" for 3.
    ''' </summary>
    Public Overrides Function ToString() As String
      Dim zCondition As Boolean
      If _type = EnumIIfReferenceType.iifOne Then
        zCondition = IsNumeric(_value) AndAlso CDbl(_value) = 1
      ElseIf _value Is Nothing OrElse TypeOf _value Is String Then
        zCondition = String.IsNullOrEmpty(CStr(_value))
      ElseIf IsNumeric(_value) Then
        zCondition = CDbl(_value) = 0
      Else
        zCondition = False
      End If
      Return If(zCondition, _leftExpression.ToString, _rightExpression.ToString)
    End Function

    Public Overrides Function ToStringIncomplete() As String
      Return "{" & _leftExpression.ToString & If(_content Is _rightExpression, "|" & _rightExpression.ToString, Nothing)
    End Function
  End Class

  Private Enum EnumIIfReferenceType As Integer
    iifOne = 0
    iifEmpty = 1
  End Enum
End Module
End Namespace
