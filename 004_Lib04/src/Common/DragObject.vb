' Turns the key/value pairs given to the constructor into a dynamic property list, which
' DynamicProperties then exposes.
Namespace Common
Public Class DragObject
    Public Sub New(ByVal ParamArray properties As StringToObjectPair())
        If properties IsNot Nothing Then
            For Each pair As StringToObjectPair In properties
                Dim type As Type
                ' A Nothing value has no runtime type, so its property is typed as Object; a
                ' String value, for example, gives a String-typed property.
                If pair.Value Is Nothing Then
                    type = GetType(Object)
                Else
                    type = pair.Value.GetType
                End If
                ' A key already in the list is skipped, so the first pair with a given key wins.
                If Not _dynamicProperties.ContainsKey(pair.Key) Then _
                    _dynamicProperties.Add(New DynamicProperty(pair.Key, pair.Value, type, True))
            Next
        End If
    End Sub

    ' Diese Eigenschaft sorgt dafür, dass der DesignerGenerator die Property nicht im GeneratedCode anlegt
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Overridable ReadOnly Property DynamicProperties() As Collections.DynamicPropertyList
        Get
            Return _dynamicProperties
        End Get
    End Property

    Private _dynamicProperties As New Collections.DynamicPropertyList

End Class
End Namespace
