''' <summary>
''' Parameterless factory delegate; each invocation returns an ILogger for the caller to use.
''' </summary>
Public Delegate Function CreateLogger() As ILogger
