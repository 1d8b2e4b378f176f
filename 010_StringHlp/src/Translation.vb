Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Ersetzeungstabelle
''' </summary>
Public Class Translation
    ''' <summary>
    ''' The characters \ ( ) [ ] ^ | . * + ? $ { and } are escaped, so they match literally in
    ''' search text.
    ''' </summary>
    Private Shared _regExSpecialChars As Regex = New Regex("\\|\(|\)|\[|\]|\^|\||\.|\*|\+|\?|\$|\{|\}")
    Private Shared _evaluateSpecialChars As MatchEvaluator = AddressOf EvaluateSpecialChars
    Private Shared Function EvaluateSpecialChars(ByVal match As Match) As String
        Return "\" & match.Value
    End Function
    Private Shared Function ReplaceSpecialChars(ByVal input As String) As String
        Return _regExSpecialChars.Replace(input, _evaluateSpecialChars)
    End Function

    Private _regEx As Regex
    Private _table As New Dictionary(Of String, String)
    Private _useGroups As Boolean
    ''' <summary>
    ''' Tabelle für Ersetzung einzelner Zeichen durch andere
    ''' </summary>
    ''' <param name="searchChars">Zeichenkette aus allen zu suchenden Zeichen</param>
    ''' <param name="replaceStrings">zu ersetzende Zeichen in der gleichen Reihenfolge wie in searchChars</param>
    Public Sub New(ByVal searchChars As String, ByVal ParamArray replaceStrings() As String)
        Me.New(searchChars.ToCharArray, replaceStrings)
    End Sub
    ''' <summary>
    ''' Tabelle für Ersetzung einzelner Zeichen durch andere
    ''' </summary>
    ''' <param name="searchChars">Array von zu suchenden Zeichen</param>
    ''' <param name="replaceStrings">zu ersetzende Zeichen in der gleichen Reihenfolge wie in searchChars</param>
    Public Sub New(ByVal searchChars() As Char, ByVal replaceStrings() As String)
        ' Each character becomes one alternative. A duplicate character or a missing replacement
        ' makes Add throw, and the catch then skips that character entirely, so the first mapping
        ' wins.
        Dim searchReg As New StringBuilder()
        For i As Integer = 0 To searchChars.Length - 1
            Try
                _table.Add(searchChars(i), replaceStrings(i))
                searchReg.Append(ReplaceSpecialChars(searchChars(i)))
                searchReg.Append("|")
            Catch ex As Exception
            End Try
        Next
        ' Removes the trailing |.
        If searchReg.Length > 0 Then
            searchReg.Length -= 1
        Else
            searchReg.Append("(?!)")
        End If
        _regEx = New Regex(searchReg.ToString)
        _useGroups = False
    End Sub
    ''' <summary>
    ''' Fügt einen Suchausdruck mit optionalen Vor- und Nachsilben an
    ''' </summary>
    ''' <param name="sb">aufzubauender regulärer Ausdruck</param>
    ''' <param name="prefix">Vorsilfen, die nicht erfasst werden sollen</param>
    ''' <param name="searchString">zu suchende Zeichenkette</param>
    ''' <param name="postfix">Nachsilfen, die nicht erfasst werden sollen</param>
    Private Sub addSearchExpression(ByVal sb As StringBuilder, ByVal prefix As String, ByVal searchString As String, ByVal postfix As String)
        ' prefix and postfix are inserted as raw patterns and are required parts of the match.
        ' They are captured and written back unchanged, so only the search part is replaced. With
        ' prefix "un" and "gut" mapped to "x", "ungut" becomes "unx" and a lone "gut" stays as it
        ' is.
        If prefix <> "" Then
            sb.Append("(?<prefix>")
            sb.Append(prefix)
            sb.Append(")")
        End If
        sb.Append("(?<search>")
        sb.Append(ReplaceSpecialChars(searchString))
        sb.Append(")")
        If postfix <> "" Then
            sb.Append("(?<postfix>")
            sb.Append(postfix)
            sb.Append(")")
        End If
        ' Alternatives are tried in order and the first match wins. A key listed before a longer
        ' key that starts with it hides the longer one.
        sb.Append("|")
    End Sub
    ''' <summary>
    ''' Übewrsetzen einzelner Worte abhängig von Groß-/Kleinschreibung
    ''' </summary>
    ''' <param name="translationTable">Tabelle, so Schlüssel dem zu seetzenden Text entspricht.</param>
    ''' <param name="prefix">Vorsilfen, die nicht erfasst werden sollen</param>
    ''' <param name="postfix">Nachsilfen, die nicht erfasst werden sollen</param>
    Public Sub New(ByVal translationTable As Dictionary(Of String, String), Optional ByVal prefix As String = "", Optional ByVal postfix As String = "")
        Dim searchReg As New StringBuilder()
        ' The passed dictionary is used directly, not copied. Later changes to it affect lookups,
        ' but the pattern keeps the keys present now.
        _table = translationTable

        For Each searchString As String In translationTable.Keys
            Try
                addSearchExpression(searchReg, prefix, searchString, postfix)
            Catch ex As Exception
            End Try
        Next
        If searchReg.Length > 0 Then
            searchReg.Length -= 1
        Else
            searchReg.Append("(?!)")
        End If
        ' Without IgnoreCase, keys match only with exact case.
        _regEx = New Regex(searchReg.ToString)
        _useGroups = True
    End Sub
    ''' <summary>
    ''' Übewrsetzen einzelner Worte abhängig von Groß-/Kleinschreibung
    ''' </summary>
    ''' <param name="searchStrings">Array von zu suchenden Zeichenkette/n</param>
    ''' <param name="replaceStrings">zu ersetzende Zeichenkette/n in der gleichen Reihenfolge wie in searchStrings</param>
    ''' <param name="prefix">Vorsilfen, die nicht erfasst werden sollen</param>
    ''' <param name="postfix">Nachsilfen, die nicht erfasst werden sollen</param>
    Public Sub New(ByVal searchStrings() As String, ByVal replaceStrings() As String, Optional ByVal prefix As String = "", Optional ByVal postfix As String = "")
        Dim searchReg As New StringBuilder()
        For i As Integer = 0 To searchStrings.Length - 1
            Try
                _table.Add(searchStrings(i), replaceStrings(i))
                addSearchExpression(searchReg, prefix, searchStrings(i), postfix)
            Catch ex As Exception
            End Try
        Next
        If searchReg.Length > 0 Then
            searchReg.Length -= 1
        Else
            searchReg.Append("(?!)")
        End If
        _regEx = New Regex(searchReg.ToString)
        _useGroups = True
    End Sub

    ''' <summary>
    ''' führt eine Translation des Input-Strings durch
    ''' </summary>
    ''' <param name="input">zu ersetzende Zeichenkette</param>
    ''' <returns>ersetzte Zeichenkette</returns>
    Public Function Replace(ByVal input As String) As String
        ' Static locals of an instance method are per instance, so each handler is created once
        ' and bound to this table.
        Static evaluateHandler As MatchEvaluator = AddressOf Evaluate
        Static evaluateWithGroupsHandler As MatchEvaluator = AddressOf EvaluateWithGroups
        If _useGroups Then
            Return _regEx.Replace(input, evaluateWithGroupsHandler)
        Else
            Return _regEx.Replace(input, evaluateHandler)
        End If
    End Function

    Private Function Evaluate(ByVal match As Match) As String
        Return _table(match.Value)
    End Function
    Private Function EvaluateWithGroups(ByVal match As Match) As String
        Dim prefixGroup As Group = match.Groups("prefix")
        Dim postfixGroup As Group = match.Groups("postfix")
        Dim searchGroup As Group = match.Groups("search")
        Dim result As New StringBuilder
        If prefixGroup IsNot Nothing AndAlso prefixGroup.Success Then
            result.Append(prefixGroup.Value)
        End If
        ' Rebuilds prefix, translation and postfix in that order.
        result.Append(_table(searchGroup.Value))
        If postfixGroup IsNot Nothing AndAlso postfixGroup.Success Then
            result.Append(postfixGroup.Value)
        End If
        Return result.ToString
    End Function

End Class
