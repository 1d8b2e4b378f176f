''' <summary>
''' A fixed string used as a name; any change makes it a different descriptor.
''' </summary>
Public Class FormatterConstants
    ''' <summary>ContentDescriptor-Name für Attribut-Werte im Property Bag.</summary>
    Public Const csContentDescriptor As String = "f24ec535-13d8-49c3-ab98-6d7c8ac7df8b"

End Class
