''' <summary>
''' Constants for the corefunctions
''' </summary>
Public Class CoreFunctions

#Region "Core functions"

  ''' <summary>
  ''' Activate
  ''' </summary>
  Public Const csActivate As String = "activate"

  ''' <summary>
  ''' Assign
  ''' </summary>
  Public Const csAssign As String = "assign"

  ''' <summary>
  ''' Command names use lower camel case, with exceptions such as "listedit", "esc", "testCnst" and
  ''' "GetAppendixListings". Copy the constant instead of retyping a name.
  ''' </summary>
  Public Const csAutoExpand As String = "autoExpand"

  ''' <summary>
  ''' BacktoQuery
  ''' </summary>
  Public Const csBacktoQuery As String = "backtoQuery"

  ''' <summary>
  ''' batchImportCancel
  ''' </summary>
  Public Const csBatchImportCancel As String = "batchImportCancel"


  ''' <summary>
  ''' batchImportUpdate
  ''' </summary>
  Public Const csBatchImportUpdate As String = "batchImportUpdate"

  Public Const csBrowseSite As String = "browseSite"

  Public Const csClear As String = "clear"

  ''' <summary>
  ''' ContinueList
  ''' </summary>
  ''' <remarks>Load complete list of last query</remarks>
  Public Const csCompleteList As String = "completeList"

  Public Const csConverser As String = "converser"

  ''' <summary>
  ''' booked if a table should be created
  ''' </summary>
  Public Const csCreateTable As String = "createTable"

  ''' <summary>
  ''' booked if a row should be created
  ''' </summary>
  Public Const csReadListRow As String = "readListRow"


  ''' <summary>
  ''' core function to expand/collapse all nodes in tree
  ''' </summary>
  Public Const csExpandCollapseAll As String = "expandCollapseAll"

  Public Const csCopyIntoFirm As String = "copyIntoFirm"
  Public Const csCreateCertification As String = "createCertification"

  Public Const csCreateSerial As String = "createSerial"
  ''' <summary>
  ''' "delete" is a prefix of "deleteContent", "deleteText" and "deleteLogical", so prefix matching
  ''' cannot tell these apart.
  ''' </summary>
  Public Const csDelete As String = "delete"
  Public Const csDeleteContent As String = "deleteContent"
  Public Const csDeleteText As String = "deleteText"
  Public Const csDialogResult As String = "dialogResult"

  ''' <summary>
  ''' Lower-case "done", while PM_DmImport.csDone is upper-case "DONE".
  ''' </summary>
  Public Const csDone As String = "done"

  ''' <summary>
  ''' "download" is also a prefix of "downloadOPS".
  ''' </summary>
  Public Const csDownload As String = "download"
  Public Const csDownloadOPS As String = "downloadOPS"

  Public Const csEspacenet As String = "espacenet"
  ''' <summary>
  ''' The edit variants share the prefix "edit". csListEdit is all lower case, as "listedit".
  ''' </summary>
  Public Const csEdit As String = "edit"
  Public Const csEditMaintain As String = "editMaintain"
  Public Const csEditTarget As String = "editTarget"
  Public Const csListEdit As String = "listedit"
  ''' <summary>
  ''' The value is shortened to "esc".
  ''' </summary>
  Public Const csEscape As String = "esc"

  ''' <summary>
  ''' booked if the fi is accepted
  ''' </summary>
  Public Const csFiInsert As String = "fiInsert"

  ''' <summary>
  ''' booked if the fi is cleared
  ''' </summary>
  Public Const csFiClear As String = "fiClear"

  ''' <summary>
  ''' FilePrint
  ''' </summary>
  Public Const csFilePrint As String = "filePrint"

  ''' <summary>
  ''' FileSave
  ''' </summary>
  Public Const csFileSave As String = "fileSave"

  ''' <summary>
  ''' FileView
  ''' </summary>
  Public Const csFileView As String = "fileView"

  ''' <summary>
  ''' filterRow
  ''' </summary>
  Public Const csFilterRow As String = "filterRow"

  ''' <summary>
  ''' FiQuery
  ''' </summary>
  Public Const csFiQuery As String = "fiQuery"

  ''' <summary>
  ''' toggleFilterRows
  ''' </summary>
  Public Const csToggleFilterRows As String = "toggleFilterRows"

  ''' <summary>
  ''' Gruppierung. Gruppierung möglich z.B. Akte in Adressenliste
  ''' </summary>
  Public Const csGrouping As String = "grouping"

  ''' <summary>
  ''' GroupPanel, über dafür definierten Bereich kann mit Maus/Steuerung gesteuert werden.
  ''' Falls keine Gruppierung enstand, so wird nix dargestellt
  ''' </summary>
  Public Const csGroupPanel As String = "groupPanel"

  ''' <summary>
  ''' function getAppendix
  ''' </summary>
  Public Const csGetAppendix As String = "getAppendix"

  ''' <summary>
  ''' Starts with an upper-case G, unlike "getAppendix", so an ordinal comparison with
  ''' "getAppendixListings" fails.
  ''' </summary>
  Public Const csGetAppendixListings As String = "GetAppendixListings"

  ''' <summary>
  ''' function getHistory
  ''' </summary>
  Public Const csGetHistory As String = "getHistory"

  ''' <summary>
  ''' RefreshHistory
  ''' </summary>
  Public Const csRefreshHistory As String = "refreshHistory"

  ''' <summary>
  ''' Help
  ''' </summary>
  Public Const csHelp As String = "help"

  ''' <summary>
  ''' function history
  ''' </summary>
  Public Const csHistory As String = "history"

  Public Const csImportCertificationServer As String = "importCertificationServer"

  ''' <summary>
  ''' importTable
  ''' </summary>
  Public Const csImportTable As String = "importTable"

  ''' <summary>
  ''' function initQuery
  ''' </summary>
  Public Const csInitQuery As String = "initQuery"

  ''' <summary>
  ''' Export List
  ''' </summary>
  ''' <remarks>Export a list according to the list settings</remarks>
  Public Const csListExport As String = "listExport"

  ''' <summary>
  ''' Verlinkung mit Nachfolgedokumenten
  ''' </summary>
  Public Const csLinkFiles As String = "linkFiles"

  ''' <summary>
  ''' New
  ''' </summary>
  Public Const csNew As String = "new"

  ''' <summary>
  ''' New komu
  ''' </summary>
  Public Const csNewKomu As String = "newKomu"

  ''' <summary>
  ''' NewTarget
  ''' </summary>
  Public Const csNewTarget As String = "newTarget"

  ''' <summary>
  ''' NewCopy
  ''' </summary>
  Public Const csNewCopy As String = "newCopy"

  ''' <summary>
  ''' NewCopyTarget
  ''' </summary>
  Public Const csNewCopyTarget As String = "newCopyTarget"

  Public Const csNextListPackage As String = "nextListPackage"

  ''' <summary>
  ''' New Adrs if klient is selected as source or master
  ''' </summary>
  Public Const csNewSubAdrs As String = "newSubAdrs"

  ''' <summary>
  ''' Direct Import list rows
  ''' </summary>
  Public Const csImportFromClipboard As String = "importFromClipboard"

  ''' <summary>
  ''' Import from XML or Excelfile
  ''' </summary>
  Public Const csImportFromFile As String = "importFromFile"

  ''' <summary>
  ''' open
  ''' </summary>
  Public Const csOpen As String = "open"

  ''' <summary>
  ''' "open" is a prefix of openNext, openPrevious, openLast and openFirst.
  ''' </summary>
  Public Const csOpenNext As String = "openNext"

  Public Const csOpenPrevious As String = "openPrevious"

  Public Const csOpenLast As String = "openLast"

  Public Const csOpenFirst As String = "openFirst"

  ''' <summary>
  ''' Print
  ''' </summary>
  Public Const csPrint As String = "print"

  ''' <summary>
  ''' PrintPreview
  ''' </summary>
  Public Const csPrintPreview As String = "printPreview"

  ''' <summary>
  ''' SwitchMultiSelect
  ''' </summary>
  Public Const csSwitchMultiSelect As String = "switchMultiSelect"

  ''' <summary>
  ''' A case-insensitive Contains test for "query" also matches initQuery, fiQuery and backtoQuery.
  ''' </summary>
  Public Const csQuery As String = "query"


  ''' <summary>
  ''' function refresh
  ''' </summary>
  Public Const csRefresh As String = "refresh"

  Public Const csRegCertificationServer As String = "regCertificationServer"

  ''' <summary>
  ''' Reply
  ''' </summary>
  Public Const csReply As String = "reply"

  ''' <summary>
  ''' ReplyAll
  ''' </summary>
  Public Const csReplyAll As String = "replyAll"

  Public Const csRestartScheduler As String = "restartScheduler"

  Public Const csReUseWindow As String = "reUseWindow"


  ''' <summary>
  ''' save
  ''' </summary>
  Public Const csSave As String = "save"

  ''' <summary>
  ''' SaveText
  ''' </summary>
  Public Const csSaveText As String = "saveText"

  ''' <summary>
  ''' Senden von E-Mail Nachricht
  ''' </summary>
  Public Const csSend As String = "send"

  ''' <summary>
  ''' function setImportTable
  ''' </summary>
  Public Const csSetImportTable As String = "setImportTable"

  ''' <summary>
  ''' ShowNewFilter - toggle Row filters of the grid
  ''' </summary>
  Public Const csShowNewFilter As String = "showNewFilter"

  ''' <summary>
  ''' split
  ''' </summary>
  Public Const csSplit As String = "split"

  ''' <summary>
  ''' StartTarget command from file menu
  ''' </summary>
  Public Const csStartTarget As String = "startTarget"

  ''' <summary>
  ''' StartTemplate command from file menu
  ''' </summary>
  Public Const csStartTemplate As String = "startTemplate"

  ''' <summary>
  ''' Boolean to show or hide the sum row, if the column is selected
  ''' </summary>
  Public Const csSumRow As String = "sumRow"

  ''' <summary>
  ''' SwitchGridVisible
  ''' </summary>
  Public Const csSwitchGridVisible As String = "switchGridVisible"

  ''' <summary>
  ''' Tasklist
  ''' </summary>
  Public Const csTasklist As String = "tasklist"

  ''' <summary>
  ''' Load Constraints in db
  ''' </summary>
  Public Const csTestConstraints As String = "testCnst"
  ''' <summary>
  ''' VB identifiers ignore case, so adding csGetAllContexts next to csgetAllContexts would be a
  ''' duplicate declaration.
  ''' </summary>
  Public Const csgetAllContexts As String = "getAllContexts"
  Public Const csgetNewContext As String = "getNewContext"
  Public Const csgetDBStructure As String = "getDBStructure"
  Public Const csgetAllDBTablenames As String = "getAllDBTablenames"
  ''' <summary>
  ''' For the same reason, cstestNero cannot coexist with csTestNero.
  ''' </summary>
  Public Const cstestNero As String = "testNero"
  Public Const csgetClstList As String = "getClstList"
  Public Const csgetCasuList As String = "getCasuList"
  Public Const csgetProductList As String = "getProductList"

  ''' <summary>
  ''' fill new Timestamp from Baan
  ''' </summary>
  Public Const csfillNewTimestamp As String = "fillNewTimestamp"


  ''' <summary>
  ''' Apply rules from pervasive knowledge bases
  ''' </summary>
  Public Const csApply As String = "apply"

  ''' <summary>
  ''' Sign
  ''' </summary>
  Public Const csSign As String = "sign"

  ''' <summary>
  ''' Start Report-Functions
  ''' </summary>
  Public Const csStartReport As String = "startReport"

  ''' <summary>
  ''' Create Report
  ''' </summary>
  Public Const cscreateReporting As String = "createReporting"

  ''' <summary>
  ''' create Message
  ''' </summary>
  Public Const cscreateMessage As String = "createMessage"

#Region "Ko-Funktionen"
  Public Const csExecuteFormular As String = "executeFormular"
  Public Const csSelectTimestamp As String = "selectTimestamp"
#End Region

#Region "WOFL"
  Public Const csGetAdrsRelaTypes As String = "getAdrsRelaTypes"
  Public Const csStartNotation As String = "startNotation"
  Public Const csExecNotation As String = "execNotation"
  Public Const csCorrectFrst As String = "correctFrst"

  ''' <summary>
  ''' Also starts with "delete"; see csDelete.
  ''' </summary>
  Public Const csDeleteLogical As String = "deleteLogical"

  ''' <summary>
  ''' 2 Buttons for first notation, whos execution depends on if netluex exists
  ''' </summary>
  Public Const csFurtherNotation As String = "furtherNotation"

  ''' <summary>
  ''' shift first current notation to others
  ''' </summary>
  Public Const csShiftCurrentNotation As String = "shiftCurrentNotation"

  ''' <summary>
  ''' Shifts all first notation to the others
  ''' </summary>
  Public Const csShiftAllNotations As String = "shiftAllNotations"
  Public Const csEscSNOT As String = "escSNOT"
#End Region


  Public Const csShowAppendix As String = "showAppendix"
  Public Const csGetQuickView As String = "getQuickView"

  Public Const csKillDBSession As String = "killDBSession"

  Public Const csStartWorkflow As String = "startWorkflow"
  Public Const csGetExecWoflList As String = "getExecWoflList"
#End Region

End Class


''' <summary>
''' Contants for corefunctions parameters
''' </summary>
Public Class CoreFunctionParams
  ''' <summary>
  ''' param identifing core function parameters
  ''' </summary>
  Public Const csCoreFunctionParams As String = "coreFunc"


  ''' <summary>
  ''' param for the default query mode
  ''' </summary>
  Public Const csQueryAsMainDoc As String = "asMainDoc"


  ''' <summary>
  ''' param for the default target Firm
  ''' </summary>
  Public Const csTargetFirm As String = "targetFirm"

  ''' <summary>
  ''' Param containing the id of a system wide defined target (context)
  ''' </summary>
  Public Const csTargetContext As String = "targetContext"

  ''' <summary>
  ''' The value is "barSubitem" with a lower-case i, although the constant is csBarSubItem.
  ''' </summary>
  Public Const csBarButton As String = "barButton"
  Public Const csBarSubItem As String = "barSubitem"

  Public Const csGroupIndex As String = "groupIndex"
  Public Const csCallingCls As String = "callingCls"

  Public Const csNoRefresh As String = "noRefresh"


  ''' <summary>
  ''' csFile has the same value "file" as PRTC.csFile. One names a protocol, the other a parameter.
  ''' </summary>
  Public Const csFiles As String = "files"
  Public Const csFile As String = "file"
  Public Const csFileInfos As String = "fileInfos"

  ''' <summary>
  ''' The error message parameter is named "errMsg".
  ''' </summary>
  Public Const csRetValue As String = "retValue"
  Public Const csErrorMessage As String = "errMsg"

  Public Const csSilent As String = "silent"
  ''' <summary>
  ''' "hidden" is lower case here, while List.ST01.csColHidden is "HIDDEN".
  ''' </summary>
  Public Const csHidden As String = "hidden"
  ''' <summary>
  ''' The values are "targetTarget" and "idxClone", not the constant names.
  ''' </summary>
  Public Const csTargetTargetDoc As String = "targetTarget"
  Public Const csRelatedDocuments As String = "relatedDocuments"
  Public Const csCloneIndex As String = "idxClone"
  Public Const csKey As String = "key"
  Public Const csKeys As String = "keys"

  Public Const csSignUser As String = "signUser"
  Public Const csSignPw As String = "signPw"

  ''' <summary>
  ''' Id of the address to filter FI
  ''' </summary>
  Public Const csAdrsId As String = "adrsId"

  Public Const csFISink As String = "fiSink"
  ''' <summary>
  ''' The value is "listPKey", without "Dedicated".
  ''' </summary>
  Public Const csDedicatedListPKey As String = "listPKey"

  ''' <summary>
  ''' The value is all lower case: "forupdate".
  ''' </summary>
  Public Const csForUpdate As String = "forupdate"

  ''' <summary>
  ''' Flag that describes if a corefunction from file menu or form buttons is used
  ''' </summary>
  Public Const csComesOverKeyEvent As String = "comesoverKeyEvent"

  Public Const csSubject As String = "subject"
  Public Const csDescription As String = "description"
  Public Const csStart As String = "start"
  Public Const csEnd As String = "end"
  Public Const csAllday As String = "allday"

  ''' <summary>
  ''' "filter" is lower case here. QeryFromDataManagementParams.csFilter is "Filter" and hides this
  ''' constant inside that class.
  ''' </summary>
  Public Const csHistTargetPkey As String = "histtargetpkey"
  Public Const csTargetPkey As String = "targetpkey"
  Public Const csFilter As String = "filter"

  Public Const csAppendixList As String = "appendixlist"
  Public Const csAppendixListPKey As String = "appendixlistpkey"

  Public Const csTextfield As String = "textfield"
  Public Const csBackup As String = "backup"
  Public Const csData As String = "data"
  Public Const csContainer As String = "container"
  ''' <summary>
  ''' These two values start with an upper-case letter, unlike the parameters above.
  ''' </summary>
  Public Const csRollback As String = "Rollback"
  Public Const csEnsureFinishTransaction As String = "EnsureFinishTransaction"

  ''' <summary>
  ''' Workflow parameter names use PascalCase.
  ''' </summary>
  Public Const csWorkflowName As String = "WorkflowName"
  Public Const csWorkflowParams As String = "WorkflowParams"
  Public Const csWorkflowNameForDocument As String = "WorkflowNameForDocument"

  ''' <summary>
  ''' Adds to a list command to maintain it, so that all fields becomes valid input fields
  ''' </summary>
  Public Const csMaintainInEditMode As String = "maintainInEditMode"

  ''' <summary>
  ''' Param that indicates use of base criteria (e.g. InhaltI-List)
  ''' </summary>
  Public Const csUseBaseCommand As String = "useBaseCommand"

  Public Const csPatternQueryDescriptor As String = "patternQueryDescriptor"

  Public Const csMessageConsumer As String = "messageConsumer"

  Public Const csSavepointName As String = "savepointName"

  ''' <summary>
  ''' The value is abbreviated to "replaceSP".
  ''' </summary>
  Public Const csReplaceSavepointIfExists As String = "replaceSP"


  ''' <summary>
  ''' Name of a param to identify a delegate
  ''' </summary>
  Public Const csCallbackDelegate As String = "callbackDelegate"

  ''' <summary>
  ''' "FNCOPARAMS" is upper case, like the FncoParams keys URL and ASYNC_CALL.
  ''' </summary>
  Public Const csFncoParams As String = "FNCOPARAMS"

  Public Const csMaxCount As String = "maxCount"

  ''' <summary>
  ''' Both values begin with "updateDove", not with the constant name.
  ''' </summary>
  Public Const csDoveANZTXTSEITE As String = "updateDoveANZTXTSEITE"

  Public Const csDoveANZTXTAUFZ As String = "updateDoveANZTXTAUFZ"

  Public Const csNewPkey As String = "newpkey"

  Public Class FncoParams
    Public Const csURL As String = "URL"
    Public Const csAsyncCall As String = "ASYNC_CALL"
  End Class

#Region "Test ILM-Constraints"
  Public Class TestConstraints
    Public Const csAliasUser As String = "aliasUser"
    Public Const csMode As String = "mode"
    Public Const csTestTransactionId As String = "testTransactionId"
  End Class
#End Region

#Region "Certification parameters"
  Public Class CertificationParams
    ''' <summary>
    ''' Publickey-Id
    ''' </summary>
    Public Const csSignatureIdentifier As String = "SignatureIdentifier"

    ''' <summary>
    ''' Password to lock certification
    ''' </summary>
    Public Const csPassword As String = "Password"

    ''' <summary>
    ''' Repeatable Password
    ''' </summary>
    Public Const csPasswordRepetition As String = "PasswordRepetition"

    ''' <summary>
    ''' Filename
    ''' </summary>
    Public Const csFilename As String = "Filename"
  End Class
#End Region

#Region "Nero Parameters"
  ''' <summary>
  ''' The constant is spelled csTabelname; its value is "Tablename".
  ''' </summary>
  Public Class NeroParams
    ''' <summary>
    ''' Tablename for nero Update
    ''' </summary>
    Public Const csTabelname As String = "Tablename"
    ''' <summary>
    ''' Targerowcolumn for nero Update
    ''' </summary>
    Public Const csTargetRowPkey As String = "TargetRowPkey"
  End Class
#End Region

  Public Class QeryFromDataManagementParams
#Region "QeryFrom Parameters"
    ''' <summary>
    ''' With default numbering, exactMode is 0 and likeMode is 1.
    ''' </summary>
    Public Enum QeryMode
      exactMode
      likeMode
    End Enum
    ''' <summary>
    ''' The value "QeryMode" keeps the class's spelling, so "QueryMode" would not match in an
    ''' ordinal comparison.
    ''' </summary>
    Public Const csQeryMode As String = "QeryMode"
    Public Const csIdTableName As String = "IdTableName"
    Public Const csIdColumnName As String = "IdColumnName"
    Public Const csIdValue As String = "IdValue"
    Public Const csValueTableName As String = "ValueTableName"
    Public Const csValueColumnName As String = "ValueColumnName"
    Public Const csValue As String = "Value"
#End Region
    ''' <summary>
    ''' Outside the region but still inside this class. It differs in case from the outer "filter".
    ''' </summary>
    Public Const csFilter As String = "Filter"
  End Class

End Class
