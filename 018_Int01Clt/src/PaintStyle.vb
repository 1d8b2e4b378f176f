''' <summary>
''' Numbers the menu paint styles 0 to 6 and is the type of IToolManager.MenuPaintStyle.
''' </summary>
Public Enum PaintStyle As Integer
    [Default] = 0
    WindowsXP = 1
    Office2000 = 2
    OfficeXP = 3
    Office2003 = 4
    IDE2005 = 5
    Skin = 6
End Enum
