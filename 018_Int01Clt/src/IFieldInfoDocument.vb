''' <summary>
''' Dokument muss eine eigene FieldInfo mitbringen
''' </summary>
''' <remarks></remarks>
Public Interface IFieldInfoDocument
    Inherits ISelectedDataProvider
    ''' <summary>
    ''' Der Wert der vom FieldInfoProvider übergeben werden kann
    ''' </summary>
    ''' <value></value>
    Property FISink() As FieldInfoSink

    ''' <summary>
    ''' Lets callers ask whether field-info data exists without going through FISink, which is
    ''' settable.
    ''' </summary>
    ReadOnly Property ContainsFieldInfoData As Boolean

    Sub Highlight(value As String)
End Interface
