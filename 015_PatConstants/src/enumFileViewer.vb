''' <summary>
''' Two enumerations listing page layouts and zoom modes, numbered from zero.
''' </summary>
Public Class enumFileViewer
    Public Enum DisplayLayout
        SinglePage
        OneColumn
        Mosaic
    End Enum

    Public Enum ZoomMode
        Custom
        ActualSize
        FitToWidth
        FitToVisible
        FitToHeight
    End Enum
End Class
