''' <summary>
''' Where IPanel.CreateDocPanel and GetOrCreateToolPanel should place a new view panel; Nothing
''' lets the shell choose.
''' </summary>
Public Class ViewPanelTarget
End Class
