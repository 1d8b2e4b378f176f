Namespace Interfaces
  ''' <summary>
  ''' Status and session settings of the current view.
  ''' </summary>
  Public Interface IStatusViewProviderEx
    Inherits IStatusViewProvider

    ''' <summary>
    ''' Unlike the read-only Idle below, Busy can be assigned by callers.
    ''' </summary>
    Property Busy As Boolean
    Property Context As String
    ''' <summary>
    ''' Culture, user, session and firm are plain strings, and no format or validation is set for
    ''' them.
    ''' </summary>
    Property CurrentCulture As String
    Property CurrentMULId As String
    Property CurrentUser As String
    Property DevZone As Boolean
    Property Firm As String
    ''' <summary>
    ''' Idle, IsEnabled and IsPO7Domain have no setter, so only the implementer controls them.
    ''' </summary>
    ReadOnly Property Idle As Boolean
    ReadOnly Property IsEnabled As Boolean
    ReadOnly Property IsPO7Domain As Boolean
    Property IsReadOnly As Boolean
    Property SessionId As String
    Property SpellingUserDictionary As String
    Property WindowUsage As String

  End Interface
End Namespace
