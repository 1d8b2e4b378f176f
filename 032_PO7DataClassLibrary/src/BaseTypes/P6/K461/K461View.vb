' Declares the public class K461View with no members, under strict, explicit typing.
Option Explicit On
Option Strict On

Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K461


Public Class K461View

End Class

End Namespace
