Imports ObroFen.Data

Namespace BaseTypes.PO.WRAPWOFL

End Namespace
