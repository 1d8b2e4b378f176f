' String helpers for case checks and conversions, plus parsing and substring fallbacks. IsUpper
' and IsLower share one loop that applies a Char test to every character. ToUpperIfNot and
' ToLowerIfNot use that test to return the input instance unchanged when no conversion is needed.
Imports System.Runtime.CompilerServices

Namespace Core
<HideModuleName>
Public Module StringExtensions


    <Extension()>
    Public Function IsUpper(input As String) As Boolean

        Return IsUpperLower(input, AddressOf Char.IsUpper)
    End Function

    <Extension()>
    Public Function IsLower(input As String) As Boolean

        Return IsUpperLower(input, AddressOf Char.IsLower)
    End Function

    Private Function IsUpperLower(input As String, validateFunc As Func(Of Char, Boolean)) As Boolean

        ' Nothing, empty and whitespace-only strings count as neither upper nor lower.
        If String.IsNullOrWhiteSpace(input) Then
            Return False
        End If

        For Each c As Char In input.ToCharArray
            ' Digits, spaces and punctuation fail both tests, so "AB1" is neither upper nor lower.
            If Not validateFunc(c) Then
                Return False
            End If
        Next

        Return True
    End Function

    <Extension()>
    Public Function ToUpperIfNot(input As String) As String

        If IsUpper(input) Then
            Return input
        Else
            ' Culture-sensitive ToUpper; Nothing stays Nothing, and "AB1" is converted even though
            ' the result equals the input.
            Return input?.ToUpper
        End If
    End Function

    <Extension()>
    Public Function ToLowerIfNot(input As String) As String

        If IsLower(input) Then
            Return input
        Else
            Return input?.ToLower
        End If
    End Function

    <Extension()>
    Public Function FirstCharToUpperIfNot(input As String) As String

        If String.IsNullOrEmpty(input) Then
            Return input
        End If

        Dim first As Char = input.Chars(0)
        ' Only the first character changes: "abc" gives "Abc", while "1abc" and "Abc" come back
        ' unchanged.
        If Char.IsLower(first) Then
            Return Char.ToUpper(first) & input.Substring(1)
        End If

        Return input
    End Function

    <Extension(), Obsolete("2022-08-25 xyz: Use MELVANIA.StringExtensions.ParseExtensions instead!")> _
    Public Function TryParseToBoolean(input As String, ByRef result As Boolean) As Boolean

        If Boolean.TryParse(input, result) Then
            Return True
        End If

        Try
            Dim i As Integer
            ' After Boolean.TryParse fails, any integer counts: "0" gives False, "2" or "-1" gives
            ' True.
            If Int32.TryParse(input, i) Then
                result = Convert.ToBoolean(i)
                Return True
            End If
        Catch ex As Exception
            Logging.Logger.Log(ex, Logging.LogLevel.Debug)
        End Try

        Return False
    End Function

    <Extension(), Obsolete("2022-08-25 xyz: Use MELVANIA.StringExtensions.SubstringExtensions instead!")> _
    Public Function SubstringOrDefault(input As String, startIndex As Integer) As String
        Return SubstringOrDefault(input, startIndex, String.Empty)
    End Function

    <Extension(), Obsolete("2022-08-25 xyz: Use MELVANIA.StringExtensions.SubstringExtensions instead!")> _
    Public Function SubstringOrDefault(input As String, startIndex As Integer, defaultString As String) As String

        ' A startIndex equal to the length yields String.Empty from Substring; input must not be
        ' Nothing and startIndex must not be negative.
        If startIndex > input.Length Then
            Return defaultString
        End If

        Return input.Substring(startIndex)
    End Function

End Module
End Namespace
