Option Strict On
Imports System.Runtime.Remoting.Contexts
Imports co = PatConstants
Imports PatConstantsClt
Imports CmdBase
Imports Microsoft.VisualBasic
Imports ObroFen
Imports System.Windows.Media.Imaging
Imports System.Linq
Imports System.Data


''' <summary>
''' Definition of the admin interface. Admin - main interface to the helper functions
''' </summary>
''' <remarks>AdminItems are created within the <see cref="AdminProvider">IAdminProvider</see> to the context and context firm.
''' </remarks>
Public Interface IAdmin
    ''' <summary> this item renitialises the ResourceFlagTable after arriving at the Server</summary>
    ''' <remarks></remarks>
    Sub ReInitialize()

    ''' <summary> for identify, that an error occours as request accurs to the basic admin Firm MASTER Context TELTERIA</summary>
    ''' <remarks></remarks>
    ReadOnly Property LastInitializationErrorMessage() As String

    ''' <summary>creates a new admin object for the given firm/context pair</summary>
    ''' <param name="firm">The firm relevant for the admin</param>
    ''' <param name="context">The context relevant for the admin</param>
    ''' <param name="bInitContextByServer">initial load Context data from server</param>
    ''' <returns>the new created admin</returns>
    ''' <exception cref="System.Exception">If an admin with the given firm and context already
    ''' exists</exception>
    ''' <seealso cref="GetAdmin">GetAdmin</seealso> for receiving an existing admin
    ''' <seealso cref="GetOrCreateAdmin">GetOrCreateAdmin</seealso> for receiving an existing
    ''' admin or instantiate a new one, if necessary
    Function CreateAdmin(ByVal firm As String, ByVal context As String, Optional ByVal bInitContextByServer As Boolean = True) As IAdmin

    ''' <summary>gets a (possibly new created) admin object for the given context. The  context firm
    ''' is the admin firm</summary>
    ''' <param name="context">The context relevant for the admin</param>
    ''' <param name="bInitContextByServer">initial load Context data from server</param>
    ''' <returns>the new created admin</returns>
    ''' <exception cref="System.Exception">If the firm and/or the context is empty</exception>
    ''' <remarks> As the context firm is the admin firm it isn't
    ''' necessary to specify the firm, too.</remarks>
    ''' <seealso cref="CreateAdmin">CreateAdmin</seealso> for instantiate a new admin
    ''' <seealso cref="GetAdmin">GetAdmin</seealso> for receiving an existing admin
    ''' <seealso cref="GetOrCreateAdmin">GetOrCreateAdmin</seealso> for receiving an existing
    ''' admin or instantiate a new one, if necessary
    Function GetOrCreateAdmin(ByVal context As String, Optional ByVal bInitContextByServer As Boolean = True) As IAdmin

    ''' <summary>Returns the admin object with the given firm and context
    ''' context or null if no such object exists.</summary>
    ''' <param name="firm">The firm relevant for the admin</param>
    ''' <param name="context">The context relevant for the admin</param>
    ''' <param name="bInitContextByServer">initial load Context data from server</param>
    ''' <returns>the existing admin or null</returns>
    ''' <remarks>This function never creates an admin</remarks>
    ''' <seealso cref="CreateAdmin">CreateAdmin</seealso> for instantiate a new admin
    ''' <seealso cref="GetAdmin">GetAdmin</seealso> for receiving an existing admin
    ''' <seealso cref="GetOrCreateAdmin">GetOrCreateAdmin</seealso> for receiving an existing
    ''' admin or instantiate a new one, if necessary
    Function GetOrCreateAdmin(ByVal firm As String, ByVal context As String, Optional ByVal bInitContextByServer As Boolean = True) As IAdmin

    ''' <summary>Returns the admin object with the given firm and context
    ''' context or null if no such object exists.</summary>
    ''' <param name="firm">The firm relevant for the admin</param>
    ''' <param name="context">The context relevant for the admin</param>
    ''' <returns>the existing admin or null</returns>
    ''' <remarks>This function never creates an admin</remarks>
    ''' <seealso cref="CreateAdmin">CreateAdmin</seealso> for instantiate a new admin
    ''' <seealso cref="GetOrCreateAdmin">GetOrCreateAdmin</seealso> for receiving an existing
    ''' admin or instantiate a new one, if necessary
    Function GetAdmin(ByVal firm As String, ByVal context As String) As IAdmin

    ''' <summary> Sets or returns the firm of this admin.</summary>
    ''' <returns>the firm of this admin</returns>
    ''' <value>the firm of this admin. Should be the same as the firm of the context DLL.
    ''' Invalid value leads to an exception (not a special type, but System.Exception).</value>
    ''' <remarks>When setting firm and context, firm will be set first. So you should be
    ''' aware that the context setter will not work as expected, if the firm is unset,
    ''' empty or state an invalid value.</remarks>
    ''' <exception cref="System.Exception">If the firm stated as value is not the same
    ''' one as the one the context DLL belongs to.</exception>
    Property Firm() As String
    ''' <summary> Sets or returns the context name of this admin. </summary>
    ''' <returns>the context name of this admin</returns>
    ''' <value>the context name of this admin.  Should be the same as the context name of
    ''' the context DLL. Invalid value may lead to an exception (not a special type, but
    ''' System.Exception). If the context doesn't exist anymore, the setter won't be throwing
    ''' exceptions, but the getter will name the nonexistent context. Please notice, that this
    ''' topic has a strong overlap with the FirmSession topic. </value>
    ''' <remarks>When setting firm and context, firm will be set first. So you should be
    ''' aware that the context setter will not work as expected, if the firm is unset,
    ''' empty or state an invalid value.</remarks>
    ''' <exception cref="System.Exception">If the context stated as value is not the same
    ''' one as the one the context DLL belongs to or doesn't exist.</exception>
    Property Context() As String

    ''' <summary>Sets the given context DLL information's in to the current listing of Context DLL
    ''' automatically with respect to the given version numbers of client or server/workstation.</summary>
    ''' <remarks>
    ''' In  parallel it transfers the information's to the server depending on which instance of admin class
    ''' the method will be called.
    '''  E.g.
    ''' <example><code>
    '''     Admin.GetOrCreateAdmin(co.mFirmTelteRia, co.cTelteRiaSys).DefineContextDLL(co.cInt01Clt, co.cClntConnectedContextVersion)
    ''' </code></example>
    ''' will send to the server the given combination of context dll name at the client workstation location 
    ''' and the correspondending choosen version of a context which have to be transfered to the server. 
    ''' </remarks>
    ''' <param name="localName">context dll name at client level is a loadtime location
    ''' of vb.net components stored within a separate dll files. Coding Conventions will assume, this components
    ''' belonging together i.e. serve the same funcqtionality, provides the same loadtime version. </param>
    ''' <param name="ver">assumed context dll version number</param>
    Sub DefineContextDLL(ByVal localName As String, ByVal ver As System.Version)

    ''' <summary>Provides access to the admin provider.
    ''' Use it to create, get, remove ... admins.</summary>
    ''' 
    ReadOnly Property AdminProvider() As IAdminProvider

    ''' <summary>
    ''' Provides access to the view provider mainly in order to create view panels.
    ''' </summary>
    ReadOnly Property ViewProvider() As IViewProvider


    ''' <summary>Provides access to the status provider for working with the current state
    ''' of context and related objects.</summary>
    ReadOnly Property StatusProvider() As IStatusProvider

    ''' <summary>Provides access to the login provider for invoking login and logout of
    ''' a user.</summary>
    ReadOnly Property LoginProvider() As ILoginProvider

    ''' <summary>Provides access to the PWC Service e.g. CheckPatServerConfiguration.</summary>
    ReadOnly Property PWCServiceProvider() As IPWCServiceProvider

#Region "TemporaryQIDS"
    ''' <summary>Provides access to the temporary QIDs </summary>
    ReadOnly Property QeryProvider() As IQeryProvider
#End Region

    ''' <summary>
    ''' Reached through a particular admin, like the other provider properties, so it belongs to
    ''' that admin's firm and context.
    ''' </summary>
    ReadOnly Property SearchEngineProvider() As ISearchEngineProvider
    ''' <summary>Returns the flag, if the client is connected to the host or not.
    ''' As expected the result depends on the context, as most information will be stored
    ''' under the context's data path. Thus, if the context data can't be opened, you'll
    ''' be disconnected as well.</summary>
    ''' <returns>True, if the current context is open and connected, False otherwise.</returns>
    ReadOnly Property IsConnected() As Boolean

    ''' <summary>Transmit a synchonous query command to the server.
    ''' This method is calling the SvcQuerySync Procedure at the Server Side.
    ''' </summary>
    ''' <param name="actionWithParams">Ascii commandline, statring with the key word and options</param>
    ''' <param name="callingCls">show the requesting procedure for search engine and insert in to the sessionprotocol</param>
    ''' <param name="ds">Return records set as pass by reference value</param>
    ''' <returns>enumReturnCode</returns>
    ''' <remarks></remarks>
    Function SvcQuery(ByVal actionWithParams As String, ByVal callingCls As Object, Optional ByRef ds As DataSet = Nothing, _
                      Optional ByVal cmdOptions As Hashtable = Nothing, Optional ByVal docParams As Hashtable = Nothing) As co.enumReturnCode

    ''' <summary>Transmit a synchonous query command to the server.
    ''' This method is calling the SvcQuerySync Procedure at the Server Side. In the difference to the SvcQuery 
    ''' this routine receives the rawdata of DataSet from the SvcBackend. 
    ''' </summary>
    ''' <param name="action">Ascii commandline, statring with the key word and options</param>
    ''' <param name="callingCls">show the requesting procedure for search engine and insert in to the sessionprotocol</param>
    ''' <param name="ds">Return records set as pass by reference value</param>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Function SvcQuerySyncRawData(ByVal action As String, ByVal callingCls As Object, Optional ByRef ds As DataSet = Nothing, _
                      Optional ByVal cmdOptions As Hashtable = Nothing, Optional ByVal docParams As Hashtable = Nothing) As List(Of KeyValuePair(Of String, DataSet))

    ''' <summary>Transmits a message to the user.
    ''' Perhaps shows the MsgBox to the user...</summary>
    '''   ''' <param name="msg">The Message</param>
    ''' <param name="Buttons">The visual buttons</param>
    ''' <param name="title">The headline, like TelteRia or TelteRiaSys</param>
    ''' <param name="Silent">indicate when it must show up even it is a silent execution like check garbaging PO7 files</param>
    ''' <returns>MsgBoxResult</returns>
    ''' <remarks></remarks>
    Function ShowMsgBox(ByVal msg As String, _
                   Optional ByVal Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, _
                   Optional ByVal title As String = "TelteRia", _
                   Optional ByVal silent As Boolean = False) As MsgBoxResult

    ''' <summary>Returns the number of documents.
    ''' This method calls the single documents Count property.</summary>
    ''' <returns>Number of documents</returns>
    Function DocCount() As Integer

    ''' <summary>Returns the document specified by index</summary>
    ''' <param name="idx">document index</param>
    ''' <returns>IDocument/returns>
    ''' <exception cref="System.Exception">If index is out of range</exception>
    Function GetDoc(ByVal idx As Integer) As IDocument

    ''' <summary>Returns the document specified by its pKey and context or null, if no such document exists.</summary>
    ''' <param name="pKey">the document's pKey</param>
    ''' <param name="bLikeCompare">search record like PatZPol metadata context expire term the date differony is the like condition</param>
    ''' <param name="rowVersion">DataRow version</param>
    ''' <returns>IDocument</returns>
    Function GetDocByPKey(ByVal pKey As String, Optional ByVal bLikeCompare As Boolean = False, Optional ByVal rowVersion As DataRowVersion = DataRowVersion.Default) As IDocument

    ''' <summary>Returns the document specified by its document identifier or nothing, if no such document exists.</summary>
    ''' <param name="id">the documents document identifier</param>
    ''' <returns>IDocument</returns>
    Function GetDocByDocumentIdentifier(ByVal id As Guid) As IDocument

    ''' <summary> for closing waiting patjobs the TransId will used as identifer to an running process</summary>
    ''' <param name="transId">The TransId of the ProgressBar</param>
    ''' <returns></returns>
    Function GetDocByTransId(ByVal transId As String) As IDocument

    ''' <summary></summary>
    ''' <param name="ds"></param>
    ''' <param name="mainTableName"></param>
    ''' <param name="TransId"></param>
    ''' <returns></returns>
    Function GetDocByTransIdOrPKey(ByRef ds As DataSet, ByVal mainTableName As String, ByVal TransId As String) As IDocument

    ''' <summary>Returns the 1. document of the specified target firm/context or nothing,
    ''' if no such document exists.</summary>
    ''' <param name="firm">the target firm</param>
    ''' <param name="context">the target context </param>
    ''' <param name="idx">index relative 0 of all existing corresponding records</param>
    ''' <returns>IDocument</returns>
    Function GetDocByTargetFirmContext(ByVal firm As String, ByVal context As String, Optional ByVal idx As Integer = 0) As IDataDocument

    ''' <summary>PatObj archive manager</summary>
    ''' <returns>IDocument</returns>
    ''' <remarks></remarks>
    Function ReplaceDocument(ByVal doc As IDocument, ByRef ds As DataSet, _
                                            ByVal mainTableName As String, _
                                            ByVal caption As String, _
                                            ByVal closeEvents As co.enumDocCloseEvents, _
                                            ByVal fiSink As FieldInfoSink, _
                                            Optional ByVal relatedDocuments As List(Of DocumentReference) = Nothing) As IDocument

    ''' <summary>create the document for the middleware separation layer,
    ''' needed for the processing of the document data,
    ''' eventually making persistent data by storing and reading/restoring from the pool</summary>
    ''' <param name="caption">The caption</param>
    ''' <param name="closeEvents">Different checks like IsDataChangedAndSaved</param>
    ''' <param name="relatedDocuments">Documents reference</param>
    ''' <returns>The data document object</returns>
    ''' <remarks></remarks>
    Function CreateDocument(ByVal caption As String, _
                                ByVal closeEvents As co.enumDocCloseEvents, Optional ByVal relatedDocuments As List(Of DocumentReference) = Nothing) As IDocument


    ''' <summary>
    ''' Returns the Type of the model document, not an instance. Creating one is left to the
    ''' caller.
    ''' </summary>
    Function GetModelDocumentType() As Type

    ''' <summary>create the document for the middleware separation layer,
    ''' needed for the processing of the document data,
    ''' eventually making persistent data by storing and reading/restoring from the pool</summary>
    ''' <param name="ds">The Data ready for create document of the given objectclass</param>
    ''' <param name="mainTableName">The root of the objectobject</param>
    ''' <param name="caption">The caption</param>
    ''' <param name="closeEvents">Different checks like IsDataChangedAndSaved</param>
    ''' <param name="relatedDocuments">Documents reference</param>
    ''' <returns>The data document object</returns>
    ''' <remarks></remarks>
    Function CreateDataDocument(ByRef ds As DataSet, _
                                ByVal mainTableName As String, _
                                ByVal caption As String, _
                                ByVal closeEvents As co.enumDocCloseEvents, _
                                ByVal fiSink As FieldInfoSink, _
                                Optional ByVal relatedDocuments As List(Of DocumentReference) = Nothing) As IDataDocument

    ''' <summary> with the background worker the serialization will become in AppDomain 01 done, by gaining performance</summary>
    ''' <param name="xmlString">the serialisation string at client side perhaps completed as compress onjects</param>
    ''' <param name="newDocument">serialize the actual created document type with empty field set</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function CreateDataDocument(ByVal xmlString As String, Optional ByVal newDocument As Boolean = False) As IDataDocument

    ''' <summary>Creates the documents for the Catalog base descriped in PatObjects.config to a given objectclass or a given context</summary>
    ''' <param name="context">context of the requesting admin</param>
    ''' <param name="pars">Optional parameters: objectClass as first parameter</param>
    ''' <returns></returns>
    ''' <remarks>pars as Array of Object{ which CommandArgument}</remarks>
    Function CreateDocumentOptionPanel(ByVal context As String, ByVal pars As Object()) As IOptionpanel

    ''' <summary>
    ''' Create the file document for the Writer.
    ''' </summary>
    ''' <param name="fileName">The full path document file name with out extension</param>
    ''' <param name="name">The name of the file document</param>
    ''' <param name="fileSubType">The sub type of the file document as not limited extension should clearly denote the supported and opened document type</param>
    ''' <param name="closeEvents">Close event for all documents</param>
    ''' <param name="bServerDocument">True: .tpl1 file for the application in the config directory, False for DocumentMerge specific template PatDok.dotm template in the documents directory</param>
    ''' <param name="context">The context for creation of the file document. If this document is interchanged between different contexts</param>
    ''' <param name="groupIdx">Optional The group index in which it appear. This should be only different
    ''' if the same context Data1 is associated in the same pat process in the different files i.e.
    ''' different file reference by a different context DB1 within the son process file for same Data1.</param>
    ''' <param name="relatedDocuments">Optional The related document which has be manualy created</param>
    ''' <param name="subDir">Allow the creation Document files in a subdirectory of the context document file directory</param>
    ''' <returns><see cref="Int01Clt.IFileDocument">IFileDocument</see></returns>
    Function CreateFileDocument(ByVal fileName As String, ByVal name As String, ByVal fileSubType As String, _
                   ByVal closeEvents As co.enumDocCloseEvents, ByVal bServerDocument As Boolean, Optional ByVal context As String = "", _
                   Optional ByVal groupIdx As Integer = 0, Optional ByVal relatedDocuments As List(Of DocumentReference) = Nothing, _
                   Optional ByVal subDir As String = "") As IFileDocument

    ''' <summary>
    ''' ds is ByRef, as in CreateDataDocument, so after the call the caller's variable may refer
    ''' to a different DataSet. targetDir defaults to Nothing, whereas CreateFileDocument's
    ''' subDir defaults to an empty string.
    ''' </summary>
    Function CreateOrReplaceFileDocument(ByRef ds As DataSet, _
                                ByVal mainTableName As String, _
                                ByVal caption As String, _
                                ByVal closeEvents As co.enumDocCloseEvents, _
                                ByVal bServerDocument As Boolean, _
                                Optional ByVal relatedDocuments As List(Of DocumentReference) = Nothing, _
                                Optional ByVal targetDir As String = Nothing) As IFileDocument


    ''' <summary>Adds the given document to the admin's listing</summary>
    ''' <param name="doc">the document to add</param>
    ''' <remarks></remarks>
    Sub AddDocument(ByVal doc As IDocument)

    ''' <summary>Removes the given document from the admin's listing.
    ''' If necessary, the document is properly closed before.</summary>
    ''' <param name="doc">the document to remove</param>
    ''' <remarks></remarks>
    Sub RemoveDocument(ByVal doc As IDocument)

    ''' <summary>Removes the given document from the admin's listing using the index.
    ''' If necessary, the document is properly closed before.</summary>
    ''' <param name="idx">listing index of document to remove</param>
    ''' <remarks></remarks>
    Sub RemoveDocument(ByVal idx As Integer)

    ''' <summary>Used for initialisation with Global tables; for later clear up with current admin tables</summary>
    ''' <param name="ds">the global database</param>
    ''' <remarks>This method is the only one that may be called by the PatClientNet
    ''' session without that a session property is set. The PatClientNet session will
    ''' set this property after the method call.</remarks>
    Sub InitContextData(ByVal ds As DataSet)

    ''' <summary>the datatable object for DLL management</summary>
    ''' <remarks></remarks>
    ReadOnly Property TabTemplates() As DataTable

    ''' <summary>template file name for checkpoint in the function session while calling a Cmd_bla.vb</summary>
    ''' <remarks></remarks>
    ReadOnly Property TemplateFileName() As String

    ''' <summary>Table context allowed function</summary>
    ''' <remarks></remarks>
    ReadOnly Property TabConstraints() As DataTable

    ''' <summary>
    ''' Read-write, unlike the DataTable properties beside it.
    ''' </summary>
    Property Dataset() As DataSet

    ''' <summary>object manager for all functions offered by the admin</summary>
    '''  <remarks></remarks>
    Property FunctionManager() As IFunctionManager

    ''' <summary>gets or sets the option to keep the admin in memory</summary>
    '''  <remarks></remarks>
    Property KeepInMemory() As Boolean

    ''' <summary>rebuild the ribbon bar with the right tab orders of the documents</summary>
    ''' <remarks></remarks>
    Sub RefreshDocumentToolbars()

    ''' <summary>The firmlevel options</summary>
    ''' <remarks></remarks>
    Property FirmOptions() As IFirmOptions

    ''' <summary>indicate, that the response of the following message contains the servers timestamp</summary>
    ''' <remarks></remarks>
    Function HumanReadableKey() As Boolean

    Function ContextHistoryRelevant() As Boolean

    ''' <summary>
    ''' A DataRowCollection stays tied to its owning DataTable. Rows added to or removed from
    ''' that table later show up in the returned collection.
    ''' </summary>
    Function AppendixListDirectLoad() As DataRowCollection

    Function GetWorkflowStarterForContext() As DataTable

    ''' <summary>server alive proof after connection</summary>
    ''' <remarks></remarks>
    Function SvcPing() As Boolean

    ''' <summary>Defines the Open function pointer for open a Pat met pKey</summary>
    ''' <param name="adm">The requesting admin</param>
    ''' <param name="pkey">The pKey of the PatJob</param>
    ''' <returns>CmdBase.BaseCommand</returns>
    ''' <remarks></remarks>
    Function cmdOpen(ByVal adm As IAdmin, ByVal pkey As String) As CmdBase.BaseCommand

    ''' <summary>
    ''' DataContext is ByRef, so the caller's variable may refer to a different DataSet after
    ''' the dialog returns. woflEnvironment defaults to Nothing.
    ''' </summary>
    Function ShowDialog(ByVal DialogId As String, ByRef DataContext As DataSet, Optional ByVal woflEnvironment As ObroFen.WorkflowInterop.WorkflowDataEnvironment = Nothing) As Integer

    ''' <summary>Returns the document specified by iconPkey or null, if no such pKey exists.</summary>
    ''' <param name="iconPKey">the icon file pKey</param>
    ''' <returns>Bitmap</returns>
    Function GetIconData(ByVal iconPKey As String) As Global.System.Windows.Media.Imaging.BitmapImage
    ''' <summary>
    ''' Batch form of GetIconData. It takes several icon pKeys and returns one String-keyed
    ''' dictionary instead of one call per icon.
    ''' </summary>
    Function GetIconsData(ByVal iconPKeys As String()) As Dictionary(Of String, Global.System.Windows.Media.Imaging.BitmapImage)
    ''' <summary>
    ''' Returns raw bytes instead of BitmapImage. A BitmapImage is a WPF DispatcherObject bound
    ''' to the thread that created it unless it is frozen; a byte array is not bound to any
    ''' thread.
    ''' </summary>
    Function GetIconsDataAsByte(ByVal iconPKeys As String()) As Dictionary(Of String, Byte())
    ''' <summary>
    ''' Same as above with an explicit enumIconSize. The overloads without a size leave the size
    ''' to the implementation.
    ''' </summary>
    Function GetIconsDataAsByte(ByVal iconPKeys As String(), ByVal size As co.enumIconSize) As Dictionary(Of String, Byte())

    ''' <summary>
    ''' Single-icon form with an explicit size. The first GetIconData overload takes no size.
    ''' </summary>
    Function GetIconData(ByVal iconPKey As String, ByVal size As PatConstants.enumIconSize) As Global.System.Windows.Media.Imaging.BitmapImage
    ''' <summary>
    ''' Batch form with an explicit size, returning WPF images rather than bytes.
    ''' </summary>
    Function GetIconsData(ByVal iconPKeys As String(), ByVal size As PatConstants.enumIconSize) As Dictionary(Of String, Global.System.Windows.Media.Imaging.BitmapImage)

    ''' <summary>Returns an instance of a user control. The user control is provided by the context</summary>
    ''' <param name="id">the user control's identifier</param>
    ''' <returns>Control</returns>
    Function GetUserControl(ByVal id As String) As System.Windows.Controls.Control

#Region "      XMLData Bowser       "
    ''' <summary>
    ''' Ribbon definition table. RibbonLoaded and RibbonUpdated below are the notifications for
    ''' it.
    ''' </summary>
    ReadOnly Property TabRibbon() As DataTable
    ''' <summary>
    ''' As with any .NET event, the admin holds a reference to each handler's target. A
    ''' subscribing view stays reachable until it removes its handler or the admin is released.
    ''' </summary>
    Event RibbonLoaded(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Same reference rule as RibbonLoaded. Remove the handler when the subscriber closes.
    ''' </summary>
    Event RibbonUpdated(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Takes a whole DataSet rather than single rows.
    ''' </summary>
    Sub UpdateRibbon(ByVal ds As DataSet)

    ReadOnly Property RibbonManager() As IRibbonManager
#End Region

    ''' <summary>
    ''' Read-only snapshot of a server response. Read it together with LastServerReturnCode.
    ''' </summary>
    ReadOnly Property LastServerResponse() As DataSet
    ReadOnly Property LastServerReturnCode() As co.enumReturnCode

    ''' <summary>
    ''' The document methods of ICacheDataProvider take firm and context explicitly, so this
    ''' cache is not limited to this admin's own pair.
    ''' </summary>
    ReadOnly Property CacheDataProvider() As Int01Clt.ICacheDataProvider

    ReadOnly Property Package() As IPackage

    ''' <summary>
    ''' A Function, and IAdmin does not inherit IDisposable, so a Using block cannot be used.
    ''' The Boolean result is the only outcome this contract reports.
    ''' </summary>
    Function Dispose() As Boolean
End Interface

''' <summary>
''' Owner of all admins. IAdmin.AdminProvider leads here. The create and get members mirror the
''' IAdmin members of the same name.
''' </summary>
Public Interface IAdminProvider
    Function CreateAdmin(ByVal firm As String, ByVal context As String, Optional ByVal bInitContextByServer As Boolean = True) As IAdmin
    ''' <summary>
    ''' Only the firm-plus-context form exists here. The context-only overload exists only on
    ''' IAdmin.
    ''' </summary>
    Function GetOrCreateAdmin(ByVal firm As String, ByVal context As String, Optional ByVal bInitContextByServer As Boolean = True) As IAdmin
    Function GetAdmin(ByVal firm As String, ByVal context As String) As IAdmin
    Sub RemoveAdmin(ByVal adm As IAdmin)
    ReadOnly Property AdminList() As AdminCollection

    ''' <summary>
    ''' Removing admins from the list does not clear references callers still hold to them.
    ''' </summary>
    Sub RemoveAllAdmins()
End Interface

''' <summary>
''' Looks up persons by address function. The result is the typed AdrsInfoDataTable from
''' co.TableDefsClt.
''' </summary>
Public Interface IAdrsContainer
    Function PersonsWithFunction(ByVal adrsFunction As String) As co.TableDefsClt.AdrsInfoDataTable
End Interface
