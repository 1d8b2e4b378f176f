''' <summary>
''' Carries display options: target usage, group index, and optional, bring-to-front and hidden
''' flags.
''' </summary>
Public Interface IShowParams

    Property TargetUsage() As String
    Property FlgOptional() As Boolean
    Property FlgBringToFront() As Boolean
    Property GroupIdx() As Integer
    Property Hidden() As Boolean

End Interface
