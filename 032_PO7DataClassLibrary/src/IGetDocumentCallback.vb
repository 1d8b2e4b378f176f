' Lets a caller fetch the FRMN, K000 and FIPA documents without arguments, and fetch a K067
' document for a given key string.
Imports PO7DataClassLibrary.G6.FRMN
Imports PO7DataClassLibrary.P6.FIPA
Imports PO7DataClassLibrary.P6.K000
Imports PO7DataClassLibrary.P6.K067

Public Interface IGetDocumentCallback
  Function GetFrmnDocument() As FRMNDocument
  Function GetK000Document() As K000Document
  Function GetFipaDocument() As FIPADocument
  Function GetPersonInChargeDoc(ByVal pkey As String) As K067Document
End Interface
