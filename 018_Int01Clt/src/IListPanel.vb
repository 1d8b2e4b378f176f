' Panel that shows a list: exposes its list document, ModelTable data source, selected row and WPF
' Dispatcher, and handles export, file viewing, appendix panel visibility and appendix results.
Imports ObroFen.Data

Public Interface IListPanel
    Sub ListExport(export As String)
    Sub ShowFileViewer(ByVal file As IFileDocument)

    Sub ShowApdxPnl(ByVal setVisible As Boolean)
    ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher
    ReadOnly Property IsListEditPnl() As Boolean
    ReadOnly Property ListDocument() As IListDocument
    ReadOnly Property ListDataSource() As ModelTable
    ReadOnly Property SelectedRow() As ModelRow

    Sub OnAppendixResult(ByVal ds As DataSet)
End Interface
