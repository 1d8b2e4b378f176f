' Renders a permission's settings as a comma-separated argument list in Visual Basic syntax.
' Reflection picks every public property whose type can be treated as Lib04.Common.Nullable and
' orders them by the ParameterMap that each subclass supplies. Null values are left out, and
' properties marked as named parameters are written as "Name:=value".
Imports PatConstants
Imports Lib04.Common

Namespace CompilerService
    Public MustInherit Class Permission

        Public Property Action As Generic.Nullable(Of Security.Permissions.SecurityAction) = Security.Permissions.SecurityAction.RequestRefuse
        ''' <summary>
        ''' Maps property names to sort positions. A property missing from the map sorts under
        ''' propertyMap.Count. With the map {"Role":0, "Name":1}, the order is Role, then Name, then
        ''' every unmapped property under key 2.
        ''' </summary>
        Protected MustOverride ReadOnly Property ParameterMap As Dictionary(Of String, Integer)
        Public Function GetConstructorParameters() As String
            Dim result As New System.Text.StringBuilder
            Dim canBeSerializedTo = GetType(Lib04.Common.Nullable)
            Dim propertyMap = ParameterMap
            For Each prop In (From pi In Me.GetType.GetProperties
                               Where canBeSerializedTo.IsAssignableFrom(pi.PropertyType)
                               Order By If(propertyMap.ContainsKey(pi.Name), propertyMap(pi.Name), propertyMap.Count)).ToArray
                Dim value = CType(prop.GetValue(Me, {}), Nullable)
                If Not value.IsNull Then
                    Dim target = value.GetTarget
                    ' The first NamedParameterAttribute found adds the "Name:=" prefix, and Exit
                    ' For keeps a second one from adding it again.
                    For Each attrib In prop.GetCustomAttributes(True)
                        If TypeOf attrib Is Attributes.NamedParameterAttribute Then
                            result.Append(prop.Name & ":=")
                            Exit For
                        End If
                    Next
                    If target Is Nothing Then
                        result.Append("Nothing")
                    ElseIf target.GetType.IsEnum Then
                        ' A nested enum's full name uses "+", which is turned into "." so the text
                        ' reads as source code. For example, Outer+Kind with the value Read
                        ' becomes Outer.Kind.Read.
                        result.Append(target.GetType.FullName.Replace("+", ".") &
                                    "." & target.ToString)
                    ElseIf target.GetType Is GetType(String) Then
                        result.Append("""" & CStr(target) & """")
                    Else
                        result.Append(target.ToString)
                    End If
                    result.Append(", ")
                End If
            Next
            ' Trims the final ", " separator. When every value is null, the result is Nothing, not
            ' an empty string.
            If result.Length > 0 Then
                result.Length -= ", ".Length
                Return result.ToString
            Else
                Return Nothing
            End If
        End Function
    End Class
End Namespace
