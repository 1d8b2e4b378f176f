' Holds one-letter codes for each kind of assignment context, and GetAllContexts returns all
' twelve in declaration order.
Namespace P6.DOVE.Assignments
Public Class Contexts
    Public Const [Case] As String = "C"
    Public Const SubCase As String = "S"
    Public Const CaseFamily As String = "F"

    Public Const Person As String = "P"
    Public Const PersonVariant As String = "V"
    Public Const PersonInCharge As String = "B"

    Public Const Document As String = "D"
    ''' <summary>
    ''' Deadline
    ''' </summary>
    Public Const Deadline As String = "T"

    Public Const Country As String = "A"
    ''' <summary>
    ''' Location
    ''' </summary>
    Public Const Location As String = "L"

    Public Const IdsRecord As String = "I"
    Public Const InternapOpId As String = "O"

    Public Shared Function GetAllContexts() As Queue(Of String)
        ' Builds a new Queue on each call, so a caller can dequeue without affecting other
        ' callers. IdsRecord and InternapOpId are included, but ContextConverter has no mapping
        ' for them.
        Return New Queue(Of String)({[Case], SubCase, CaseFamily,
                                     Person, PersonVariant, PersonInCharge,
                                     Document,
                                     Deadline,
                                     Country,
                                     Location,
                                     IdsRecord,
                                     InternapOpId})
    End Function

End Class
End Namespace
