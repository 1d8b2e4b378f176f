' Defines the "Parent." prefix constant, usable without the module name.
Namespace Common
<HideModuleName()>
Public Module Constants

    Public Const csParentRowPrefix As String = "Parent."

End Module
End Namespace
