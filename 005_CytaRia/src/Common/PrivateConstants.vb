Namespace Common
  Friend NotInheritable Class PrivateConstants
    ''' <summary>
    ''' The token kinds of FormatIIF; each value is the position of the group name of the same
    ''' name in FormatIIF's list of names.
    ''' </summary>
    Friend Enum FormatIIFMatch
      Other = 0
      StartArgument = 1
      Close = 2
      Separator = 3
      Open = 4
      IsEscapedValue = 5
      CrLf = 6
      Tab = 7
    End Enum
  End Class
End Namespace
