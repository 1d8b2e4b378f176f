' Builds the web interface for running server workflows. It turns parameter definitions from
' DataTables, together with request values, into typed workflow inputs, flattens result
' dictionaries for display, and generates an OpenAPI 3 YAML document with one endpoint per wrapped
' workflow. TableToParamInfo yields a name-to-type map and preset values, and CastInputs merges
' those presets into the raw inputs and converts each value by its declared type name.
' CreateSwaggerYaml fills the string templates declared at the top, using ToSwaggerType for query
' parameters and ReadOutputParameterFromActivity for response properties. The templates are
' indentation-sensitive YAML, so the text substituted into them must keep their column alignment.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports Lib04.Common.CommonFunctions

Namespace Web
Public Module Workflow
    ''' <summary>
    ''' Placeholders are {0} server URL, {1} the joined tag descriptions, {2} the generated path
    ''' entries and {3} the response schemas. {2} starts at column 0 because each endpoint template
    ''' carries its own two-space indent, and the generated paths end up before the fixed /logout
    ''' path. Clients authenticate either with HTTP basic auth or with a SessionId header.
    ''' </summary>
    Public Const SwaggerApiTemplate As String = "openapi: 3.0.0
servers:
  - description: TelteRia Workflow Web Service
    url: {0}
info:
  description: Execute TelteRia Server Workflows (via Context PO.WRAPWOFL).
  version: ""2.0.0""
  title: TelteRia Workflow Web Service API
  contact:
    email: info@vendor.example
tags:
  - name: A Set of TelteRia Server Workflows
    description: {1}
paths:
{2}  /logout: 
    get:
      summary: Close current TelteRia-Session
      parameters: 
        - in: query
          name: json
          schema:
            type: boolean
      responses:
        '200':
          description: success
          content:
            application/json:
              schema:
                type: string
            text/html:
              schema:
                type: string
        default:
          description: error
          content:
            text/html:
              schema:
                type: string
security:
  - BasicAuth: []
  - webSessionId: []
components:
  schemas:
{3}
  securitySchemes:
    BasicAuth:
      type: http
      scheme: basic
    webSessionId:
      type: apiKey
      in: header
      name: SessionId"
    ''' <summary>
    ''' Placeholders are {0} endpoint key, {1} tag, {2} summary, {3} generated parameter entries,
    ''' {4} activity description and {5} base URL. GET and POST are identical except that GET's
    ''' externalDocs link points to form_get. {3} sits at column 0 because each parameter entry
    ''' brings its own eight-space indent and trailing newline. The json parameter is always
    ''' appended after the generated ones.
    ''' </summary>
    Public Const SwaggerEndpointTemplate As String = "  /{0}:
    get:
      tags:
        - {1}
      summary: {2}
      externalDocs:
        description: |
          ### {4}.
          Formular to read the input parameter per POST [here]({5}/form?workflow=Parameter&id={0}). GET-Request to read the input parameter [here]({5}/Parameter?id={0}).
        url: {5}/form_get?workflow={0}
      parameters:
{3}        - in: query
          name: json
          description: type of response
          schema:
            type: boolean
      responses:
        '200':
          description: success
          content:
            application/json:
              schema:
                $ref: ""#/components/schemas/{0}Response""
            text/html:
              schema:
                type: string
        default:
          description: error
          content:
            text/html:
              schema:
                type: string
    post:
      tags:
        - {1}
      summary: {2}
      externalDocs:
        description: |
          ### {4}.
          Formular to read the input parameter per POST [here]({5}/form?workflow=Parameter&id={0}). GET-Request to read the input parameter [here]({5}/Parameter?id={0}).
        url: {5}/form?workflow={0}
      parameters:
{3}        - in: query
          name: json
          description: type of response
          schema:
            type: boolean
      responses:
        '200':
          description: success
          content:
            application/json:
              schema:
                $ref: ""#/components/schemas/{0}Response""
            text/html:
              schema:
                type: string
        default:
          description: error
          content:
            text/html:
              schema:
                type: string
"

    ''' <summary>
    ''' Holds the same operation body as SwaggerEndpointTemplate, cut right after the form path
    ''' "url: {5}/form". Text joined between this constant and SwaggerEndpointTemplateGetOrPostEnd
    ''' therefore becomes part of the form route name.
    ''' </summary>
    Private Const SwaggerEndpointTemplateGetOrPostStart As String = "      tags:
        - {1}
      summary: {2}
      externalDocs:
        description: |
          ### {4}.
          Formular to read the input parameter per POST [here]({5}/form?workflow=Parameter&id={0}). GET-Request to read the input parameter [here]({5}/Parameter?id={0}).
        url: {5}/form"

    Private Const SwaggerEndpointTemplateGetOrPostEnd As String = "?workflow={0}
      parameters:
{3}        - in: query
          name: json
          description: type of response
          schema:
            type: boolean
      responses:
        '200':
          description: success
          content:
            application/json:
              schema:
                $ref: ""#/components/schemas/{0}Response""
            text/html:
              schema:
                type: string
        default:
          description: error
          content:
            text/html:
              schema:
                type: string"

    ''' <summary>
    ''' {0} is the parameter name, {1} the type from ToSwaggerType and {2} its description. The type
    ''' sits at twelve spaces, matching the continuation lines ToSwaggerType emits, so multi-line
    ''' types can be inserted unchanged.
    ''' </summary>
    Public Const SwaggerParameterTemplate As String = "        - in: query
          name: {0}
          description: {2}
          schema:
            type: {1}
"
    ''' <summary>
    ''' {0} is the endpoint key, matching the $ref "{0}Response" in the endpoint template. {1} is
    ''' the concatenated property entries.
    ''' </summary>
    Public Const SwaggerResponseSchemaTemplate As String = "    {0}Response:
      type: object
      properties:
{1}"
    ''' <summary>
    ''' Here the type sits at ten spaces, two fewer than ToSwaggerType's continuation lines.
    ''' CreateSwaggerYaml therefore removes two spaces after each line break before filling {1}.
    ''' </summary>
    Public Const SwaggerResponseSchemaPropertyTemplate As String = "        {0}:
          type: {1}
"

    ''' <summary>
    ''' Pairs positional values with the definitions in the dictionary's enumeration order, so
    ''' parameter must hold one value per definition in that same order. Only the exact type names
    ''' System.IO.Stream and System.IO.MemoryStream are converted through Html.StringToStream. Every
    ''' other value stays a string. Example: definitions {file: System.IO.Stream, name:
    ''' System.String} with ("abc", "Bob") give file as a stream built from "abc" and name as "Bob".
    ''' </summary>
    Public Function ParameterToInputs(inputsDef As Dictionary(Of String, String), ParamArray parameter() As String) As Dictionary(Of String, Object)
        Dim inputs As New Dictionary(Of String, Object)
        Dim index As Integer = 0
        For Each para As KeyValuePair(Of String, String) In inputsDef
            If "System.IO.Stream".Equals(para.Value.ToString) OrElse
                "System.IO.MemoryStream".Equals(para.Value.ToString) Then
                inputs.Add(para.Key, Html.StringToStream(parameter(index)))
            Else
                inputs.Add(para.Key, parameter(index))
            End If
            index += 1
        Next
        Return inputs
    End Function

    ''' <summary>
    ''' An exact match is tried first. Otherwise the first key in enumeration order that is equal
    ''' ignoring case is returned, or Nothing if none exists. Example: definition "OrderId" with
    ''' input key "orderid" returns "orderid", so callers read the value under the caller's
    ''' spelling.
    ''' </summary>
    Private Function GetCaseInsensitivKey(originalKey As String, inputs As Dictionary(Of String, Object)) As String
        If inputs.ContainsKey(originalKey) Then
            Return originalKey
        Else
            For Each key As String In inputs.Keys
                If key.ToLower.Equals(originalKey.ToLower) Then
                    Return key
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Produces one entry per definition, keyed by the definition's spelling, whether or not the
    ''' input was supplied. Missing inputs get a type default: Date.MinValue, False, 0, an empty
    ''' MemoryStream, an empty array, or Nothing.
    ''' </summary>
    Public Function CastInputs(inputsDef As Dictionary(Of String, String), inputs As Dictionary(Of String, Object), Optional values As Dictionary(Of String, Object) = Nothing) As Dictionary(Of String, Object)
        Dim parameter As New Dictionary(Of String, Object)

        ' Preset values are written into the caller's inputs dictionary itself. A preset replaces
        ' an input only when that input is absent, Nothing or empty, so request values take
        ' precedence.
        If values IsNot Nothing Then
            For Each item As KeyValuePair(Of String, Object) In values
                If Not inputs.ContainsKey(item.Key) Then
                    inputs.Add(item.Key, item.Value)
                ElseIf inputs(item.Key) Is Nothing OrElse String.IsNullOrEmpty(inputs(item.Key).ToString) Then
                    inputs(item.Key) = item.Value
                End If
            Next
        End If

        For Each para As KeyValuePair(Of String, String) In inputsDef


            Dim ikey As String = GetCaseInsensitivKey(para.Key, inputs)
            ' Branch order matters. "Int" is tested with Contains, so any type name containing it,
            ' such as Int64, goes to the Int branch, where Int64 is parsed as Long.
            If para.Value.EndsWith("Date") OrElse para.Value.EndsWith("Time") Then
                ' type DateTime
                If ikey Is Nothing OrElse String.IsNullOrEmpty(inputs(ikey).ToString) Then
                    parameter.Add(para.Key, Date.MinValue)
                Else
                    parameter.Add(para.Key, Date.Parse(inputs(ikey).ToString))
                End If
            ElseIf para.Value.EndsWith("Boolean") Then
                ' type Boolean
                If ikey Is Nothing OrElse inputs(ikey) Is Nothing Then
                    parameter.Add(para.Key, False)
                Else
                    ' Boolean.Parse accepts only true or false, ignoring case and surrounding
                    ' whitespace. Other text makes it throw.
                    parameter.Add(para.Key, Boolean.Parse(inputs(ikey).ToString))
                End If
            ElseIf para.Value.Contains("Int") Then
                ' type Integer
                If ikey Is Nothing OrElse String.IsNullOrEmpty(inputs(ikey).ToString) Then
                    parameter.Add(para.Key, If(para.Value.Contains("Int64"), CObj(0L), CObj(0)))
                Else
                    parameter.Add(para.Key, If(para.Value.Contains("Int64"), CObj(Long.Parse(inputs(ikey).ToString)), CObj(Integer.Parse(inputs(ikey).ToString))))
                End If
            ElseIf para.Value.EndsWith("Stream") Then
                ' type stream
                If ikey Is Nothing Then
                    parameter.Add(para.Key, New MemoryStream())
                Else
                    ' A string is first treated as Base64, so binary uploads arrive as their
                    ' decoded bytes. Text that is not valid Base64 makes FromBase64String throw,
                    ' and the raw text is then handed to Html.StringToStream instead.
                    If inputs(ikey).GetType Is GetType(System.String) Then
                        Try
                            Dim buffer() As Byte = Global.System.Convert.FromBase64String(inputs(ikey).ToString)
                            parameter.Add(para.Key, New MemoryStream(buffer))
                        Catch ex As Exception
                            parameter.Add(para.Key, Html.StringToStream(inputs(ikey)))
                        End Try
                    Else
                        ' A non-string value must already be a MemoryStream for this cast to
                        ' succeed.
                        parameter.Add(para.Key, CType(inputs(ikey), MemoryStream))
                    End If
                End If
            ElseIf para.Value.EndsWith("String[]") Then
                ' type String array
                If ikey Is Nothing OrElse String.IsNullOrEmpty(inputs(ikey).ToString) Then
                    parameter.Add(para.Key, New String() {})
                ElseIf IsArray(inputs(ikey)) Then
                    parameter.Add(para.Key, inputs(ikey))
                Else
                    parameter.Add(para.Key, New String() {inputs(ikey).ToString})
                End If
            ElseIf ikey Is Nothing Then
                ' type object or string
                parameter.Add(para.Key, Nothing)
            Else
                ' type object or string
                parameter.Add(para.Key, inputs(ikey).ToString)
            End If
        Next
        Return parameter
    End Function

    ''' <summary>
    ''' Reads PARAMNAME, PARAMTYPE and VALUE from each row and skips rows with a blank name. Rows
    ''' without a value are always returned as open parameters. Rows with a preset value are
    ''' included, with the value copied into values, only when values is supplied. The two results
    ''' match the inputsDef and values arguments of CastInputs. A repeated parameter name makes
    ''' Dictionary.Add throw.
    ''' </summary>
    Public Function TableToParamInfo(table As DataTable,
                                      ByRef ficontexts As Dictionary(Of String, String),
                          Optional ByRef values As Dictionary(Of String, Object) = Nothing) As Dictionary(Of String, String)
        Dim paramInfo As New Dictionary(Of String, String)
        For Each row As Global.System.Data.DataRow In table.Rows
            Dim paramName As String = row("PARAMNAME").ToString
            Dim type As String = row("PARAMTYPE").ToString
            If Not String.IsNullOrWhiteSpace(paramName) Then
                Dim value As String = CommonFunctions.NVL(row, "VALUE", Nothing)
                If value Is Nothing OrElse String.IsNullOrEmpty(value.ToString) Then
                    paramInfo.Add(paramName, type)
                Else
                    If values IsNot Nothing Then
                        paramInfo.Add(paramName, type)
                        values.Add(paramName, value)
                    End If
                End If

                If ficontexts IsNot Nothing Then
                    ' The FICONTEXT table of the same DataSet is matched against the row's first
                    ' column. Single() throws if more than one context row refers to it, and rows
                    ' with no match are left out of ficontexts.
                    Dim fictrows As Global.System.Data.DataRow() = table.DataSet.Tables("FICONTEXT").Select("REFPKEY='" & row(0) & "'")
                    If fictrows.Length > 0 Then
                        ficontexts.Add(paramName, fictrows.Single()("VALUEDB").ToString)
                    End If
                End If
            End If
        Next
        Return paramInfo
    End Function


    ''' <summary>
    ''' Flattens a possibly nested dictionary into display lines. A nested dictionary adds a marker
    ''' line with its key in triple parentheses, followed by its own lines. Example: {a: 1, b: {c:
    ''' 2}} gives "a: 1", "(((b)))", "c: 2". A null or empty dictionary, at any nesting level,
    ''' yields one placeholder line.
    ''' </summary>
    Public Function DictionaryToList(dict As IDictionary, Optional includeKeys As Boolean = True) As List(Of String)
        Dim info As New List(Of String)
        If dict Is Nothing OrElse dict.Count = 0 Then
            info.Add("Keine Angaben!")
        Else
            For Each key As Object In dict.Keys
                If TypeOf dict(key) Is IDictionary Then
                    If includeKeys Then info.Add("(((" & key.ToString & ")))")
                    info.AddRange(DictionaryToList(dict(key), includeKeys))
                ElseIf TypeOf dict(key) Is IList Then
                    If includeKeys Then
                        info.Add(key.ToString & ": " & String.Join(", ", dict(key)))
                    Else
                        info.Add(String.Join(", ", dict(key)))
                    End If
                Else
                    If includeKeys Then
                        info.Add(key.ToString & ": " & dict(key)?.ToString)
                    Else
                        info.Add(dict(key).ToString)
                    End If

                End If
            Next
        End If
        Return info
    End Function

    ''' <summary>
    ''' Works like DictionaryToList but returns pairs and omits markers, so nested entries are
    ''' spliced in flat. Only scalar entries have underscores in their keys replaced with spaces, so
    ''' "Order_Nr" becomes "Order Nr". A null or empty dictionary gives one pair keyed "Info".
    ''' </summary>
    Public Function DictionaryToKeyValuePairs(dict As IDictionary) As KeyValuePair(Of String, String)()
        Dim infos As New List(Of KeyValuePair(Of String, String))
        If dict Is Nothing OrElse dict.Count = 0 Then
            infos.Add(New KeyValuePair(Of String, String)("Info", "Keine Angaben!"))
        Else
            For Each key As Object In dict.Keys
                If TypeOf dict(key) Is IDictionary Then
                    For Each item In DictionaryToKeyValuePairs(dict(key))
                        infos.Add(item)
                    Next
                ElseIf TypeOf dict(key) Is IList Then
                    infos.Add(New KeyValuePair(Of String, String)(key, String.Join(", ", dict(key))))
                Else
                    infos.Add(New KeyValuePair(Of String, String)(key.ToString().Replace("_", " "), dict(key)))
                End If
            Next
        End If
        Return infos.ToArray
    End Function

    ''' <summary>
    ''' Each key is a workflow DataSet whose WOFL row supplies the tag, and its list holds the
    ''' wrapper DataSets, each of which becomes one path and one response schema. A wrapper is
    ''' documented only if its qualified activity name links to an activity row of that workflow.
    ''' </summary>
    Public Function CreateSwaggerYaml(url As String, data As Dictionary(Of DataSet, List(Of DataSet))) As String
        ' data maps WOFL(Key) to WRAPWOFL(Items)
        Dim paths As New StringBuilder
        Dim schemas As New StringBuilder
        Dim tags As New List(Of String)

        For Each wofl As DataSet In data.Keys
            Dim prgid As String = wofl.Tables("WOFL").Rows(0)("PKEY")
            tags.Add(prgid & " (" & CommonFunctions.NVL(wofl.Tables("WOFL").Rows(0), "BEZEICHNUNG", Nothing) & ")")

            For Each wrapwofl As DataSet In data(wofl)

                Dim pkey As String = wrapwofl.Tables("WRAPWOFL").Rows(0)("PKEY")
                Dim qname As String = wrapwofl.Tables("activityqualifiedname").Rows(0)("VALUEDB")
                ' The DataTable expression matches activity rows whose id appears in qname as
                ' "prgid.activityid,". Example: with prgid "P1", qname "X.P1.A7,Y" matches
                ' activityid "A7". Single() requires exactly one match.
                Dim workflowRows As Global.System.Data.DataRow() = wofl.Tables("WOFLST02").Select(String.Format("'{0}' like '%{1}.' + activityid + ',%'", qname, prgid))
                ' only add to yaml if linked with a workflow
                If workflowRows Is Nothing OrElse workflowRows.Count() = 0 Then
                    Continue For ' skip wrapwofl that are not linked in woflst02 (workflow)
                End If
                Dim activityRow As Global.System.Data.DataRow = workflowRows.Single()

                Dim summary As String = activityRow("activitydesc")

                Dim parameters As New StringBuilder
                ' Only parameters without a preset value, in idx order, become query parameters,
                ' mirroring how TableToParamInfo treats preset rows as already filled. Each one
                ' must have exactly one FICONTEXT row, or Single() throws.
                Dim wrapwoflst01Rows As Global.System.Data.DataRow() = wrapwofl.Tables("WRAPWOFLST01").Select("value is null", "idx")
                For Each wrapwoflst01 As Global.System.Data.DataRow In wrapwoflst01Rows
                    Dim type As String = ToSwaggerType(wrapwoflst01("paramtype"))
                    Dim fictxtRow As Global.System.Data.DataRow = wrapwofl.Tables("FICONTEXT").Select($"refpkey='{wrapwoflst01("PKEY")}'").Single()
                    Dim valueDB As String = CommonFunctions.NVL(fictxtRow, "VALUEDB", Nothing)
                    Dim value As String = CommonFunctions.NVL(fictxtRow, "VALUE", Nothing)
                    ' With no context the description states the original .NET type. Otherwise it
                    ' links the context to the Fieldinfo page and quotes its value.
                    Dim pType As String = If(String.IsNullOrEmpty(valueDB), "Original type " & wrapwoflst01("paramtype"), $"Context [{valueDB}]({url}/Fieldinfo?context={valueDB}) ""{value}""")

                    parameters.AppendFormat(SwaggerParameterTemplate, wrapwoflst01("paramname"), type, pType)
                Next

                paths.AppendFormat(SwaggerEndpointTemplate, pkey, prgid, wrapwofl.Tables("WRAPWOFL").Rows(0)("Bezeichnung"), parameters.ToString, summary, url)


                Dim activity As String = activityRow("activity")
                Dim outProps As Dictionary(Of String, String) = ReadOutputParameterFromActivity(activity)
                Dim schemaProperties As New StringBuilder
                For Each outProp In outProps
                    ' Removing two spaces after each line break shifts ToSwaggerType's
                    ' twelve-space continuation lines to the ten-space depth of the property
                    ' template. Example: "string", newline and twelve spaces, "format: binary"
                    ' ends up with format at ten spaces.
                    schemaProperties.AppendFormat(SwaggerResponseSchemaPropertyTemplate, outProp.Key, outProp.Value.Replace(vbLf & "  ", vbLf))
                Next
                schemas.AppendFormat(SwaggerResponseSchemaTemplate, pkey, schemaProperties.ToString)
            Next
        Next

        Return String.Format(SwaggerApiTemplate, url, String.Join(", ", tags), paths.ToString, schemas.ToString)
    End Function

    ''' <summary>
    ''' Order decides overlapping names: Dictionary is tested before String, so Dictionary(Of
    ''' String, String) maps to object, and unknown types also map to object. The array check runs
    ''' last and wraps the element type. Example: System.String[] becomes array with items of type
    ''' string, and List(Of Int32) becomes array with items of type integer. Continuation lines use
    ''' twelve-space indents to fit the parameter template.
    ''' </summary>
    Public Function ToSwaggerType(type As String) As String
        Dim swaggerType As String
        If type.Contains("Dictionary") Then
            swaggerType = "object"
        ElseIf type.Contains("String") Then
            swaggerType = "string"
        ElseIf type.Contains("Stream") Then
            swaggerType = "string
            format: binary"
        ElseIf type.Contains("Date") Then
            swaggerType = "string
            format: date-time"
        ElseIf type.Contains("Float") OrElse type.Contains("Double") Then
            swaggerType = "number"
        ElseIf type.Contains("Int") OrElse type.Contains("Long") Then
            swaggerType = "integer"
        ElseIf type.Contains("Bool") Then
            swaggerType = "boolean"
        Else
            swaggerType = "object"
        End If
        If type.EndsWith("[]") OrElse type.Contains("List") Then
            swaggerType = "array
            items: 
              type: " & swaggerType
        End If
        Return swaggerType
    End Function

    ''' <summary>
    ''' Parses workflow XAML and takes the x:Property children of the first x:Members element,
    ''' matched by the literal prefix x. At least one such element must exist. Only properties typed
    ''' OutArgument(...) or InOutArgument... are returned, so input arguments never appear in
    ''' response schemas. A repeated property name makes Dictionary.Add throw.
    ''' </summary>
    Public Function ReadOutputParameterFromActivity(activityXml As String) As Dictionary(Of String, String)
        Dim out As New Dictionary(Of String, String)
        Dim doc As New XmlDocument()
        doc.LoadXml(activityXml)
        For Each xMember As XmlNode In doc.GetElementsByTagName("x:Members")(0).ChildNodes
            If "x:Property".Equals(xMember.Name) Then
                Dim name As String = Nothing
                Dim type As String = Nothing
                For Each att As XmlAttribute In xMember.Attributes
                    If "Name".Equals(att.Name) Then
                        name = att.Value
                    ElseIf "Type".Equals(att.Name) Then
                        If att.Value.StartsWith("OutArgument(") OrElse att.Value.StartsWith("InOutArgument") Then
                            ' Trimming the closing parentheses leaves text such as
                            ' "OutArgument(x:String". ToSwaggerType only searches for substrings,
                            ' so that text still maps to string.
                            type = ToSwaggerType(att.Value.Trim(")"c))
                        End If
                    End If
                    ' The check runs after every attribute, so Name and Type are paired whichever
                    ' order they appear in.
                    If name IsNot Nothing AndAlso type IsNot Nothing Then
                        out.Add(name, type)
                        Exit For
                    End If
                Next
            End If
        Next
        Return out
    End Function

End Module
End Namespace
