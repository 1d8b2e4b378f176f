Public Class Package
    ''' <summary>
    ''' The value includes the .dll extension.
    ''' </summary>
    Public Const csPackBaseClt As String = "PackBaseClt.dll"
End Class

Namespace ViewFunctions
''' <summary>
''' These command strings differ in places only by case: csNextListPackage is NextListPackage while
''' csListnextListPackage is nextListPackage. Likewise csListRefesh is lowercase refresh, while the
''' other panels use Refresh. Under case-insensitive comparison such pairs would no longer be told
''' apart.
''' </summary>
Public Class ListPnl

    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csBacktoQuery As String = "BacktoQuery"    ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csGroupPanel = "GroupPanel"    ' in ListPnl verfügbar

    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListPrint = "ListPrint"  ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListExport = "ListExport"    ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListExportXLS = "ListExportXLS"  ' in ListPnl verfügbar
    ''' <summary>
    ''' Export command names are ListExport followed by the format in upper case, e.g.
    ''' ListExportXLSX or ListExportPDF.
    ''' </summary>
    Public Const csListExportXLSX = "ListExportXLSX"  ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListExportRTF = "ListExportRTF"  ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListExportPDF = "ListExportPDF"  ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListExportHTM = "ListExportHTM"  ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListExportCSV = "ListExportCSV"  ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListExportTXT = "ListExportTXT"  ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListExportXML = "ListExportXML"  ' in ListPnl verfügbar

    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csSumRow = "SumRow" ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csExpandCollapseAll As String = "ExpandCollapseAll"    ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csGrouping As String = "Grouping"  ' in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csNextListPackage As String = "NextListPackage"
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csGetCompleteList As String = "GetCompleteList"
    ''' <summary>
    ''' Unlike its neighbours, this value has no ListPnl summary, but it is matched the same way, by
    ''' exact text.
    ''' </summary>
    Public Const csFilterRow As String = "FilterRow"
    ''' <summary> Dieser Befehl wird als Ereignis an die Ebene ListPnl weitergegeben </summary>
    Public Const csSwitchQuickview As String = "switchQuickView"    ' in ListPnl verfügbar
    ''' <summary> Dieser Befehl wird als Ereignis an die Ebene ListPanel in ListPnl weitergegeben </summary>
    Public Const csSwitchMultiSelectMode As String = "switchMultiSelectMode"    ' in DataViewGrid und DocGrid und in ListPnl verfügbar
    ''' <summary> Dieser Befehl wird als Ereignis an die Ebene ListPnl weitergegeben </summary>
    Public Const csSwitchHistory As String = "switchHistory"    ' in ListPnl verfügbar
    ''' <summary> Dieser Befehl wird als Ereignis an die Ebene ListPanel in ListPnl weitergegeben </summary>
    Public Const csRefreshHistory As String = "refreshHistory"    ' in DataViewGrid und DocGrid und in ListPnl verfügbar
    Public Const csSwitchFileViewer As String = "switchFileViewer"    ' in DataViewGrid und DocGrid und in ListPnl verfügbar
    Public Const csSwitchSearchEngResult As String = "switchSearchEngResult"    ' in DataViewGrid und DocGrid und in ListPnl verfügbar
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListRefesh As String = "refresh"
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListAdaptToCurrentSort As String = "adaptToCurrentSort"
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListnextListPackage As String = "nextListPackage"
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csListcompleteList As String = "completeList"
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csNavPrevRow = "NavPrevRow"
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csNavNextRow = "NavNextRow"
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csNavFirstRow = "NavFirstRow"
    ''' <summary> in ListPnl verfügbar </summary>
    Public Const csNavLastRow = "NavLastRow"

End Class

''' <summary>
''' csRefresh here has the same text as WebPnl.csRefresh, so the string alone does not say which
''' panel a command is meant for.
''' </summary>
Public Class FileViewerPnl

    Public Const csRefresh As String = "Refresh"
    Public Const csFilePrint As String = "FilePrint"
    Public Const csFileSave As String = "FileSave"
    Public Const csSplit As String = "Split"
    Public Const csNavigateBack As String = "NavigateBack"
    Public Const csNavigateForward As String = "NavigateForward"

End Class

Public Class WebPnl

    Public Const csRefresh As String = "Refresh"
    Public Const csPrint As String = "Print"
    Public Const csSave As String = "Save"

End Class

Public Class TextPnl

    Public Const csSaveText As String = "SaveText"
    Public Const csDeleteText As String = "DeleteText"

End Class

''' <summary>
''' Assign and Clear are plain words that other panels could also use. The panel receiving the
''' command gives it its meaning.
''' </summary>
Public Class AppendixPnl
    Public Const csAssign As String = "Assign"
    Public Const csClear As String = "Clear"
    Public Const csAutoExpand As String = "AutoExpand"
End Class

Public Class TaskPnl
    Public Const csQueryTasks As String = "QueryTasks"
End Class

Public Class GridPnl
    Public Const csLogSave As String = "LogSave"
End Class

Public Class PrintPnl
    Public Const csReInitPageSettings As String = "ReInitPageSettings"
End Class

Public Class QuViPnl
    Public Const csReefreshQuVi As String = "RefreshQuVi"
End Class

Public Class SearchEngPnl
    ''' <summary>
    ''' The command text itself starts with cs; senders and receivers must use exactly this text,
    ''' prefix included.
    ''' </summary>
    Public Const csGetNextSearchEngPackage As String = "csGetNextSearchEngPackage"
End Class

Public Class DocPnl
    ''' <summary>
    ''' The value is Appendixlist with a lowercase l, unlike the member name.
    ''' </summary>
    Public Const csAppendixList As String = "Appendixlist"
End Class

End Namespace 'ViewFunctions
