''' <summary>
''' Returns serial data as a DataSet and clears it on request.
''' </summary>
Public Interface ISerialDataProvider

    Function GetSerialData() As DataSet
    Sub ClearSerialData()

End Interface
