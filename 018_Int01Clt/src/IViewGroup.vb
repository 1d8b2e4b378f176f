' Describes a group of view panels. Panels are added with AddView and removed with RemoveView, and
' GetReusableWindow looks up a panel by type and context. The group also exposes title, tab,
' image, style and selection state, its hosting Control and handle, the active panel and a
' last-action time.
Option Explicit On
Option Strict On
Imports PatConstants
Imports Crownwood.DotNetMagic.Common
Imports Crownwood.DotNetMagic.Controls

Public Interface IViewGroup

#Region "Properties"

''' <summary>
''' NewGroupIndex is read-only and separate from GroupIndex, which is also read-only.
''' </summary>
ReadOnly Property NewGroupIndex() As Integer

Property ReferenceContext() As String
Property ReferencePKey() As String

ReadOnly Property GroupIndex() As Integer
Property GroupTitleFixed() As String
Sub RefreshAutoGroupTitel()

Property DisplayTabMode() As DisplayTabModes

Property Style() As Crownwood.DotNetMagic.Common.VisualStyle

#End Region 'Properties

''' <summary>
''' images defaults to Nothing, iconIdx to 0 and hidden to False.
''' </summary>
Sub AddView(ByVal twp As IViewPanel, ByVal name As String, ByVal doc As IDocument, Optional ByVal images As ImageList = Nothing, Optional ByVal iconIdx As Integer = 0, Optional ByVal hidden As Boolean = False)
Sub RemoveView(ByVal twp As IViewPanel)
Function GetReusableWindow(ByVal twpTyp As enumToolWndPnl, Optional ByVal context As String = "") As IViewPanel

Sub Close()
Sub ScrollControlIntoView(ByVal activeControl As Control)

Property Selected() As Boolean
Property Visible() As Boolean

Sub BringToFront()

Property TabIndex() As Integer

Property ImageIndex() As Integer
Sub Dispose()

Function MaxClientSize() As Size

Function ActiveViewPanel() As IViewPanel
Function Contains(ByVal twp As IViewPanel) As Boolean
Property isCloseable() As Boolean

Property LastActionTime() As DateTime

Sub setToolTip4ActiveLeaf(ByVal toolTip As String)

Property Control As Control
ReadOnly Property Handle As IntPtr
End Interface
