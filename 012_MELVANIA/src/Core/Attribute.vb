' Reads custom attributes through reflection. A reflection object such as a Type, PropertyInfo or
' enum field is queried directly, and any other instance is queried through its runtime type, with
' inherited attributes included in both cases. Every public lookup goes through the private
' GetAttributesCore overloads, and the single-attribute helpers take the first element of that
' array or Nothing. When a property has no matching attribute, the search falls back to the
' property's type and then to same-named properties up the base classes.
Namespace Core
    Public Class Attribute

        Public Shared Function IsAttributeDefined(Of T As System.Attribute)(obj As Object) As Boolean
            If obj Is Nothing Then Throw New ArgumentNullException(NameOf(obj))
            Return GetAttribute(Of T)(obj) IsNot Nothing
        End Function

        Public Shared Function GetAttributeProperty(Of T As System.Attribute)(obj As Object, attributePropertyName As String) As String
            Return GetAttributeProperty(Of T, String)(obj, attributePropertyName)
        End Function

        ''' <summary>
        ''' Reads the named public property from the first attribute T on obj and converts its value
        ''' with CTypeDynamic. A missing attribute or property raises InvalidOperationException
        ''' instead of returning a default.
        ''' </summary>
        Public Shared Function GetAttributeProperty(Of T As System.Attribute, RT)(obj As Object, attributePropertyName As String) As RT
            If obj Is Nothing Then Throw New ArgumentNullException(NameOf(obj))
            If String.IsNullOrWhiteSpace(attributePropertyName) Then Throw New ArgumentNullException(NameOf(attributePropertyName))
            Dim attrib As System.Attribute = GetAttribute(Of T)(obj)
            If attrib IsNot Nothing Then
                Dim pi As Global.System.Reflection.PropertyInfo = attrib.GetType().GetProperty(attributePropertyName)
                If pi IsNot Nothing Then
                    Return CTypeDynamic(Of RT)(pi.GetValue(attrib))
                Else
                    Throw New InvalidOperationException("Object 'obj' does not contain a property names 'attributePropertyName'")
                End If
            Else
                Throw New InvalidOperationException("Object 'obj' does not contain the searched Attribute")
            End If
        End Function

        Public Shared Function GetAttributes(Of T As System.Attribute)(obj As Object) As T()
            Return GetAttributesCore(Of T)(obj)
        End Function

        ''' <summary>
        ''' Example: Color.Red gives GetMember("Red") and the attributes on that field. A value with
        ''' no named member, whose ToString is "5" or "A, B", finds no member and yields an empty
        ''' sequence, as does an ET that is not an enum.
        ''' </summary>
        Public Shared Function GetEnumValueAttributes(Of ET, AT As System.Attribute)(value As ET) As IEnumerable(Of AT)
            Dim t As Type = GetType(ET)
            If t?.IsEnum Then
                Dim members As Global.System.Reflection.MemberInfo() = t.GetMember(value.ToString)
                If (members?.Count <> 0) Then
                    Return GetAttributesCore(Of AT)(members?.FirstOrDefault)
                End If
            End If
            Return Enumerable.Empty(Of AT)
        End Function

        Public Shared Function GetAttribute(Of T As System.Attribute)(obj As Object) As T
            Return GetAttributesCore(Of T)(obj).FirstOrDefault
        End Function

        Private Shared Function GetAttributesCore(Of T As System.Attribute)(obj As Object) As T()
            If obj Is Nothing Then Throw New ArgumentNullException(NameOf(obj))
            ' Type and MemberInfo objects implement ICustomAttributeProvider, so passing
            ' GetType(X) reads the attributes of X itself.
            Dim provider As Global.System.Reflection.ICustomAttributeProvider = TryCast(obj, Global.System.Reflection.ICustomAttributeProvider)
            If provider IsNot Nothing Then
                Return GetAttributesCore(Of T)(provider)
            End If
            Return obj.GetType().GetCustomAttributes(GetType(T), True)
        End Function

        Private Shared Function GetAttributesCore(Of T As System.Attribute)(attributeProvider As Global.System.Reflection.ICustomAttributeProvider) As T()
            Dim attributes As T() = attributeProvider.GetCustomAttributes(GetType(T), True)

            'WORKAROUND: Because VB Property GetCustomAttributes returns only the Attributes of the current Property if 
            '            the current Property do not override the Base class CustomAttributes
            If attributes.Count = 0 AndAlso TypeOf attributeProvider Is Global.System.Reflection.PropertyInfo Then
                attributes = GetAttributesCore(Of T)(DirectCast(attributeProvider, Global.System.Reflection.PropertyInfo))
            End If

            Return attributes
        End Function

        Private Shared Function GetAttributesCore(Of T As System.Attribute)(propertyInfo As Global.System.Reflection.PropertyInfo) As T()
            ' Searches the attributes on the property's declared type first, then the same-named
            ' property of the base class, which repeats this fallback. It climbs until something
            ' matches, BaseType is Nothing or the base has no such property.
            Dim attributes As T() = propertyInfo.PropertyType.GetCustomAttributes(GetType(T), True)
            If attributes.Count = 0 Then
                ' ask the Base class if overrides this Property and has set Attributes
                Dim baseProp As Global.System.Reflection.PropertyInfo = propertyInfo?.DeclaringType?.BaseType?.GetProperty(propertyInfo.Name)
                If baseProp IsNot Nothing Then
                    attributes = GetAttributesCore(Of T)(DirectCast(baseProp, Global.System.Reflection.ICustomAttributeProvider))
                End If
            End If

            Return attributes
        End Function

        ''' <summary>
        ''' When it returns False, result keeps whatever value the caller passed in.
        ''' </summary>
        Public Shared Function TryGetAttribute(Of T As System.Attribute)(obj As Object, ByRef result As T) As Boolean
            Dim attrib As T = GetAttribute(Of T)(obj)
            If attrib IsNot Nothing Then
                result = attrib
                Return True
            Else
                Return False
            End If
        End Function

    End Class
End Namespace
