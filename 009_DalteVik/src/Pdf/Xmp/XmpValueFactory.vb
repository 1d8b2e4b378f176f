' Converts XMP values between Aspose and this library in both directions. When reading, an Aspose
' entry is either a string, whose pair key becomes the XmpKey, or a named-value set whose
' custprops:Name and custprops:Value entries supply key and value. The value then becomes a
' string, integer, double, date or array. When writing, a .NET value of a matching type becomes an
' Aspose value, with nested value lists converted recursively. Failures are logged rather than
' thrown and leave Nothing where the missing part would be.
Imports System.Linq
Imports MELVANIA.Core.Collections
Imports MELVANIA.Diagnostics.Logging
Namespace Pdf.Xmp
    Friend NotInheritable Class XmpValueFactory
        Private Sub New()
        End Sub
        Friend Shared Function Create(xmpValue As Aspose.Pdf.XmpValue) As XmpValue
            ' ToNamedValue turns the single value into the key/value pair the overload below
            ' expects.
            Return XmpValueFactory.Create(xmpValue.ToNamedValue)
        End Function
        Friend Shared Function Create(xmpValuePair As KeyValuePair(Of String, Aspose.Pdf.XmpValue)) As XmpValue
            Dim key As XmpKey = Nothing
            Dim value As Object = Nothing
            ' Named-value sets are checked first. A value that is neither a set nor a string
            ' yields an XmpValue whose key and value are both Nothing.
            If xmpValuePair.Value.IsNamedValues Then
                Dim xmpValuePairs As IEnumerable(Of KeyValuePair(Of String, Aspose.Pdf.XmpValue)) = xmpValuePair.Value.ToNamedValues
                ' When no key is found, the value entry is not read at all.
                If XmpValueFactory.TryGetXmpKey(xmpValuePairs, key) Then
                    If Not XmpValueFactory.TryGetXmpValue(xmpValuePairs, value) Then
                        Logger.Log($"Unable to determing a Pdf-Xmp-Value for Pdf-Xmp-Name '{key}'.", MELVANIA.Diagnostics.Logging.LogLevel.Notice, NameOf(XmpValueFactory))
                    End If
                End If
            ElseIf xmpValuePair.Value.IsString Then
                ' For a plain string, the pair's own key names the value.
                key = New XmpKey(xmpValuePair.Key)
                If Not XmpValueFactory.TryGetXmpValue(xmpValuePair.Value, value) Then
                    Logger.Log($"Unable to determing a Pdf-Xmp-Value for Pdf-Xmp-Name '{key}'.", MELVANIA.Diagnostics.Logging.LogLevel.Notice, NameOf(XmpValueFactory))
                End If
            End If
            Return New XmpValue(key, value)
        End Function
        Private Shared Function TryGetXmpKey(xmpValuePairs As IEnumerable(Of KeyValuePair(Of String, Aspose.Pdf.XmpValue)), ByRef result As XmpKey) As Boolean
            ' A set with no Name entry is reported through the False return.
            Dim xmpKeyValuePair As KeyValuePair(Of String, Aspose.Pdf.XmpValue) = XmpValueFactory.GetXmpValuePairItem(xmpValuePairs, "Name")
            ' The Name entry's string value becomes the XmpKey's name, and its prefix comes from
            ' the entry's key.
            If xmpKeyValuePair.Value IsNot Nothing AndAlso xmpKeyValuePair.Value.IsString Then
                result = New XmpKey(xmpKeyValuePair)
            Else
                Logger.Log("Unable to extract xmp-Name.", MELVANIA.Diagnostics.Logging.LogLevel.Notice, NameOf(XmpValueFactory))
                Return False
            End If
            Return True
        End Function
        Private Shared Function TryGetXmpValue(xmpValuePairs As IEnumerable(Of KeyValuePair(Of String, Aspose.Pdf.XmpValue)), ByRef result As Object) As Boolean
            ' A missing Value entry gives the default pair with a Nothing value, which the
            ' overload below reports as failure.
            Return XmpValueFactory.TryGetXmpValue(XmpValueFactory.GetXmpValuePairItem(xmpValuePairs, "Value").Value, result)
        End Function
        ''' <summary>
        ''' Tests the Aspose types in this order and stops at the first match. On failure, result is
        ''' left as the caller passed it.
        ''' </summary>
        Friend Shared Function TryGetXmpValue(xmpValue As Aspose.Pdf.XmpValue, ByRef result As Object) As Boolean
            Dim tryResult As Boolean = True
            If xmpValue IsNot Nothing Then
                If xmpValue.IsString Then
                    result = xmpValue.ToStringValue
                ElseIf xmpValue.IsInteger Then
                    result = xmpValue.ToInteger
                ElseIf xmpValue.IsDouble Then
                    result = xmpValue.ToDouble
                ElseIf xmpValue.IsDateTime Then
                    result = xmpValue.ToDateTime
                ElseIf xmpValue.IsArray Then
                    result = xmpValue.ToArray
                Else
                    tryResult = False
                End If
            Else
                tryResult = False
            End If
            If Not tryResult Then
                Logger.Log("Unable to extract xmp-value.", MELVANIA.Diagnostics.Logging.LogLevel.Notice, NameOf(XmpValueFactory))
            End If
            Return tryResult
        End Function
        Private Shared Function GetXmpValuePairItem(xmpValues As IEnumerable(Of KeyValuePair(Of String, Aspose.Pdf.XmpValue)), name As String) As KeyValuePair(Of String, Aspose.Pdf.XmpValue)
            ' Matches keys such as 'custprops:Value' regardless of case. With no match,
            ' FirstOrDefault returns the default pair, whose Key and Value are Nothing.
            Return xmpValues.FirstOrDefault(Function(x) String.Equals(x.Key, $"custprops:{name}", StringComparison.OrdinalIgnoreCase))
        End Function
        ''' <summary>
        ''' Chooses the Aspose constructor by the value's runtime type. Select Case True takes the
        ''' first case that holds.
        ''' </summary>
        Friend Shared Function Create(xmpValue As MELVANIA.Documents.Pdf.Xmp.IXmpValue) As Aspose.Pdf.XmpValue
            Select Case True
                Case TypeOf xmpValue.Value Is String
                    Return New Aspose.Pdf.XmpValue(Convert.ToString(xmpValue.Value))
                Case TypeOf xmpValue.Value Is Integer
                    Return New Aspose.Pdf.XmpValue(Convert.ToInt32(xmpValue.Value))
                Case TypeOf xmpValue.Value Is Double
                    Return New Aspose.Pdf.XmpValue(Convert.ToDouble(xmpValue.Value))
                Case TypeOf xmpValue.Value Is DateTime
                    Return New Aspose.Pdf.XmpValue(Convert.ToDateTime(xmpValue.Value))
                Case TypeOf xmpValue.Value Is IEnumerable(Of MELVANIA.Documents.Pdf.Xmp.IXmpValue)
                    ' OfType drops elements that are not IXmpValue.
                    Dim values As IEnumerable(Of MELVANIA.Documents.Pdf.Xmp.IXmpValue) = CType(xmpValue.Value, IEnumerable)?.OfType(Of MELVANIA.Documents.Pdf.Xmp.IXmpValue)().ToList()
                    Dim aspXmpValues As New List(Of Aspose.Pdf.XmpValue)
                    For Each value As MELVANIA.Documents.Pdf.Xmp.IXmpValue In values
                        ' Each element is converted recursively, and AddIfNotNull skips elements
                        ' that convert to Nothing. For example, three values with one unsupported
                        ' give a two-element array.
                        aspXmpValues.AddIfNotNull(XmpValueFactory.Create(value))
                    Next
                    Return New Aspose.Pdf.XmpValue(aspXmpValues.ToArray)
                Case Else
                    ' Unsupported or null values are logged with their name and text and produce
                    ' Nothing.
                    Logger.GetOrCreateLogger().Confirm(MELVANIA.Diagnostics.Logging.LogLevel.Warning)?.Log($"Unable to create a XmpValue for '{xmpValue.Name}' from type '{If(xmpValue.Value?.GetType()?.FullName, "[NULL]")}'", $"Value:{Environment.NewLine}{Convert.ToString(xmpValue?.Value)}")
                    Return Nothing
            End Select
        End Function
    End Class
End Namespace
