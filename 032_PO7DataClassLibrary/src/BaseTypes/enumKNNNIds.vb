' Lists two identifiers, numbered implicitly: p6Akte is 0 and unknown is 1.
Namespace BaseTypes
Public Enum enumKNNNIds
  p6Akte
  unknown
End Enum
End Namespace
