' Reads a typed value from a string-keyed dictionary, returning the caller's default when the key
' is absent or the stored value cannot be converted to the requested type.
Imports System

Public Module CommonFunctions

       Public Function NVL(Of T)(ByVal propertyBag As Dictionary(Of String, Object), ByVal propertyName As String, ByVal insteadOfDbNull As T) As T
           Dim result As Object = Nothing
           If propertyBag.TryGetValue(propertyName, result) Then
               Try
                   If TypeOf result Is T Then
                       Return CType(result, T)
                   Else
                       ' Values of another type go through runtime conversion, so a stored String
                       ' "5" read as Integer yields 5; a failed conversion is caught below and
                       ' yields the default.
                       Return CTypeDynamic(Of T)(result)
                   End If
               Catch e As Exception
                   Return insteadOfDbNull
               End Try
           End If
           Return insteadOfDbNull
       End Function

   End Module
