Imports System.Xml

Namespace ContextSpecific
''' <summary>
''' Column and parameter names for list definitions; nested classes group them by table and by list
''' field.
''' </summary>
Public Class List
#Region "Common list constants"
  ''' <summary>
  ''' const or param name of the listcontext. Use ParamValues.Context for concret values
  ''' </summary>
  ''' <remarks>In ListAdmin the column LCNT contains list context values.</remarks>
  Public Const csColContext As String = "CONTEXT"

  ''' <summary>
  ''' const or param name of the table selectors. Use ParamValues.TableSelectors for concret values
  ''' </summary>
  ''' <remarks>In ListAdmin the column releates to LTBS contains table selectors.</remarks>
  Public Const csColTableSelectors As String = "TABLESELECTORS"

  ''' <summary>
  ''' const or param name of the preconditions. Use ParamValues.PreCondition for concret values
  ''' </summary>
  ''' <remarks>In ListAdmin the column releates to LPCO contains preconditions.</remarks>
  Public Const csColPreCondition As String = "PRECONDITION"


  Public Const csColValueListCondition As String = "VALUELISTCONDITION"

#End Region

#Region "ST01 common"
  Public Class ST01
    ''' <summary>
    ''' const or param name of the caption. 
    ''' </summary>
    ''' <remarks>In ListAdmin it is a relation table LCPT to the table TX, use LCPT to store the reference.</remarks>
    Public Const csColCaption As String = "CAPTION"

    ''' <summary>
    ''' Same value as ListAdmin.ST01.csColLFLDPKEY. Cmis.ST01 uses "LFLDKEY" for its list field key
    ''' instead.
    ''' </summary>
    Public Const csColLFLDPKEY As String = "LFLDPKEY"

    ''' <summary>
    ''' Contains listfield parameters as XML string 
    ''' </summary>
    ''' <remarks>XML string looks like &lt;main&gt;&lt;item&gt;&lt;Identifier&gt;&lt;/Identifier&gt;&lt;Value/&gt;&lt;/item&gt;&lt;/main&gt;</remarks>
    ''' <example lang="XML">
    ''' &lt;main&gt;
    '''   &lt;item&gt;
    '''     &lt;Identifier&gt;Param1&lt;/Identifier&gt;
    '''     &lt;Value&gt;ParamValue1&lt;/Value&gt;
    '''   &lt;/item&gt;
    '''  &lt;item&gt;
    '''     &lt;Identifier&gt;Param2&lt;/Identifier&gt;
    '''     &lt;Value&gt;ParamValue2&lt;/Value&gt;
    '''   &lt;/item&gt;
    ''' &lt;/main&gt;
    ''' </example>
    Public Const csColLFLDPARAMS As String = "LFLDPARAMS"

    Public Const csColFunction As String = "FUNCTION"

    ''' <summary>
    ''' Identify the field visibility
    ''' </summary>
    Public Const csColHidden As String = "HIDDEN"

    ''' <summary>
    ''' Ordering direction
    ''' </summary>
    Public Const csColOrderDirection As String = "ORDERDIRECTION"

    ''' <summary>
    ''' Index-Number of the table selector
    ''' </summary>
    ''' <remarks>Suitable for selects</remarks>
    Public Shared TableSelectorRegEx As New Text.RegularExpressions.Regex("TS\d*", Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline)

    ''' <summary>
    ''' Column name of the sequence of columns
    ''' </summary>
    Public Const csColOrderIndex As String = "ORDERIDX"
  End Class
#End Region


  Public Class Specifics
    ''' <summary>
    ''' Declared without As, this constant's type is inferred as String from the literal; "Temp_"
    ''' &amp; 5 gives "Temp_5".
    ''' </summary>
    Public Const csTempPkeyPrefix = "Temp_"
  End Class

#Region "Generic listfields"
  Public Class GenericListFields
    ''' <summary>
    ''' Creates XML-param string based on the parameters coming over a dictionary
    ''' </summary>
    ''' <param name="params">Dictionary with param names and values</param>
    ''' <returns>XMl-param string</returns>
    Public Shared Function CreateLfldParams(params As Dictionary(Of String, String)) As String
      ' Builds the XML shown for ST01.csColLFLDPARAMS, with one item per entry.
      ' {"FieldName","Name"} gives
      ' <main><item><Identifier>FieldName</Identifier><Value>Name</Value></item></main>. An empty
      ' dictionary gives <main />, and Nothing throws on the For Each.
      Dim resultDoc As New XmlDocument()
      resultDoc.LoadXml("<main />")
      ' Items follow the dictionary's enumeration order, which Dictionary does not guarantee to
      ' match insertion order.
      For Each param As KeyValuePair(Of String, String) In params
        ' FirstChild is the main element only because the loaded text has no declaration or
        ' comment in front of it.
        Dim item As XmlNode = resultDoc.FirstChild.AppendChild(resultDoc.CreateElement("item"))
        ' Setting InnerText escapes characters such as < and &, so keys and values stay plain
        ' text.
        item.AppendChild(resultDoc.CreateElement("Identifier")).InnerText = param.Key
        item.AppendChild(resultDoc.CreateElement("Value")).InnerText = param.Value
        item = Nothing
      Next
      ' Only the root element is serialized, so no XML declaration is included.
      Return resultDoc.FirstChild.OuterXml
    End Function

#Region "GenericId"
    ''' <summary>
    ''' Each generic list field pairs an id with a Parameters class. "TS0" matches
    ''' ST01.TableSelectorRegEx.
    ''' </summary>
    Public Class GenericId
      Public Const csId As String = "02300"
      Public Class Parameters
        Public Const csTableSelector As String = "TS0"
      End Class
    End Class
#End Region

#Region "GenericDescription"
    Public Class GenericDescription
      Public Const csId As String = "02299"
      Public Class Parameters
        Public Const csTableSelector As String = "TS0"
      End Class
    End Class
#End Region

#Region "GenericCreated"
    Public Class GenericCreated
      Public Const csId As String = "a518f0c4da6944f79af6f979d997e00a"
      Public Class Parameters
        Public Const csTableSelector As String = "TS0"
      End Class
    End Class
#End Region

#Region "GenericCreatedBy"
    Public Class GenericCreatedBy
      Public Const csId As String = "aa812bc23cb24fc097a1486be3101bbd"
      Public Class Parameters
        Public Const csTableSelector As String = "TS0"
      End Class
    End Class
#End Region

#Region "GenericModified"
    Public Class GenericModified
      Public Const csId As String = "1d34d31365264488a5504d395a5215c4"
      Public Class Parameters
        Public Const csTableSelector As String = "TS0"
      End Class
    End Class
#End Region

#Region "GenericModifiedBy"
    Public Class GenericModifiedBy
      Public Const csId As String = "b02d93c69963438aa471761a4aaaf403"
      Public Class Parameters
        Public Const csTableSelector As String = "TS0"
      End Class
    End Class
#End Region

#Region "GenericListField"
    Public Class GenericListField
      ''' <summary>
      ''' csIdSimple below differs from this id only in its last character, so swapping the two
      ''' still compiles.
      ''' </summary>
      Public Const csId As String = "37a72c2f1bbe45eca9668ebc86bac52a"
      ''' <summary>
      ''' Id to verify the generic listfield name at least. This field is fix.
      ''' </summary>
      Public Const csIdSimple As String = "37a72c2f1bbe45eca9668ebc86bac52b"

      Public Class Parameters
        Public Const csTableSelector As String = "TS0"
        ''' <summary>
        ''' Name of the field for which the generic listfield is instanciate
        ''' </summary>
        Public Const csFieldName As String = "FieldName"
      End Class
    End Class
#End Region

#Region "GenericListFieldFI"
    ''' <summary>
    ''' generischer FI-Listenfeld
    ''' </summary>
    Public Class GenericListFieldFI
      ''' <summary>
      ''' generischer FI-Listenfeld
      ''' </summary>
      Public Const csId As String = "02301-FI"
      ''' <summary>
      ''' Besides the table selector and field name, the FI field takes a context, a query mode and
      ''' a condition parameter.
      ''' </summary>
      Public Class Parameters
        ''' <summary>
        ''' Table selector
        ''' </summary>
        Public Const csTableSelector As String = "TS0"
        ''' <summary>
        ''' name of the listfeld
        ''' </summary>
        Public Const csFieldName As String = "FieldName"
        ''' <summary>
        '''FI-Context
        ''' </summary>
        Public Const csFIContext As String = "FIContext"
        '''<summary>
        '''FIQueryMode
        '''</summary>
        Public Const csQMode As String = "FIQMode"
        ''' <summary>
        ''' Condition Parameter
        ''' </summary>
        ''' <remarks>The Condition Parameter will be used to correct the FI selection. </remarks>
        Public Const csInfoCondParam As String = "FICondParam"

      End Class
    End Class
#End Region

#Region "GenericRefPKey"
    Public Class GenericRefPKey
      Public Const csId As String = "02415"
      Public Class Parameters
        Public Const csTableSelector As String = "TS0"
      End Class
    End Class
#End Region

#Region "GenericString"
    ''' <summary>
    ''' Unlike the others, this field takes a Constant parameter and no table selector.
    ''' </summary>
    Public Class GenericString
      Public Const csId As String = "187425b99cf54aae9b85c4d0d2a33653"
      Public Class Parameters
        Public Const csConstant As String = "Constant"
      End Class
    End Class
#End Region

#Region "Generic Person Functon 03 "
    Public Class GenericPersFktCAS02
      Public Const csId As String = "865e7d5e8769490fa6deb16c535ff37f"
      Public Class Parameters
        Public Const csPersFkt As String = "PersFkt"
      End Class
    End Class


    ''' <summary>
    ''' Shares the parameter name PersFkt with GenericPersFktCAS02 but has its own id.
    ''' </summary>
    Public Class GenericPersFktTODO03
      Public Const csId As String = "1fe7942e1b26480088200cd114cd2c55"
      Public Class Parameters
        Public Const csPersFkt As String = "PersFkt"
      End Class
    End Class
#End Region

  End Class
#End Region

#Region "SpecificListFields"
  Public Class SpecificListFields
    Public Class P6Adrs
      Public Const csEmail As String = "1d0d36bcc6f04bd38d2f9bea024a0ef7"
      ''' <summary>
      ''' Differs from csEmail only in its last character.
      ''' </summary>
      Public Const csEmailAutoSuggestService As String = "1d0d36bcc6f04bd38d2f9bea024a0ef8"
    End Class

    Public Class POAkte
      Public Const csLand As String = "02596"
    End Class
  End Class
#End Region

#Region "P6 Spezifische Listfield Keys"
  Public Class SpecificListKeys
    Public Class P6Akte
      Public Const csThesauren As String = "INFI001P6.K183"
    End Class
  End Class
#End Region

End Class
End Namespace
