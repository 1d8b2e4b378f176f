''' <summary>
''' Returns a string-keyed Object dictionary for a galbeto and activity id.
''' </summary>
Public Interface IStat

    Function GetStatistic(ByVal galbeto As String, ByVal activityId As String) As IDictionary(Of String, Object)

End Interface
