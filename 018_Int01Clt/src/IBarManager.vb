''' <summary>
''' Enums and the IBarManager contract for toolbars: bars are fetched or created by name, given a
''' dock side and position, and filled with buttons carrying style, image, category and shortcut
''' options, while BeginInit and EndInit are declared as a pair around setup.
''' </summary>
Public Enum BarButtonStyle As Integer
    PushButton = 0
    ''' <summary>
    ''' The values do not follow declaration order: ToggleButton is 2 and DropDownButton is 1.
    ''' </summary>
    ToggleButton = 2
    DropDownButton = 1
End Enum

''' <summary>
''' Powers of two so sides combine with Or; All is 31, that is 1+2+4+8+16, every side plus floating.
''' </summary>
<Flags()>
Public Enum BarCanDockStyle As Integer
    None = 0
    Floating = 1
    Left = 2
    Top = 4
    Right = 8
    Bottom = 16
    All = 31
End Enum

''' <summary>
''' Plain sequential values naming one side, unlike the flag values of BarCanDockStyle: Left is 1
''' here but 2 there, so casting one enum to the other lands on the wrong side.
''' </summary>
Public Enum BarDockStyle As Integer
    Floating = 0
    Left = 1
    Top = 2
    Right = 3
    Bottom = 4
End Enum

Public Enum BarItemPaintStyle As Integer
    Standard = 0
    Text = 1
    TextInMenu = 2
    TextAndIcon = 3
End Enum

Public Interface IBarManager
    Inherits IToolManager

    Event BarButton_Update As IToolManager.CommandBarHandler

    Property BarsCanDockStyle() As BarCanDockStyle
    Property BarsPreferredDockStyle() As BarDockStyle
    Function InCanDockStyles(ByVal dock As BarDockStyle) As Boolean
    Property Dock() As BarDockStyle

    Sub BeginInit()
    Sub EndInit()

    Function GetOrCreateToolbar(ByVal name As String, Optional ByVal moveable As Boolean = True) As Object
    Function GetOrCreateToolbar(ByVal name As String, ByVal dock As BarDockStyle, Optional ByVal moveable As Boolean = True) As Object

    ''' <summary>
    ''' Two default indexers, so a bar's dock side can be read or set by its name or by the bar
    ''' object itself.
    ''' </summary>
    Default Property BarDock(ByVal name As String) As BarDockStyle
    Default Property BarDock(ByVal name As Object) As BarDockStyle

    Property BarDockPos(ByVal name As String) As System.Drawing.Point
    Property BarDockPos(ByVal bar As Object) As System.Drawing.Point

    Function AddBarButton(ByVal name As String, ByVal text As String, _
                          Optional ByVal imageIndex As Integer = -1, _
                          Optional ByVal style As BarButtonStyle = BarButtonStyle.PushButton, _
                          Optional ByVal Category As String = "", _
                          Optional ByVal tag As Object = Nothing, _
                          Optional ByVal shortCut As System.Windows.Forms.ShortCut = Nothing, _
                          Optional ByVal paintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard, _
                          Optional ByRef images As System.Windows.Forms.ImageList = Nothing, _
                          Optional ByVal DisableImageIndex As Integer = -1) As Object
End Interface
