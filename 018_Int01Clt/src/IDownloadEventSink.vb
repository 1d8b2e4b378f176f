''' <summary>
''' Implemented by the receiver of a finished download; pkey is the key of the document created for
''' it.
''' </summary>
Public Interface IDownloadEventSink
    ''' <summary>
    ''' Onprofi-PDF herunter geladen
    ''' </summary>
    ''' <param name="filename"></param>
    ''' <param name="pkey">Pkey des neuen Dokuments</param>
    ''' <param name="fileType">Typ einer PDF</param>
    ''' <param name="fileSubType">rest Paramter unwichtig!</param>
    Sub DownloadComplete(ByVal filename As String, ByVal pkey As String, ByVal fileType As PatConstants.enumFileType, ByVal fileSubType As String)
End Interface
