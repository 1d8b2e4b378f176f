' Holds a keyboard shortcut as modifier flags, a main key and an optional second key. The string
' constructor parses text like "Ctrl+K, D" with a regex and maps each piece through Convert2Key.
' The other constructors take Keys values directly. ToString writes the combined key, a comma,
' then the second key, the same layout the parser reads.
Imports System.Text.RegularExpressions

'''<summary>
''' This Class used to represent a shortcut key combination.
'''</summary>
Public Class ShortCut

   Public ModifierKeys As Keys = Keys.None
   Public Key As Keys = Keys.None
   Public SecondKey As Keys = Keys.None

   Public Handled As Boolean = False
   Public FocusedCtrl As Control

   Public Sub New(ByVal keys As String)
      Dim StrModifier As String

      ' Modifiers are the lazy text before each "+" or "-". The tail is either one key with no
      ' comma, or KEY, comma, whitespace, SECKEY. IgnorePatternWhitespace drops the pattern's
      ' literal spaces, so the space after the comma must be written as \s. Example: "Ctrl+K, D"
      ' gives MODIFIER "Ctrl", KEY "K", SECKEY "D".
      Dim keyReg As New Regex("(\s*(?<MODIFIER>.*?)\s*(\+|\-))*\s*" & _
                                        " ((?<KEY>.[^,]*($))  |    ((?<KEY>.*),\s(?<SECKEY>.*($)) ) )", _
                                        RegexOptions.IgnoreCase Or RegexOptions.ExplicitCapture Or RegexOptions.IgnorePatternWhitespace)


      Me.ModifierKeys = System.Windows.Forms.Keys.None
      Dim keyMatches As MatchCollection = keyReg.Matches(keys)

      For Each m As Match In keyMatches
         If m.Success Then
            'MODIFIER (one capture per modifier of the repeated group)
            For Each modifier As Capture In m.Groups("MODIFIER").Captures
               StrModifier = modifier.Value
               ' Modifiers are ORed as flags, so "Ctrl+Shift+S" yields Control Or Shift.
               If Not StrModifier = "" Then
                  Me.ModifierKeys = Me.ModifierKeys Or Convert2Key(StrModifier)
               End If
            Next
            'KEY
            If Not m.Groups("KEY").Value Is Nothing Then
               ' An unmatched group's Value is an empty string rather than Nothing, so this empty
               ' check is what leaves Key unchanged.
               StrModifier = m.Groups("KEY").Value
               If Not StrModifier = "" Then
                  Me.Key = Convert2Key(StrModifier)
               End If
            End If
            'SECKEY
            If Not m.Groups("SECKEY").Value Is Nothing Then
               StrModifier = m.Groups("SECKEY").Value
               If Not StrModifier = "" Then
                  Me.SecondKey = Convert2Key(StrModifier)
               End If
            End If
         End If
      Next 'm

   End Sub

   Private Function Convert2Key(ByVal ikey As String) As Keys
      Dim Result As Keys = Keys.None
      Dim Conv As New KeysConverter

      ' Aliases match case-insensitively. Any other text goes to KeysConverter's invariant
      ' parsing.
      Select Case ikey.ToUpper
         Case "CTRL", "STRG"
            Result = Keys.Control
         Case "SHIFT", "UMSCHALT"
            Result = Keys.Shift
         Case "ALT"
            Result = Keys.Alt
         Case "ESC", "ESCAPE"
            Result = Keys.Escape
         Case "DEL", "ENTF"
            Result = Keys.Delete
         Case Else
            Result = CType(Conv.ConvertFromInvariantString(ikey), Keys)
      End Select

      Return Result
   End Function

   Public Sub New(ByVal ModifierKeys As Keys, ByVal keys As String)
      Dim ShortCutKeys() As String
      Dim Conv As New KeysConverter

      Me.ModifierKeys = ModifierKeys
      ' The first comma part becomes Key and the second SecondKey. Further parts are ignored.
      ShortCutKeys = keys.Split(CChar(","))
      If Not ShortCutKeys.GetLength(0) < 1 Then
         Key = CType(Conv.ConvertFromInvariantString(ShortCutKeys(0)), Keys)
      End If
      If Not ShortCutKeys.GetLength(0) < 2 Then
         SecondKey = CType(Conv.ConvertFromInvariantString(ShortCutKeys(1)), Keys)
      End If
   End Sub

   Public Sub New(ByVal ModifierKeys As Keys, ByVal iKey As Keys)
      Me.ModifierKeys = ModifierKeys
      Key = iKey
      SecondKey = Keys.None
   End Sub

   Public Sub New(ByVal ModifierKeys As Keys, ByVal iKey As Keys, ByVal iSecondKey As Keys)
      Me.ModifierKeys = ModifierKeys
      Key = iKey
      SecondKey = iSecondKey
   End Sub

   Public Overrides Function ToString() As String
      Return ToString(Key Or ModifierKeys, SecondKey)
   End Function

   Public Overloads Shared Function ToString(ByVal iKey As Keys, ByVal iSecondKey As Keys) As String
      Dim Result As String = Nothing
      Dim Conv As New KeysConverter

      ' Zero values are omitted, so both being None returns Nothing.
      If Not CInt(iKey) = 0 Then Result = Conv.ConvertToInvariantString(iKey)
      If Not CInt(iSecondKey) = 0 Then Result += ", " & Conv.ConvertToInvariantString(iSecondKey)
      Return Result
   End Function

End Class
