' Controls menus and toolbars through items addressed either by string name or by bar-item objects
' typed as Object, and SetManager likewise takes the underlying bar manager as Object. Most state
' members come as name and Object overload pairs covering pushed, visible, enabled and checked
' states. Builder methods add subitems, buttons and menu commands, and clicks and presses come
' back through two events typed with the interface's own CommandBarHandler delegate.
Option Explicit On
Option Strict On

Imports Crownwood.DotNetMagic.Forms
Imports System.ComponentModel 'System
Imports System.Drawing
Imports Crownwood.DotNetMagic.Common

Imports ObroFen

Imports PatConstants

Public Interface IToolManager

#Region "Private"

#Region "Symbol rep."

#End Region 'Symbol rep.

#Region "Properties"

    Property MenuPaintStyle As PaintStyle
    Property SkinName As String
    Property Multiline() As Boolean

    ''' <summary>
    ''' Both overloads are Default, so tm(name) or tm(barItem) reads or sets ButtonPushed. VB picks
    ''' the overload by the argument's static type, so an argument declared as Object goes to the
    ''' barItem form even when it holds a String.
    ''' </summary>
    Default Overloads Property ButtonPushed(ByVal name As String) As Boolean
    Default Overloads Property ButtonPushed(ByVal barItem As Object) As Boolean
    Overloads Property ButtonVisible(ByVal name As String) As Boolean
    Overloads Property ButtonVisible(ByVal barItem As Object) As Boolean

    Property ButtonStyle(ByVal name As String) As BarButtonStyle

    Overloads Property ItemEnabled(ByVal name As String) As Boolean
    Overloads Property ItemEnabled(ByVal barItem As Object) As Boolean

    Overloads Property ItemVisible(ByVal name As String) As Boolean
    Overloads Property ItemVisible(ByVal barItem As Object) As Boolean
    Property ItemText(ByVal name As String) As String
    Overloads Property ItemChecked(ByVal name As String) As Boolean
    Overloads Property ItemChecked(ByVal barItem As Object) As Boolean
    'Liefert den Tooltiptext des ToolBar-Button zu übergebenen Key 
    Property ItemTooltiptext(ByVal name As String) As String
    ''' <summary>
    ''' Lets callers test whether a name exists before using the name-keyed properties above.
    ''' </summary>
    Function ButtonExists(ByVal Name As String) As Boolean
    'BarItemPaintStyle - Configurable (Minibutton/normal etc)
    Property ItemPaintStyle(ByVal name As String) As BarItemPaintStyle

#Region "GroupOrBar"

    Overloads Property GroupOrBarVisible(ByVal name As String) As Boolean
    ''' <summary>
    ''' Despite the parameter name, this overload receives the group or bar itself as Object, so
    ''' overload choice follows the static type exactly as for ButtonPushed.
    ''' </summary>
    Overloads Property GroupOrBarVisible(ByVal name As Object) As Boolean
    Property GroupVisible(ByVal groupname As String) As Boolean
    Sub HideUselessGroupsOrBars()
#End Region 'GroupOrBar

#End Region 'Properties

    '==========================================================================================================================================
    'Create/AddtoBar Functions
    '==========================================================================================================================================

    '==========================================================================================================================================
    'Symbol related menubar manager support
    '==========================================================================================================================================
    Overloads Function AddBarSubItem(name As String, text As String, Subitems As String, Optional imageIndex As Integer = -1, Optional Category As String = "", Optional tag As Object = Nothing, Optional shortCut As ShortCut = Nothing, Optional paintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard, Optional ByRef images As ImageList = Nothing, Optional ByRef Largeimages As ImageList = Nothing, Optional NoDeleteOnEmpty As Boolean = False, Optional NoChildDelete As Boolean = False) As Object


    ''' <summary>
    ''' Three ways to attach an existing button: to a bar object, to a parent button object, or to a
    ''' parent looked up by name. beginGroup defaults to False and caption to Nothing.
    ''' </summary>
    Overloads Sub AddBarButton2Bar(ByVal bar As Object, ByVal btn As Object, Optional beginGroup As Boolean = False, Optional caption As String = Nothing)
    Overloads Sub AddBarButton2SubItem(ByVal ParentBtn As Object, ByVal btn As Object, Optional beginGroup As Boolean = False, Optional caption As String = Nothing)
    Overloads Sub AddBarButton2SubItemName(ByVal ParentBtnName As String, ByVal btn As Object, Optional beginGroup As Boolean = False, Optional caption As String = Nothing)

#Region "Public IToolStrip equivalent"

#End Region 'Public IToolStrip equivalent


#Region "Not Supported"

#Region "menubar + toolbar"  'Index matching


    Property Visible() As Boolean
    'marker function
    Sub RestoreVisible()


    Sub Refresh() 'IRefreshable


#End Region 'menubar + toolbar

#End Region 'Not Supported

#End Region 'Private

#Region "MnuCmd"
    ''' <summary>
    ''' Both events use CommandBarHandler, the delegate nested further down in this interface, so
    ''' handlers take an Object sender and CommandbarEventArgs.
    ''' </summary>
    Event BarButton_Click As CommandBarHandler
    Event BarButton_Press As CommandBarHandler

    ''' <summary>
    ''' Takes the concrete bar manager as Object, so its type is checked only inside the
    ''' implementation.
    ''' </summary>
    Sub SetManager(ByVal barManager As Object)
    Sub ClearAll()

    Sub SuspendLayout()
    Sub ResumeLayout()


    ''' <summary>
    ''' images is both Optional and ByRef, so when a variable is passed the implementation may
    ''' replace the caller's ImageList. MenuKind defaults to Nothing, which becomes the zero value
    ''' of enumMenuKinds.
    ''' </summary>
    Sub AddMenuCommand(ByVal parentSymbolName As String, ByVal symbolName As String, ByVal text As String, Optional ByRef images As ImageList = Nothing, Optional imgIdx As Integer = -1, Optional ByVal shortcut As ShortCut = Nothing, Optional ByVal clickHandler As Object = Nothing, Optional HasChildMenus As Boolean = False, Optional beginGroup As Boolean = False, Optional MenuKind As enumMenuKinds = Nothing)


#Region "MnuCmdManager"
    Property MnuDock() As BarDockStyle
    Property MnuCmdVisible(ByVal name As String) As Boolean
    Overloads Property MnuCmdTag(ByVal name As String) As Object
    Overloads Property MnuCmdTag(ByVal sender As Object) As Object
#End Region 'MnuCmdManager

#Region "Docking Desk"

    '
    ' Local event definitions
    '
    Delegate Sub CommandBarHandler(ByVal sender As Object, e As CommandbarEventArgs)


#End Region  'Docking Desk
#End Region 'MnuCmd

#Region "Set no delete"

    Sub HideEmptyComboBoxes()

    Sub ClearSubitems(btnName As String)

#End Region 'Set no delete

End Interface
