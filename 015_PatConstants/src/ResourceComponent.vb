Partial Public Class ResourceComponent

End Class
