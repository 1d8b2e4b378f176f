Namespace Common

End Namespace
