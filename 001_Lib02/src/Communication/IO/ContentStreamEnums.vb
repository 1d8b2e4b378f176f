' Integer codes for the actions a ContentStream request can name, and for the check-out state of a
' private working copy.
Namespace Communication.IO

  ''' <summary>
  ''' Aktionen eines ContentStream-Requests
  ''' </summary>
  Public Enum enumContentStreamAction As Integer
    ''' <summary>
    ''' Explicit values keep each code fixed even if members are reordered.
    ''' </summary>
    cancelCheckOut = 0
    checkIn = 1
    checkOut = 2
    createDocument = 3
    deleteDocument = 4
    finalizeMovement = 5
    getAllVersions = 6
    getContentStream = 7
    getObject = 8
    getRenditions = 9
    isPrivateWorkingCopy = 10
    refreshIsPrivateWorkingCopy = 11
    renameResource = 12
    setContentStream = 13
  End Enum

  ''' <summary>
  ''' Status der privaten Arbeitskopie
  ''' </summary>
  Public Enum enumPrivateWorkingCopy As Integer
    ''' <summary>
    ''' Zero is the default, so an unset value reads as notCheckedOut.
    ''' </summary>
    notCheckedOut = 0
    checkedOutByClient = 1
    checkedOutByServer = 2
  End Enum

End Namespace
