' Declares access to office documents per workflow key, a JIT compiler started with an Action
' callback, an external designer, system workflow and icon lookups, and an embedded WPF designer.
' The designer loads and saves activities by key, changes activity types, and raises refresh and
' type-change events.
Option Explicit On
Option Strict On

Imports ObroFen

Imports PatConstants

Public Interface IWofl

#Region "Properties"

    ''' <summary>
    ''' Default property with a key parameter, so for w As IWofl the expression w(key) reads or
    ''' writes that key's Byte array.
    ''' </summary>
    Default Property OfficeDocument(ByVal workFlowPKey As String) As Byte()
    ReadOnly Property OfficeType() As Integer

#End Region 'Properties

#Region "JIT Compiler"

#Region "Implementation"

    Sub StartJITCompiler(callback As System.Action)

#End Region 'Implementation

#End Region 'JIT Compiler

#Region "ExternalDesigner"

    Sub StartExternalDesigner(ByVal workFlowPKey As String)

#End Region 'ExternalDesigner

    Function GetSystemWofl() As Global.System.Data.DataTable
    ''' <summary>
    ''' Takes an array of ids and returns a dictionary mapping string keys to Byte arrays.
    ''' </summary>
    Function GetIcons(Ids As String()) As Dictionary(Of String, Byte())

    Sub InsertST02Pattern(ByVal st02Pkey As String, ByVal woflPkey As String, ByVal workflowPkey As String, baseContext As String)

#Region "JitDesigner"

    Function GetWorkflowDesigner() As System.Windows.FrameworkElement
    Function GetWorkflowDesignerProxy() As Object
    Sub ReleaseWorkflowDesigner()

    ''' <summary>
    ''' woflTypeIfIsNew supplies the activity type the load uses when the key denotes a new
    ''' activity.
    ''' </summary>
    Sub LoadActivityInDesigner(activityKey As String, woflTypeIfIsNew As enumActivityType)
    Sub SaveActivityFromDesigner(activityKey As String, syncron As Boolean)

    Event DesignerRefreshed()
    Event ActivityTypeChanged(ByVal type As enumActivityType)

    Sub OpenReferenceDialog()

    Sub ShowXAMLDialog(activityKey As String)

    Function GetActivityType(activityKey As String) As enumActivityType
    Sub ChangeActivityType(destType As enumActivityType)

#End Region 'JitDesigner

End Interface
