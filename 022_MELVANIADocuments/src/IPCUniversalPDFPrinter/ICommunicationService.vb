Namespace Global.IPCUniversalPDFPrinter

    ''' <summary>
    ''' The IPC contract between the Universal PDF Printer and this library: the printer calls
    ''' SendPrintJobReady on the object published on the "UniversalPDFPrinter" IPC channel when a
    ''' print job has been written to a PDF file.
    ''' </summary>
    Public Interface ICommunicationService

        Sub SendPrintJobReady(Printnumber As String, user As String, pdffile As String)

    End Interface

End Namespace
