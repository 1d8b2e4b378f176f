''' <summary>
''' Contract for exporting logs into a target Stream; Export also returns a String.
''' </summary>
Public Interface ILogExporter
    Function Export(target As System.IO.Stream) As String
End Interface
