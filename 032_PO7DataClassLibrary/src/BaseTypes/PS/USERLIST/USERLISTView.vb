Imports ObroFen.Data

Namespace BaseTypes.PS.USERLIST
Partial Public Class USERLISTView

    Inherits ModelView(Of USERLISTDocument)


End Class
End Namespace
