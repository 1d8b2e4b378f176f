Imports System.Xml

Namespace ContextSpecific
Public Class LFLD

    Public Class AliasOrTableExpressionGroups
        Public Const csBerField As String = "BerField"
        Public Const csColumnName As String = "ColumnName"
        Public Const csContext As String = "Context"
        Public Const csContextIndex As String = "ContextIndex"
        Public Const csFirm As String = "Firm"
        Public Const csIdLength As String = "IdLength"
        Public Const csLanguage As String = "Language"
        Public Const csSubTablesIndices As String = "SubTablesIndices"
        Public Const csType As String = "Type"
    End Class
    ''' <summary>
    ''' The full TableAlias-Expression will e.g. be "{T:AkteP;C;0,A:Akte1}.ANZAHL"
    ''' </summary>
    ''' <remarks>
    ''' The regular expression can be check out on various platforms with the aid of
    ''' <link>
    ''' http://www.regexpal.com/
    ''' </link>
    ''' </remarks>
    Public Const csAliasOrTableExpression As String =
            "\{(?<Type>(T|A))\s*" &
            "(?<ContextIndex>[0-9]*)\s*" &
            "(:|\(" &
            "\s*((?<Firm>[A-Za-z][^;\)]*)|)" &
            "[;\s]*" &
            "((?<SubTablesIndices>[0-9]+\s*(,\s*[0-9]+\s*)*)|)\s*\)\s*:)\s*" &
            "(?<Context>[^\s\}\@\[]+)\s*" &
            "(\[(?<BerField>[^,\s\]]+)\s*(,\s*(?<IdLength>\d+)\s*)?\])?\s*" &
            "(\@(?<Language>([a-z]{2}|))\s*|)" &
            "\}" &
            "(\.(""(?<ColumnName>([^""]|"""")+)""|(?<ColumnName>[^\s\*,""\(\)]+))|)" &
            "\s*"


    ' Redmine #79723 -----
    ''' <summary>
    ''' Die Field Parameters werden als xml-Document serialisiert gelagert. 
    ''' </summary>
    Public Class Parameters
        Public Const csIdentifier As String = "Identifier"
        Public Const csHelpText As String = "HelpText"
        Public Const csDefaultValue As String = "DefaultValue"
        Public Const csValue As String = "Value"
        ''' <summary>
        ''' In case of an addressfield this can contain a different content-source.
        ''' </summary>
        Public Const csFIContext As String = "FIContext"
        ''' <summary>
        ''' In case of an addressfield this can contain a different query-Mode.
        ''' </summary>
        Public Const csFIQMode As String = "FIQMode"
        ''' <summary>
        ''' In case of a field that needs to be paramerized with the aid of a POField this can contain this condition.
        ''' </summary>
        Public Const csFIInfoCondParam As String = "FIInfoCondParam"

        ''' <summary>
        ''' Sorgt dafür, dass die Werte als KeyValuePairs abgespeichert werden. Alle vorhandenen Keys können verwendet und individuell kreiert werden.
        ''' </summary>
        ''' <param name="xmlText"></param>
        ''' <returns></returns>
        Public Shared Function ToDictionary(ByVal xmlText As String) As System.Collections.Specialized.StringDictionary
            ' StringDictionary stores keys in lowercase, so Identifier comes back as identifier;
            ' lookups ignore case.
            Dim result As New System.Collections.Specialized.StringDictionary
            Dim xDoc As New XmlDocument
            ' Nothing, empty or invalid XML fails in LoadXml and lands in the outer Catch, which
            ' returns an empty dictionary.
            Try
                xDoc.LoadXml(xmlText)
                Dim documentElement As XmlElement = xDoc.DocumentElement
                ' Reads every child of every child of the root. All Item elements merge into one
                ' dictionary, and a later element with the same name overwrites an earlier one.
                For Each xml As XmlNode In documentElement.ChildNodes
                    For Each childNode As XmlNode In xml.ChildNodes
                        Try
                            result(childNode.Name) = childNode.InnerText
                        Catch
                            ' skip this value
                        End Try
                    Next
                Next
                documentElement = Nothing
            Catch
                ' nur identifier festlegen
            End Try
            Return result
        End Function

        ''' <summary>
        ''' Macht zitches, weil man Attrs derzeit nicht mehr verwendet.
        ''' </summary>
        ''' <param name="identifier"></param>
        ''' <param name="value"></param>
        ''' <param name="defaultValue"></param>
        ''' <param name="helpText"> The helpText property overrides the helpText from the meta-model.</param>
        ''' <returns></returns>
        Public Shared Function ToString(ByVal identifier As String, ByVal value As String, _
        Optional ByVal defaultValue As String = Nothing, _
        Optional ByVal fiContext As String = Nothing, _
         Optional ByVal fiQMode As String = Nothing, _
          Optional ByVal fiCondParam As String = Nothing, _
       Optional ByVal helpText As String = Nothing) As String

            Dim xDoc As New XmlDocument
            ' ToString("X", "1") gives
            ' <main><Item><Identifier>X</Identifier><Value>1</Value></Item></main>, which
            ' ToDictionary reads two levels below the root.
            xDoc.LoadXml("<main />")
            Dim documentElement As XmlElement = xDoc.DocumentElement
            Dim xml As XmlNode = documentElement.AppendChild(xDoc.CreateElement("Item"))
            xml.AppendChild(xDoc.CreateElement(csIdentifier)).InnerText = identifier
            xml.AppendChild(xDoc.CreateElement(csValue)).InnerText = value
            ' Identifier and Value are always written. Optional fields are written only when
            ' non-empty, so ToDictionary then has no key for them rather than an empty one.
            If Not String.IsNullOrEmpty(defaultValue) Then
                xml.AppendChild(xDoc.CreateElement(csDefaultValue)).InnerText = defaultValue
            End If
            'nur "gelebte" Parameter persistieren
            If Not String.IsNullOrEmpty(fiContext) Then
                xml.AppendChild(xDoc.CreateElement(csFIContext)).InnerText = fiContext
            End If
            If Not String.IsNullOrEmpty(fiQMode) Then
                xml.AppendChild(xDoc.CreateElement(csFIQMode)).InnerText = fiQMode
            End If
            If Not String.IsNullOrEmpty(fiCondParam) Then
                xml.AppendChild(xDoc.CreateElement(csFIInfoCondParam)).InnerText = fiCondParam
            End If
            If Not String.IsNullOrEmpty(helpText) Then
                xml.AppendChild(xDoc.CreateElement(csHelpText)).InnerText = helpText
            End If

            xml = Nothing
            ' OuterXml carries no XML declaration, so the text can go straight back into LoadXml.
            Return documentElement.OuterXml
        End Function
    End Class
End Class
End Namespace
