''' <summary>
''' Data document that hands out its ModelDocument and raises RowPropertyChanged when a row property
''' changes.
''' </summary>
Public Interface IModelDocumentProvider
    Inherits IDataDocument


    Function GetModelDocument() As ObroFen.Data.Specialized.ModelDocument


    Event RowPropertyChanged(ByVal sender As ObroFen.Data.ModelRowBase, ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs)
End Interface
