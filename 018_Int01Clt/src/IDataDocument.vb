''' <summary>
''' Extends IDocument with table data behind remoting proxies, load state, XML export and restore,
''' per-document parameters, record read and write by pKey, history display and hooks around command
''' execution.
''' </summary>
Public Interface IDataDocument
    Inherits IDocument

    Property MaintainInEditMode() As Boolean
    ''' <summary>
    ''' Default indexer: doc("Name") returns the proxy for that table.
    ''' </summary>
    Default ReadOnly Property GetTable(ByVal tableName As String) As Lib04.Runtime.Remoting.Proxies.Table
    ReadOnly Property Data() As Lib04.Runtime.Remoting.Proxies.[Set]
    ReadOnly Property IsLoaded() As Boolean
    Event Loaded As EventHandler
    ReadOnly Property Metadata() As DataSet
    Function ToXml(Optional ByVal tableName As String = "") As System.Xml.XmlDocument
    ''' <summary>
    ''' Takes the same DataSet, main table, caption and related documents as IAdmin.ReplaceDocument,
    ''' but no close events or field sink.
    ''' </summary>
    Sub ReplaceData(ByVal admin As IAdmin, ByVal ds As DataSet, ByVal mainTable As String, ByVal caption As String, Optional ByVal relatedDocuments As List(Of DocumentReference) = Nothing)
    Sub ConfirmDeleted(Optional ByVal closePnl As Boolean = True)
    Function TargetFirm() As String
    Function TargetContext() As String
    ReadOnly Property MainTableName() As String
    ReadOnly Property ContainedMainTableNames() As List(Of String)
    Function CallFunctionByName(ByVal FunctionName As String, ByVal params As Hashtable, ByVal twp As IViewPanel) As Boolean
    Property TransId() As String
    Event DataExchanged(ByVal sender As IDocument)
    Function GetSelectionList() As ISelectionList
    Sub SharedTablesCopied()
    Function GetReportingDesignerToolboxTypes() As Lib04.Collections.Generic.UniqueList(Of Type)
    Function GetDocInfo() As String
    ReadOnly Property DebugInfo() As String
    Sub CreateWorkFlowAssembly()
    ReadOnly Property IsDirectEditAllowed() As Boolean
    Function ReadRecordForUpdate(ByVal Pkey As String) As Boolean
    Function WriteRecord(ByVal Pkey As String) As Boolean
    ReadOnly Property IsFromDevZone() As Boolean
    Sub EnsureWorkflowIsAvailable(ByVal woflid As String)
    ''' <summary>
    ''' Document parameters form an object map by key; RemoveDocParam reports its outcome as a
    ''' Boolean.
    ''' </summary>
    Function GetDocParam(ByVal key As String) As Object
    Sub SetDocParam(ByVal key As String, ByVal value As Object)
    Function RemoveDocParam(ByVal key As String) As Boolean
    ''' <summary>
    ''' Each hook takes a command and a view panel; ExecutingCommands returns a HashSet per panel,
    ''' so a command is held at most once for that panel.
    ''' </summary>
    Sub OnCommandExecuting(ByVal cmd As CmdBase.BaseCommand, ByVal twp As IViewPanel)
    Event CommandExecuting(ByVal sender As CmdBase.BaseCommand, ByVal e As EventArgsInterfaces.ICommandExecuteEventArgs)
    ReadOnly Property ExecutingCommands(ByVal twp As IViewPanel) As HashSet(Of CmdBase.BaseCommand)
    Event CallingAllExecutingCommands(ByVal sender As IDocument, ByVal e As EventArgsInterfaces.IExecutingCommandsEventArgs)
    Sub OnCommandExecuted(ByVal cmd As CmdBase.BaseCommand, ByVal twp As IViewPanel)
    Event CommandExecuted(ByVal sender As CmdBase.BaseCommand, ByVal e As EventArgsInterfaces.ICommandExecuteEventArgs)
    ''' <summary>
    ''' checkDataCallback takes a DataSet and returns a DataSet, letting a caller swap or filter the
    ''' data that gets written; includeContent defaults to True.
    ''' </summary>
    ReadOnly Property DocumentAsXml(Optional ByVal includeContent As Boolean = True, Optional ByVal checkDataCallback As Func(Of DataSet, DataSet) = Nothing) As String
    Sub RestoreFromXml(ByVal xml As System.Xml.XmlNode)
    Property EnableHistory() As Boolean
    Sub ShowHistory()
    Sub RefreshHistory()
    Sub HideHistoryView()
End Interface
