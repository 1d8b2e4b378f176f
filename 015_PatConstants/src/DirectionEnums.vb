' Directions of a request/response DataSet of Lib02's DataFacade (the same bits as its in/out).

''' <summary>REQ: a received request is present (in); RES: the response is written (out).</summary>
<Flags>
Public Enum DirectionEnum
    REQ = 1
    RES = 2
End Enum

<Flags>
Public Enum enumDirections
    [In] = 1
    Out = 2
End Enum
