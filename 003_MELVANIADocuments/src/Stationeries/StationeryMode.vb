Namespace Stationeries
''' <summary>
''' A closed set of instances on Enumeration; the private constructor stops any further modes from
''' being created.
''' </summary>
Public NotInheritable Class StationeryMode
    Inherits Enumeration

    ''' <summary>
    '''   Do not print any stationery.
    ''' </summary>
    Public Shared ReadOnly None As StationeryMode

    ''' <summary>
    '''   Print the first page stationery only.
    ''' </summary>
    Public Shared ReadOnly First As StationeryMode

    ''' <summary>
    '''   Print the first and all other page stationery.
    ''' </summary>
    Public Shared ReadOnly Full As StationeryMode


    Shared Sub New()
        ' Starting at -1 makes the increments yield the ids 0, 1 and 2 for None, First and Full,
        ' so the order of these lines fixes the ids.
        Dim id As Integer = -1
        None = New StationeryMode(System.Threading.Interlocked.Increment(id), NameOf(None))
        First = New StationeryMode(System.Threading.Interlocked.Increment(id), NameOf(First))
        Full = New StationeryMode(System.Threading.Interlocked.Increment(id), NameOf(Full))
    End Sub

    ''' <summary>
    '''   Creates a new instance of <see cref="StationeryMode"/>.
    ''' </summary>
    Private Sub New(id As Integer, name As String)
        MyBase.New(id, name)
    End Sub

End Class
End Namespace
