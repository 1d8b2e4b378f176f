Imports System.Reflection
Imports System.Runtime.CompilerServices

''' <summary>
''' Attribute look-ups on a property, as the request classes call them (pi.IsAttributeDefined(Of T),
''' pi.GetAttribute(Of T)); they hand on to <see cref="MELVANIA.Core.Attribute"/>.
''' </summary>
Friend Module PropertyInfoExtensions

    <Extension()>
    Friend Function IsAttributeDefined(Of T As System.Attribute)(propertyInfo As PropertyInfo) As Boolean
        Return MELVANIA.Core.Attribute.IsAttributeDefined(Of T)(propertyInfo)
    End Function

    <Extension()>
    Friend Function GetAttribute(Of T As System.Attribute)(propertyInfo As PropertyInfo) As T
        Return MELVANIA.Core.Attribute.GetAttribute(Of T)(propertyInfo)
    End Function

End Module
