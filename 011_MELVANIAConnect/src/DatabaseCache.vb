' Implements IDatabaseCache without adding any members of its own.
Option Explicit On

Public Class DatabaseCache
    Implements IDatabaseCache
End Class
