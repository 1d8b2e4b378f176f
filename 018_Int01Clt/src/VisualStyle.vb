''' <summary>
''' Numbers six visual styles 0 to 5, distinct from the DotNetMagic VisualStyle.
''' </summary>
Public Enum VisualStyle As Integer
    Plain = 0
    Office2003 = 1
    VS2005 = 2
    Office2007Blue = 3
    Office2007Silver = 4
    Office2007Black = 5
End Enum
