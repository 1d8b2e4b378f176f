''' <summary>
''' Takes a plain DataTable, whereas IFieldInfoInsertProvider.FIInsert takes a ModelTable and
''' returns a Boolean.
''' </summary>
Public Interface IFIInsertListDirectly
    ''' <summary>
    ''' Sorgt für die Übergabe der durch den Anwender treffsicher - also ohne Mehrdeutigkeiten - selektierte Liste
    ''' </summary>
    ''' <param name="fiSink">FieldInfoSink, welcher die aufrufende Quelle kennt</param>
    ''' <param name="tabInsert">Gefüllte Liste</param>
    ''' <remarks></remarks>
    Sub FIInsertListDirectly(ByVal fiSink As FieldInfoSink, ByVal tabInsert As System.Data.DataTable)
End Interface
