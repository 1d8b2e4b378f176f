''' <summary>
''' Holds named values in a serializable Hashtable. Its string indexer updates an existing key or
''' adds a new one, and reading an absent key yields Nothing.
''' </summary>
<Serializable()> _
Public Class RemoteHeaders
    Inherits Collections.Hashtable

    Private _items As Collections.Hashtable

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Binary serialization of a Hashtable subclass rebuilds its entries through this base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Default Public Shadows Property Item(ByVal key As String) As Object
        Get
            Return MyBase.Item(key)
        End Get
        Set(ByVal value As Object)
            If MyBase.ContainsKey(key) Then
                MyBase.Item(key) = value
            Else
                MyBase.Add(key, value)
            End If
        End Set
    End Property

End Class
