''' <summary>
''' Two flags stating whether a password is needed to open or to edit the document.
''' </summary>
Public Interface IDocumentEncryptionInformation
  ReadOnly Property IsOpenPasswordRequired As Boolean
  ReadOnly Property IsEditPasswordRequired As Boolean
End Interface
