''' <summary>
'''   Contains default page ranges and pitches.
''' </summary>
''' <remarks>
'''   As range is always of type <see cref="IRange"/> (immutable) the results can be stored as constant.
''' </remarks>
Public NotInheritable Class Pages

    ''' <summary>
    '''   Gets a <see cref="IRange"/> object for the first page.
    ''' </summary>
    ''' <value>Begins with the first and goes to the first page for a pitch of one (next page).</value>
    Public Shared ReadOnly FirstOnly As IRange = New Range(1)

    ''' <summary>
    '''   Gets a <see cref="IRange"/> object for the total document length.
    ''' </summary>
    ''' <value>Begins with the first and goes to the last page in the document for a pitch of one (next page).</value>
    Public Shared ReadOnly Total As IRange = New Range(1, Integer.MaxValue)

End Class
