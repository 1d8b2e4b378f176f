' Abstract tab page implementing IViewGroup: subclasses supply the group logic through
' MustOverride members, while this class forwards the interface's tab and control members to
' TabPage and Control. Members the base type already has are redeclared with Shadows and reached
' through MyBase or a cast, and Contains is tied to the interface through two extra methods. A
' shared counter hands out group indexes.
Option Explicit On
Option Strict On
Imports Crownwood.DotNetMagic.Controls

''' <summary>
''' Inherits TabPage, so every group is itself a tab page.
''' </summary>
Public MustInherit Class _ViewGroup
    Inherits TabPage
    Implements IViewGroup

#Region " MustOverride "
    ''' <summary>
    ''' Each of these binds straight to its IViewGroup member through Implements, so a subclass only
    ''' overrides.
    ''' </summary>
    Public MustOverride Property ReferenceContext() As String Implements IViewGroup.ReferenceContext
    Public MustOverride Property ReferencePKey() As String Implements IViewGroup.ReferencePKey
    Public MustOverride ReadOnly Property GroupIndex() As Integer Implements IViewGroup.GroupIndex
    Public MustOverride Property GroupTitleFixed() As String Implements IViewGroup.GroupTitleFixed
    Public MustOverride Sub RefreshAutoGroupTitel() Implements IViewGroup.RefreshAutoGroupTitel
    Public MustOverride Property DisplayTabMode() As DisplayTabModes Implements IViewGroup.DisplayTabMode
    Public MustOverride Property Style() As Crownwood.DotNetMagic.Common.VisualStyle Implements IViewGroup.Style
    Public MustOverride Sub AddView(ByVal twp As IViewPanel, ByVal name As String, ByVal doc As IDocument, Optional ByVal images As System.Windows.Forms.ImageList = Nothing, Optional ByVal iconIdx As Integer = 0, Optional ByVal hidden As Boolean = False) Implements IViewGroup.AddView
    Public MustOverride Sub RemoveView(ByVal twp As IViewPanel) Implements IViewGroup.RemoveView
    Public MustOverride Function GetReusableWindow(ByVal twpTyp As PatConstants.enumToolWndPnl, Optional ByVal context As String = "") As IViewPanel Implements IViewGroup.GetReusableWindow
    Public MustOverride Sub Close() Implements IViewGroup.Close
    Public MustOverride Function MaxClientSize() As System.Drawing.Size Implements IViewGroup.MaxClientSize
    Public MustOverride Function ActiveViewPanel() As IViewPanel Implements IViewGroup.ActiveViewPanel
    ''' <summary>
    ''' Not bound to IViewGroup.Contains here. Interface calls go through IViewGroup_Contains and then
    ''' ContainsImpl, and both end in this override.
    ''' </summary>
    Public MustOverride Function Contains(ByVal twp As IViewPanel) As Boolean
    Public MustOverride Property isCloseable() As Boolean Implements IViewGroup.isCloseable
    Public MustOverride Property LastActionTime() As Date Implements IViewGroup.LastActionTime
    Public MustOverride Sub setToolTip4ActiveLeaf(ByVal toolTip As String) Implements IViewGroup.setToolTip4ActiveLeaf
#End Region

#Region "  BaseView - handling  "
    ''' <summary>
    ''' Passes name to the TabPage constructor and does no other setup.
    ''' </summary>
    Public Sub New(ByVal name As String)
        MyBase.New(name)
    End Sub
#End Region
#Region " Delegates to base class"
    ''' <summary>
    ''' Shadows hides the TabPage member of the same name so the Implements clause can attach here,
    ''' while the body just forwards to MyBase.
    ''' </summary>
    Public Shadows Property ImageIndex() As Integer Implements IViewGroup.ImageIndex
        Get
            Return MyBase.ImageIndex
        End Get
        Set(ByVal Value As Integer)
            MyBase.ImageIndex = Value
        End Set
    End Property
    Public Shadows Property Selected() As Boolean Implements IViewGroup.Selected
        Get
            Return MyBase.Selected
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Selected = Value
        End Set
    End Property
    Public Shadows Property Visible() As Boolean Implements IViewGroup.Visible
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property
    ''' <summary>
    ''' The cast calls Control.BringToFront; calling BringToFront on Me would resolve to this
    ''' Shadows method and recurse without end.
    ''' </summary>
    Public Shadows Sub BringToFront() Implements IViewGroup.BringToFront
        CType(Me, System.Windows.Forms.Control).BringToFront()
    End Sub
    ''' <summary>
    ''' Same cast pattern, reaching the ScrollableControl method instead of this one.
    ''' </summary>
    Public Shadows Sub ScrollControlIntoView(ByVal activeControl As System.Windows.Forms.Control) Implements IViewGroup.ScrollControlIntoView
        CType(Me, System.Windows.Forms.ScrollableControl).ScrollControlIntoView(activeControl)
    End Sub
    ''' <summary>
    ''' The cast reaches Control.TabIndex instead of this shadowing property.
    ''' </summary>
    Public Shadows Property TabIndex() As Integer Implements IViewGroup.TabIndex
        Get
            Return CType(Me, System.Windows.Forms.Control).TabIndex
        End Get
        Set(ByVal Value As Integer)
            CType(Me, System.Windows.Forms.Control).TabIndex = Value
        End Set
    End Property
    ''' <summary>
    ''' Calls Component.Dispose, which runs the normal dispose chain of the control.
    ''' </summary>
    Public Shadows Sub Dispose() Implements IViewGroup.Dispose
        CType(Me, System.ComponentModel.Component).Dispose()
    End Sub
#End Region

#Region " ObjektInstances "
    ''' <summary>
    ''' Shared, so one counter, starting at 0, serves every _ViewGroup subclass and instance.
    ''' </summary>
    Protected Shared _instanceCounter As Integer
    ''' <summary>
    ''' Each read increments the counter before returning it, so the first read anywhere yields 1
    ''' and the next 2; reading it merely to inspect also uses up an index.
    ''' </summary>
    Public ReadOnly Property NewGroupIndex() As Integer Implements IViewGroup.NewGroupIndex
        Get
            _instanceCounter = _instanceCounter + 1
            Return _instanceCounter
        End Get
    End Property
#End Region

#Region " Window handling "
    Public Function ContainsImpl(ByVal twp As IViewPanel) As Boolean
        Return Contains(twp)
    End Function
    ''' <summary>
    ''' Private, so this method is reachable only through an IViewGroup reference.
    ''' </summary>
    Private Function IViewGroup_Contains(ByVal twp As IViewPanel) As Boolean Implements IViewGroup.Contains
        Return Me.ContainsImpl(twp)
    End Function
#End Region

#Region "  Delegates "
    ''' <summary>
    ''' Overloads rather than Shadows; the member still forwards to TabPage.Control for both get and
    ''' set.
    ''' </summary>
    Public Overloads Property Control() As System.Windows.Forms.Control Implements IViewGroup.Control
        Get
            Return MyBase.Control
        End Get
        Set(ByVal value As System.Windows.Forms.Control)
            MyBase.Control = value
        End Set
    End Property

    ''' <summary>
    ''' Reading Control.Handle creates the window handle if it does not exist yet.
    ''' </summary>
    Public Overloads ReadOnly Property Handle() As System.IntPtr Implements Int01Clt.IViewGroup.Handle
        Get
            Return CType(Me, System.Windows.Forms.Control).Handle
        End Get
    End Property
#End Region

End Class
