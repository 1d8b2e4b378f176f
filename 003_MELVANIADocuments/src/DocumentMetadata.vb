''' <summary>
''' Holds metadata for a <see cref="MELVANIA.Documents.Document"/>. All metadata are stored as <see cref="System.Object">objects</see>.
''' </summary>
Public NotInheritable Class DocumentMetadata
    Inherits DocumentMetadataBase


    Private _items As New MELVANIA.Collections.Dictionary(Of String, Object)


    ''' <summary>
    ''' Adds a <paramref name="value"/> to the metadata identified by the given <paramref name="name"/>, overwriting previously held values.
    ''' </summary>
    ''' <param name="name">The key to wihch the value should be assoziated.</param>
    ''' <param name="value">The value or Nothing to clear the content.</param>
    ''' <exception cref="System.NullReferenceException">Thrown if <paramref name="name"/> is null.</exception>
    Public Overrides Sub Add(name As String, value As Object)
        ' Storing Nothing as the value clears the entry; Get then cannot tell it apart from a name
        ' that was never added.
        _items(name) = value
    End Sub

    ''' <summary>
    ''' Gets the value for the given <paramref name="name"/> or Nothing if the field is empty or can not be found.
    ''' </summary>
    ''' <param name="name">The key to the value which should be returned.</param>
    Public Overrides Function [Get](name As String) As Object
        Dim value As Object = Nothing

        ' An unknown name returns Nothing instead of throwing.
        If _items.TryGetValue(name, value) Then
            Return value
        Else
            Return Nothing
        End If
    End Function

End Class
