''' <summary>
''' Inherits IServiceProvider, so GetService(Type) is part of every document; under that interface's
''' contract it returns Nothing for a service it does not offer.
''' </summary>
Public Interface IDocument
    Inherits IServiceProvider, CmdBase.Interfaces.IDocument


    ''' <summary>
    ''' Kopiert das aktuelle Document (Objekt)
    ''' </summary>
    Function Copy() As IDocument

    ''' <summary>
    ''' Kopiert die Eigenschaften des angegebenen Dokuments in das aktuelle Dokument.
    ''' </summary>
    ''' <param name="doc">Das Dokument, dessen Eigenschaften kopiert werden sollen.</param>
    Function CopyTo(ByVal doc As IDocument) As IDocument

    '       Standard Datenprovider
    '
    ReadOnly Property Admin() As IAdmin
    ''' <summary>
    ''' Admin is read-only, so ReplaceAdmin is the only way in this contract to change the provider
    ''' behind it.
    ''' </summary>
    Sub ReplaceAdmin(ByVal newAdmin As IAdmin)

    ''' <summary>
    ''' Firma
    ''' </summary>
    ReadOnly Property Firm() As String

    ''' <summary>
    ''' Tabelle (Context)
    ''' </summary>
    ReadOnly Property Context() As String

    ''' <summary>
    ''' Primärschlüssel
    ''' </summary>
    ReadOnly Property PKey(Optional ByVal rowVersion As DataRowVersion = DataRowVersion.Original) As String

    ''' <summary>
    ''' Eindeutiger Datensatzschlüssel des Quelldatensatzes (bzw. des Quell-iDocuments)
    ''' </summary>
    ''' <param name="installUIdListener">True um den UId-Listener zu aktivieren. False wenn der Listener z.B. vom Aufrufer verwaltet wird.</param>
    Property UId(ByVal installUIdListener As Boolean) As String

    ''' <summary>
    ''' Allgemeine Beschreibung
    ''' </summary>
    ReadOnly Property Description() As String

    ''' <summary>
    ''' Anzeigetext
    ''' </summary>
    ReadOnly Property Caption() As String

    ''' <summary>
    ''' Wenn gesetzt, wird der DocumentViewer Event-Handler von dock3r nicht ausgeführt (siehe "doc3r_Injected")
    ''' </summary>
    Property flgProcessShowDocument As Boolean


    '       Views
    '
    Function ShowContent(ByVal targetUsage As String, ByVal flgOptional As Boolean, ByVal flgBringToFront As Boolean, ByVal groupIdx As Integer, Optional ByVal hidden As Boolean = False, Optional allowResumeLayout As Boolean = True) As IViewPanel
    Property ShowParams() As IShowParams
    Function ReShowContent() As IViewPanel

    '       MessageBox für Document
    '
    Function MessageBox(ByVal msg As String, Optional ByVal style As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal title As String = "") As MsgBoxResult


    '       Panel Management
    '
    Function ReleasePnl(ByRef twp As IViewPanel, ByVal group As IViewGroup) As Boolean
    ''' <summary>
    ''' ReleasePnl above takes the panel ByRef, so the call may overwrite or clear the caller's
    ''' variable; keep a copy if it is still needed afterwards.
    ''' </summary>
    Event PanelReleased(ByVal sender As Object, ByVal twp As IViewPanel)

    Sub CloseDocument()
    Sub BringToFront()

    ''' <summary>
    ''' Closed, RelatedDocumentAdded/Removed and ModeChanged type sender as IDocument, so handlers
    ''' get the document without a cast.
    ''' </summary>
    Event Closed(ByVal sender As IDocument, ByVal e As EventArgs)

    Event RelatedDocumentAdded(ByVal sender As IDocument, ByVal e As DocumentListChangedEventArgs)
    Event RelatedDocumentRemoved(ByVal sender As IDocument, ByVal e As DocumentListChangedEventArgs)
    Event FindViewPanelRequest As EventHandler(Of FindViewPanelRequestEventArgs)

    ReadOnly Property PanelList() As ViewPanelCollection
    Function GetFirstViewGroup() As IViewGroup

    ''' <summary>
    ''' Mode is settable; changes are announced through the ModeChanged event declared below.
    ''' </summary>
    Property Mode() As PatConstants.enumDocMode
    ReadOnly Property InEditMode() As Boolean

    ''' <summary>
    ''' Lets holders of a reference check a document before using it, since it may already have been
    ''' closed.
    ''' </summary>
    ReadOnly Property IsDisposed() As Boolean

    Function GetTWPByUsage(ByVal usage As String) As IViewPanel
    Function GetTWPByHandle(ByVal iPtr As System.IntPtr) As IViewPanel

    ''' <summary>
    ''' template defaults to an empty string, so the implementation cannot tell UserView() from
    ''' UserView("").
    ''' </summary>
    Sub UserView(Optional ByVal template As String = "")

    '' Beziehung zu anderen Documents
    Property DocumentRelation(ByVal doc As IDocument) As PatConstants.enumDocumentRelation

    ReadOnly Property RelatedDocuments() As System.Collections.Generic.List(Of DocumentReference)
    Property ParentDoc() As IDocument
    Property TargetDoc() As IDocument
    Sub AppendChildDoc(ByVal doc As IDocument)
    ''' <summary>
    ''' Unlike AppendChildDoc, RemoveChildDoc takes doc ByRef, so the call may change the caller's
    ''' reference.
    ''' </summary>
    Sub RemoveChildDoc(ByRef doc As IDocument)
    Function GetChildDocsByContext(ByVal context As String) As IDocument()

    Sub DocumentRequest(ByVal view As IViewPanel, ByVal fiSink As FieldInfoSink, ByVal filter As String, ByVal filterValue As String, ByVal addCurrentDocInfoAs As PatConstants.enumDocInfoType)

    '       Datenauskunft
    '
    Sub FieldInfoRequest(ByVal view As IViewPanel, ByVal fiSink As FieldInfoSink)
    Event FISink_ReadOnlyChanged As EventHandler(Of EventArgs)

    '       Toolbar
    '
    Sub ToolbarButton_Click(ByVal sender As Object, ByVal e As CommandbarEventArgs)
    Sub ToolbarButton_Update(ByVal sender As Object, ByVal e As CommandbarEventArgs)
    Function FunctionManager() As IFunctionManager

    Function IsFunctionEnabled(ByVal fd As FunctionDescription) As Boolean
    Function IsFunctionVisible(ByVal fd As FunctionDescription) As Boolean


    Function GetDescription() As String


    '       Package
    '
    Property Package() As IPackage

    Function GetPreview() As System.Collections.Specialized.NameValueCollection
    ''' <summary>
    ''' Optional defaults are fixed into each caller when it is built: vbTab between key and value,
    ''' vbCrLf between items. Changing them here does not reach callers that are already built.
    ''' </summary>
    Function GetPreviewAsString(Optional ByVal KeyValDivider As String = vbTab, Optional ByVal ItemDivider As String = vbCrLf) As String

    '       Services
    '
    Sub RegisterService(ByVal serviceProvider As Lib04.Interfaces.IServiceProviderEx)
    Sub UnregisterService(ByVal serviceProvider As Lib04.Interfaces.IServiceProviderEx)

    '       Modal (wohl nicht mehr verwendet/unterstützt?)
    '

    Event ModalDialogTerminated(ByVal sender As Object, ByVal resultCode As System.Windows.Forms.DialogResult)

    ''' <summary>
    ''' Startet das Ausführen einer Methode asynchron (siehe WorkflowFullTextProvider)
    ''' </summary>
    ''' <param name="method">Der Delegate mit der Methode, die asynchron ausgeführt werden soll.</param>
    ''' <param name="apartmentState">Das Aartment. In der Regel muss hier Threading.ApartmentState.STA ausgewählt werden. Siehe auch http://msdn.microsoft.com/en-us/library/system.threading.apartmentstate.aspx#Remarks</param>
    ''' <param name="priority">Ansonsten kann die Priorität für das Ausführen angegeben werden. In jedem Fall muss die Methode threadübergreifende Elemente über dispatcher.invoke aufrufen</param>
    Sub AsyncInvoke(ByVal method As System.Action, ByVal apartmentState As System.Threading.ApartmentState, ByVal priority As System.Threading.ThreadPriority)

    ''' <summary>
    ''' Startet das eigentliche Programm.
    ''' Wird beim Aufruf von docShowDocument ausgeführt,
    ''' sofern flgProcessShowDocument True ist.
    ''' </summary>
    Sub StartExecuting()

    ''' <summary>
    ''' Führt in den Hauptdokumenten Documents (Listing, Nero, etc.) den Code zum Schließen des Documents aus.
    ''' </summary>
    Function CheckForCloseDocument() As Boolean

    ''' <summary>
    ''' Fired, if the ModeChanged
    ''' </summary>
    Event ModeChanged(ByVal sender As IDocument, ByVal e As EventArgs)

    ''' <summary>
    ''' Erstellt ein FileDocument aus dem Document heraus.
    ''' </summary>
    ''' <param name="fileName">Der Name des Dokuments.</param>
    ''' <returns>Ein neues FileDocument</returns>
    Function CreateFileDocument(ByVal fileName As String) As IFileDocument

    '       Für zentralisierte Zuordnung von extern gestarteten Anwendungen
    ReadOnly Property DocumentIdentifier() As System.Guid

    ReadOnly Property ActiveView() As IViewPanel

    Function GrantFunction(ByVal functionName As String) As Boolean

End Interface
