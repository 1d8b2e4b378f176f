Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PO.AKTE

    Partial Public Class AKTEView

        Partial Public Class AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

        End Class


    End Class

End Namespace
