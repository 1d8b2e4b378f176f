' Adds an empty nested class to the partial K422 model document.
Namespace BaseTypes.P6.K422
Partial Class K422Document
Inherits ObroFen.Data.Specialized.ModelDocument

    Public Class MissingRefIDHandler

    End Class

End Class
End Namespace
