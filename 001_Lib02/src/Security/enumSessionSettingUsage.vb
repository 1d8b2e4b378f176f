Namespace Security

#Region "Enums"

    ''' <summary>
    ''' Enumeration für Nutzungsart (Default/Internal) der Sessionsetting
    ''' </summary>
  Public Enum enumSessionSettingUsage As Integer
    ''' <summary>
    ''' Default Sessionsetting
    ''' </summary>
    [default] = 0
    ''' <summary>
    ''' Interne Nutzung des Sessionsettings
    ''' </summary>
    internal = 1
  End Enum

#End Region


End Namespace
