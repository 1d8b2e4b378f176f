' Defines two contracts of the client's window layer. IViewPanel is a panel that holds an
' IDocument, receives content through ShowContent and toolbars through ShowToolbar and
' RefreshToolbar with an IToolManager, and belongs to an IViewGroup. IViewProvider creates, looks
' up and closes such panels, tool panels, modal dialogs and group pages, and it also offers
' message boxes and background dialogs. Both interfaces repeat the Windows Forms threading members
' Invoke, BeginInvoke and InvokeRequired. IViewPanel also pairs several direct methods with
' Invoked variants for calls that must run on the panel's own thread.
Option Explicit On
Option Strict On

Imports System.Collections
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Crownwood.DotNetMagic.Common
Imports Crownwood.DotNetMagic.Controls
Imports Crownwood.DotNetMagic.Docking

Imports Int01Clt.ActivityPanel
Imports Int01Clt.DocumentView

Imports System.ComponentModel 'System

Imports PatConstants
Imports PatConstantsClt
Imports CytaRia
Imports ObroFen
Imports Lib02.Axon.AxonGenerator
Imports Lib02.Controls
Imports Int01Clt.CAT

''' <summary>
''' Every panel must also accept shortcut notifications and sign on and off at an
''' IShortcutDistributor through IShortCutConsumer, and satisfy IFieldInfoInsertProvider.
''' </summary>
Public Interface IViewPanel
    Inherits IShortCutConsumer, IFieldInfoInsertProvider

#Region "Private"
    ''' <summary>
    ''' Marked Default, so for a panel p the expression p(frm) reads InitDisplaySize(frm). VB allows
    ''' a default property only when it takes parameters, and here that parameter is the Form.
    ''' </summary>
    Default Overloads ReadOnly Property InitDisplaySize(ByVal frm As Form) As Size
#End Region 'Private

#Region "Properties"
    ''' <summary>
    ''' ContentChanged uses its own delegate, so handlers receive the sender already typed as
    ''' IViewPanel and the new IDocument directly, with no cast from Object or EventArgs.
    ''' </summary>
    Delegate Sub DelegateContentChanged(ByVal sender As IViewPanel, ByVal e As IDocument)
    Event ContentChanged As DelegateContentChanged

    Property Usage() As String
    Property Caption() As String

    Property ContainerMediator() As IPanelContainer
    Property TargetMode() As enumTargetMode 'has to be implemented at least by WinGrp_V
    Property GroupPage() As IViewGroup 'has to be implemented at least by WinGrp_V
    Property Admin() As IAdmin 'has to be implemented at least by WinGrp_V

    ''' <summary>
    ''' GetService has the same signature as IServiceProvider.GetService, but the interface does not
    ''' inherit IServiceProvider, so an IViewPanel cannot be passed where an IServiceProvider is
    ''' required.
    ''' </summary>
    Property ServiceProvider As IPWCServiceProvider
    Function GetService(type As Type) As Object
    ''' <summary>
    ''' The Init members describe the starting size, location, auto-hide and docking layout; the
    ''' size and location members take the hosting Form as a parameter.
    ''' </summary>
    ReadOnly Property InitFloatingSize(ByVal frm As Form) As Size
    ReadOnly Property InitAutoHideSize(ByVal frm As Form) As Size
    ReadOnly Property InitDisplayLocation(ByVal frm As Form) As Point
    ReadOnly Property InitAutoHide() As Integer
    ReadOnly Property InitDockingState() As Crownwood.DotNetMagic.Docking.State
    ReadOnly Property ShowHideButton() As Boolean

    Property Document() As IDocument

    ReadOnly Property InitDockZoneIndex() As Integer
    ReadOnly Property Images16() As ImageList
    ReadOnly Property InitImageIndex() As Integer

    ''' <summary>
    ''' The mode exists at two levels: a settable panel-wide value, and a read-only value per cell
    ''' addressed by row identifier and column name, so one cell can report a mode other than the
    ''' panel's. EAModeChanged is the event to watch for changes.
    ''' </summary>
    Overloads Property EAMode() As enumEAMode
    Overloads ReadOnly Property EAMode(ByVal rowIdentifier As String, ByVal columnName As String) As enumEAMode
    Event EAModeChanged As EventHandler(Of EventArgs)

    Property ReuseWindowGlobal() As Boolean
    Property ReuseWindowWithinGroup() As Boolean

    Sub RefreshReUseWindow()

    Function Version(ByVal pflege As String) As Version

    Sub RefreshWidgetGroup(ByVal wgSymbolName As String)
    Sub RefreshWidgetGroup(ByVal wgSymbolName As String, ByVal doc As IDocument)

    Sub BringContainerToFront()

    Sub BringToFront()
    Sub ShowContent(ByVal doc As IDocument)
    Sub ShowToolbar(ByVal doc As IDocument, ByVal tm As IToolManager)
    Sub RefreshToolbar(ByVal doc As IDocument, ByVal tm As IToolManager)


#End Region 'Properties


    ''' <summary>
    ''' Following ISynchronizeInvoke, Invoke runs the delegate on the thread that owns the panel and
    ''' blocks until it finishes, returning the delegate's result, or Nothing for a Sub.
    ''' </summary>
    Overloads Function Invoke(ByVal method As [Delegate]) As Object 'ISynchronizeInvoke
    Overloads Function Invoke(ByVal method As [Delegate], ByVal ParamArray args() As Object) As Object 'ISynchronizeInvoke

    Sub InvokedShowContent(ByVal doc As IDocument)
    Sub InvokedShowToolbar(ByVal doc As IDocument, ByVal tm As IToolManager)


    ''' <summary>
    ''' Unlike Control.BeginInvoke, this is a Sub with no IAsyncResult, so callers cannot wait on
    ''' the queued call or read its result.
    ''' </summary>
    Sub BeginInvoke(ByVal [delegate] As [Delegate], ByVal ParamArray args() As Object)

    ReadOnly Property InvokeRequired() As Boolean

    ReadOnly Property ContainsFocus() As Boolean

    ''' <summary>
    ''' Returns Control rather than Form, so callers needing Form members must cast.
    ''' </summary>
    Function FindForm() As Control

    Property Size() As Size

    Sub Focus()
    Sub SuspendLayout()
    Sub ResumeLayout()
    Sub ResumeLayout(ByVal performLayout As Boolean)

    Sub InvokedRefreshToolbar(ByVal doc As IDocument, ByVal tm As IToolManager)
    Sub InvokeRefreshWidgetGroup(ByVal wgSymbolName As String)

    ReadOnly Property DefaultCaption() As String

    Sub InvokedBringContainerToFront()

    Function CurrentTargetMode() As enumTargetMode
    Sub ClosePnl()
    Function MultiDocPnl() As Boolean
    'this function, if true, indicates that something is wrong with the doc, and should be released
    Function ReleaseDocument(ByVal doc As IDocument) As Boolean
    Sub CloseDocument()

    Sub DoFunction(ByVal func As String, Optional ByVal params As Hashtable = Nothing, Optional ByVal callback As [Delegate] = Nothing)

    Sub Activate()
    ReadOnly Property IsActive() As Boolean
    Property ToolManager() As IToolManager

    Overloads Sub EndEdit(Optional ByVal reArrangeIndices As Boolean = False, Optional ByVal endEditParams As IEndEditParams = Nothing)
    Sub SetError(ByVal rowIdentifier As String, ByVal columnName As String, ByVal [error] As String)

    Function CodeInfo(ByRef doc As IDocument) As String

    ReadOnly Property IsWPFView() As Boolean

    Function CommentRequired(ByVal cols As Dictionary(Of Lib04.Runtime.Remoting.Proxies.Column, Lib04.Runtime.Remoting.Proxies.Row)) As String

    ReadOnly Property FunctionManager() As IFunctionManager

    Function GetContentDescriptor(ByVal rowIdentifier As String, ByVal columnName As String) As String

    Property Width() As Integer
    Property Height() As Integer

    ''' <summary>
    ''' Dispose and the Disposed event are declared directly instead of by inheriting IDisposable,
    ''' so a variable typed IViewPanel cannot be used in a Using block and has to be disposed
    ''' explicitly.
    ''' </summary>
    Sub Dispose()
    Event Disposed(ByVal sender As Object, ByVal e As EventArgs)

    ReadOnly Property InEditMode() As Boolean
    Property Dock() As System.Windows.Forms.DockStyle
    ReadOnly Property Handle() As IntPtr
    Property Enabled() As Boolean
    ReadOnly Property Visible() As Boolean

    Sub ViewPanelCreated(ByVal twp As IViewPanel)
End Interface

''' <summary>
''' Central factory and registry for panels and group pages, which also exposes the UI-thread invoke
''' members and message display for callers that hold only this interface.
''' </summary>
Public Interface IViewProvider

    Function AllowSynchronousRequest(thread As System.Threading.Thread) As Boolean
    ReadOnly Property IsSinglePanelMode As Boolean
    ReadOnly Property IsWpfClient As Boolean
    ReadOnly Property IsMultiTabModeEnabled As Boolean

    Function BringDocPanelToFront(ByVal title As String) As Boolean

    Function GetDocPanel(ByVal viewGrp As IViewGroup, ByVal typ As enumToolWndPnl, Optional ByVal name As String = Nothing) As IViewPanel
    Function GetDocPanel(ByVal typ As enumToolWndPnl, ByVal usage As String) As IViewPanel
    Function GetDocPanel(ByVal usage As String) As IViewPanel
    Function GetActiveDocument() As IDocument 'actually it should bee IWorkContext

    ''' <summary>
    ''' Optional defaults are compiled into every calling assembly, so a changed default reaches
    ''' existing callers only after they are rebuilt. An implementation that needs to detect an
    ''' omitted argument has to compare against exactly these values, for example Nothing for
    ''' viewPanelTarget, 0 for targetViewHandle and -1 for insertIndex.
    ''' </summary>
    Function CreateDocPanel(ByVal typ As enumToolWndPnl, Optional ByVal usage As String = "document", Optional ByVal viewPanelTarget As ViewPanelTarget = Nothing, Optional ByVal hidden As Boolean = False, Optional ByVal targetViewHandle As Integer = 0, Optional ByVal insertIndex As Integer = -1, Optional ByVal updateForwardHistory As Boolean = True) As IViewPanel

    'Encapsulate creation and disposing of galbeto.viewpanel 
    Sub CloseViewPanel(ByVal vp As IViewPanel)

    Function CreateGroupPage(ByVal name As String, ByVal imgList As ImageList, ByVal imgIndex As Integer) As IViewGroup
    Function GetGroupPage(ByVal context As String, ByVal pkey As String) As IViewGroup
    Function GetGroupPage(ByVal groupIdx As Integer) As IViewGroup
    Function GetOrCreateGroupPage(ByVal doc As IDocument, ByVal usage As String) As IViewGroup
    Function SelectedGroupPage() As IViewGroup

    Sub CloseGroupPage(ByVal gp As IViewGroup)

    ''' <summary>
    ''' This method provides the groups containing messages or reports depending on the reference key
    ''' </summary>
    ''' <param name="refKey"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function GetSpecialViewGroup(ByVal refKey As String) As IViewGroup

    Function GetDockingManager() As DockingManager

    Function GetOrCreateToolPanel(ByVal typ As enumToolWndPnl, ByVal usage As String,
                                  Optional ByVal flgReUseOtherPnlOfType As Boolean = False,
                                  Optional viewPanelTarget As ViewPanelTarget = Nothing) As IViewPanel

    Function GetToolPanel(ByVal typ As enumToolWndPnl, ByVal usage As String) As IViewPanel
    Function GetToolPanel(ByVal usage As String) As IViewPanel

    ''' <summary>
    ''' typ is ByRef, so the implementation may change the caller's enumToolWndPnl variable.
    ''' </summary>
    Function CreateToolPanel(ByRef typ As enumToolWndPnl, ByVal usage As String) As IViewPanel
    ''' <summary>
    ''' vp is ByRef, so the wrapper may replace the caller's panel reference with another object.
    ''' </summary>
    Sub CreateToolPanelWrapper(ByRef vp As IViewPanel, ByVal dockState As Crownwood.DotNetMagic.Docking.State, Optional ByVal DockZoneIndex As Integer = 0)

    Overloads Function GetViewPanel(ByVal typ As enumToolWndPnl, ByVal usage As String) As IViewPanel
    Overloads Function GetViewPanel(ByVal usage As String) As IViewPanel
    Overloads Function GetViewPanel(ByVal id As System.Guid) As IViewPanel
    Overloads Function GetViewPanel(ByVal targetViewHandle As Integer) As IViewPanel

    Function CreateModalDialog(ByVal typ As enumToolWndPnl) As IViewPanel
    Sub CreateModalDialogWrapper(ByRef vp As IViewPanel)

    '========== delegate functions =================
    Function FocusedControl() As Control
    Overloads Function Invoke(ByVal method As [Delegate]) As Object
    Overloads Function Invoke(ByVal method As [Delegate], ByVal ParamArray args() As Object) As Object
    Overloads Sub BeginInvoke(ByVal method As [Delegate])
    Overloads Sub BeginInvoke(ByVal method As [Delegate], ByVal ParamArray args() As Object)
    Sub PumpMessages(Optional ByVal milliSeconds As System.Int32 = -1)

    ReadOnly Property IsDisposed As Boolean
    ReadOnly Property IsHandleCreated As Boolean
    ReadOnly Property InvokeRequired As Boolean

    Sub PreloadBaseDocumentView(firm As String, context As String)

    Sub EnableMenuShowAppendix(ByVal doc As IDocument)
    Sub DisableMenuShowAppendix(ByVal doc As IDocument)

    Sub ShowMenu()
    Function MessageBox(ByVal msg As String, Optional ByVal style As Microsoft.VisualBasic.MsgBoxStyle = Microsoft.VisualBasic.MsgBoxStyle.OkOnly, Optional ByVal Title As String = "TelteRia") As Microsoft.VisualBasic.MsgBoxResult
    ''' <summary>
    ''' An enum parameter defaulting to Nothing takes the enum's zero value, so an omitted msgType
    ''' arrives as whichever enumMessageType member equals 0.
    ''' </summary>
    Sub ShowMessage(ByVal msg As String, Optional ByVal msgType As enumMessageType = Nothing, Optional ByVal targetName As String = "")

    Function GetEnumToolWndPnlValue(twp As Int01Clt.IViewPanel) As enumToolWndPnl
    Function GetToolWndPnlType(typ As enumToolWndPnl) As Type

    Function GetToolWndPnl4Usage(usage As String) As enumToolWndPnl
    Function GetDefaultUsage4ToolWndPnl(ToolWndPnl As enumToolWndPnl) As String
    Function GetTargetMode4Usage(usage As String) As enumTargetMode

    Sub ImportDocument(fromFile As Boolean)

    Function ShowBackgroundWorkerDialog(
         title As String,
          action As Action,
         Optional showProgressBar As Boolean = False,
         Optional callback As Action = Nothing) As Object

End Interface
