Imports ObroFen.Common.Generic
Imports System.IO
Imports System.Xml

Namespace PO.WrapWofl
#Disable Warning BC42105 ' Funktion erreicht nicht immer das Ende und gibt keinen Wert zurück
#Disable Warning BC42106 ' Variable wird zurückgegeben, bevor ein Wert zugewiesen wird
#Disable Warning BC42353 ' Funktion kann keinen Wert zurückgeben, da nicht alle Codepfade einen Wert zurückgeben
#Disable Warning BC42104 ' Variable wurde verwendet, bevor ein Wert zugewiesen wurde
    Public Class WrapWoflParamHelper

        ''' <summary>
        ''' Changes params1 in place and returns it. A key already in params1 keeps its value unless
        ''' that value is Nothing. If either argument is Nothing or empty, the other is returned
        ''' unchanged, and it may itself be Nothing.
        ''' </summary>
        Public Shared Function MergeParameterDictionaries(params1 As Dictionary(Of String, Object), params2 As Dictionary(Of String, Object)) As Dictionary(Of String, Object)
            If params1 Is Nothing OrElse params1.Count = 0 Then Return params2
            If params2 Is Nothing OrElse params2.Count = 0 Then Return params1

            ' ToList takes a snapshot, and params2 is never modified.
            params2.ToList.ForEach(Sub(x)
                                       If params1.ContainsKey(x.Key) Then
                                           If params1(x.Key) Is Nothing Then params1(x.Key) = x.Value
                                       Else
                                           params1.Add(x.Key, x.Value)
                                       End If
                                   End Sub)

            Return params1
        End Function


        ''' <summary>
        ''' Creates a new instance of type paramType from value. Supported are simple types, arrays of simple types and Dictionary(Of String, String).
        ''' </summary>
        ''' <param name="paramValue">a value as string; array values are delimited by comma.</param>
        ''' <param name="paramType">the full qualified type name.</param>
        Public Shared Function CreateParameterInstance(paramValue As String, paramType As String) As Result(Of Object)
            Dim result = New Result(Of Object)(Nothing)
            Try
                ' For types outside mscorlib and the calling assembly, GetType needs an
                ' assembly-qualified name; otherwise it returns Nothing.
                Dim type = System.Type.GetType(paramType)
                If type Is Nothing Then Return New Exception($"Type ""{paramType}"" not supported.")

                Select Case True
                    Case type.IsArray
                        type = type.GetElementType
                        Dim iArray As Array = Array.CreateInstance(type, 0)

                        ' Only the first line is read, and quoted fields keep their commas:
                        ' "1,2,3" as Integer() gives {1, 2, 3}. For an empty paramValue,
                        ' ReadFields returns Nothing; for non-string element types this then fails
                        ' inside the Try and comes back as the error.
                        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(New StringReader(paramValue))
                            parser.TextFieldType = FileIO.FieldType.Delimited
                            parser.SetDelimiters(",")

                            Select Case True
                                Case type Is GetType(String)
                                    result = New Result(Of Object)(parser.ReadFields)

                                Case Else
                                    Dim iLst As List(Of String) = parser.ReadFields.ToList
                                    iArray = Array.CreateInstance(type, iLst.Count)

                                    For i = 0 To iLst.Count - 1
                                        ' Conversion follows Visual Basic rules, which use the
                                        ' current culture, so whether "1.5" converts to Double
                                        ' depends on the decimal separator.
                                        iArray(i) = CTypeDynamic(iLst(i), type)
                                    Next i

                                    result = New Result(Of Object)(iArray)
                            End Select

                        End Using

                    Case type.IsGenericType
                        ' Dictionary(Of String, String) is the only generic type handled; any
                        ' other leaves the result value Nothing.
                        If type Is GetType(Dictionary(Of String, String)) Then
                            If String.IsNullOrEmpty(paramValue) Then
                                result = New Result(Of Object)(New Dictionary(Of String, String))
                            Else
                                ' Text that is not well-formed XML leaves the result value Nothing
                                ' instead of failing.
                                Dim xdoc As System.Xml.XmlDocument = TryLoadXML(paramValue)
                                If xdoc IsNot Nothing Then
                                    result = New Result(Of Object)(ConvertXML2Dictionary(xdoc))
                                End If
                            End If
                        End If

                    Case Else
                        result = New Result(Of Object)(CTypeDynamic(paramValue, type))

                End Select
            Catch ex As Exception
                Return ex
            End Try
            Return result
        End Function

        Private Shared Function TryLoadXML(value As String) As XmlDocument
            Dim xdoc As XmlDocument
            Try
                xdoc = New XmlDocument
                xdoc.LoadXml(value)
            Catch
                Return Nothing
            End Try
            Return xdoc
        End Function

        ''' <summary>
        ''' Expects &lt;Main&gt;&lt;Item Key="a" Value="b"/&gt;&lt;/Main&gt;, with element names
        ''' matched case-sensitively. Items with a missing or empty Key are skipped, and a missing
        ''' Value maps to Nothing. A repeated Key throws from Add.
        ''' </summary>
        Private Shared Function ConvertXML2Dictionary(xmlDoc As XmlDocument) As Dictionary(Of String, String)
            Dim dict = New Dictionary(Of String, String)

            For Each xnodes As XmlNode In xmlDoc.SelectNodes("Main/Item")
                Dim xnK As XmlNode = xnodes.Attributes.GetNamedItem("Key")
                If xnK IsNot Nothing AndAlso Not String.IsNullOrEmpty(xnK.Value) Then
                    dict.Add(xnK.Value, If(xnodes.Attributes.GetNamedItem("Value") Is Nothing, Nothing, xnodes.Attributes.GetNamedItem("Value").Value))
                End If
            Next

            Return dict
        End Function

    End Class

End Namespace ' WrapWofl
#Enable Warning BC42104 ' Variable wurde verwendet, bevor ein Wert zugewiesen wurde
#Enable Warning BC42353 ' Funktion kann keinen Wert zurückgeben, da nicht alle Codepfade einen Wert zurückgeben
#Enable Warning BC42105 ' Funktion erreicht nicht immer das Ende und gibt keinen Wert zurück
#Enable Warning BC42106 ' Variable wird zurückgegeben, bevor ein Wert zugewiesen wird
