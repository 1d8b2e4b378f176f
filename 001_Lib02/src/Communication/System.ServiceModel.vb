Namespace Communication

    ''' <summary>
    ''' Ordered priorities two apart: lowest -2, normal 0, highest 2.
    ''' </summary>
    Public Enum enumRequestPriority
        lowest = -2
        normal = 0
        highest = 2
    End Enum


End Namespace
