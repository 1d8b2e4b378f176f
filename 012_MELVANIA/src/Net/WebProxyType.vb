' Lists proxy modes: Direct is 0, and System, AutomaticDetection, Fixed and AutomaticConfiguration
' follow as 1 to 4.
Namespace Net
    Public Enum WebProxyType
        [Direct] = 0
        System
        AutomaticDetection
        [Fixed]
        AutomaticConfiguration
    End Enum
End Namespace
