Namespace RuntimeTables
    ''' <summary>Repräsentiert eine Akte für FuStd</summary>
    Public Class TabK200

        Public Const csColZählStd As String = "ZÄHLSTD"

    End Class

    ''' <summary>Repräsentiert eine Akte für FuStd - DOVE</summary>
    Public Class TabK200Dove : Inherits TabK200
        ''' <summary>
        ''' Shared constants can be reached through a derived class name, so
        ''' TabK200Dove.csColZählStd resolves as well.
        ''' </summary>
        Public Const csColPFix As String = "PFIX"
    End Class
End Namespace
