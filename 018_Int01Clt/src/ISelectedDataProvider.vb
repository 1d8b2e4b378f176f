' Returns the selected data as a ModelTable through one method.
Imports ObroFen.Data

Public Interface ISelectedDataProvider

    Function SelectedDataAsTable() As ModelTable

End Interface
