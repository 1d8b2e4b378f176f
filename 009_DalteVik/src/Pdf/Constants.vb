' Defines the key strings for custom document properties, each starting with
' CUSTOM_PROPERTY_PREFIX. Field keys are composite format strings: {0} is the field name and a
' fixed suffix names the attribute, while the list mapping key adds a {1} after its suffix. Submit
' keys have no placeholder and are used as they are. The separate suffix fields expose the
' attribute names on their own.
Imports System.Text.RegularExpressions

Namespace Pdf

  Public Class Constants
    Public Shared ReadOnly CUSTOM_PROPERTY_PREFIX As String = "custprops:TALDENO"
    ''' <summary>
    ''' {0} takes the field name, so String.Format(CUSTOM_PROPERTY_FIELD_WIDTH, "Amount") gives
    ''' "custprops:TALDENOAmountWidth".
    ''' </summary>
    Friend Shared ReadOnly CUSTOM_PROPERTY_PREFIX_FORMAT As String = CUSTOM_PROPERTY_PREFIX & "{0}"
    Friend Shared ReadOnly CUSTOM_PROPERTY_FIELD_WIDTH_SUFFIX As String = "Width"
    ''' <summary>
    ''' Shared ReadOnly initializers run in textual order, so each composed key must stay below the
    ''' fields it concatenates; if it moved above them, it would read Nothing and lose that part.
    ''' </summary>
    Friend Shared ReadOnly CUSTOM_PROPERTY_FIELD_WIDTH As String = CUSTOM_PROPERTY_PREFIX_FORMAT & CUSTOM_PROPERTY_FIELD_WIDTH_SUFFIX
    Friend Shared ReadOnly CUSTOM_PROPERTY_FIELD_HEIGHT_SUFFIX As String = "Height"
    Friend Shared ReadOnly CUSTOM_PROPERTY_FIELD_HEIGHT As String = CUSTOM_PROPERTY_PREFIX_FORMAT & CUSTOM_PROPERTY_FIELD_HEIGHT_SUFFIX

    Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_GROUP_SUFFIX As String = "Group"
    Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_GROUP As String = CUSTOM_PROPERTY_PREFIX_FORMAT & CUSTOM_PROPERTY_FIELD_GROUP_SUFFIX

    Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_REGPATTERN_SUFFIX As String = "RegPattern"
    Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_REGPATTERN As String = CUSTOM_PROPERTY_PREFIX_FORMAT & CUSTOM_PROPERTY_FIELD_REGPATTERN_SUFFIX
    Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_LIST_MAPPING_SUFFIX As String = "Mapping"
    ''' <summary>
    ''' With "Country" and 2, String.Format yields "custprops:TALDENOCountryMapping2".
    ''' </summary>
    Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_LIST_MAPPING As String = CUSTOM_PROPERTY_PREFIX_FORMAT & CUSTOM_PROPERTY_FIELD_LIST_MAPPING_SUFFIX & "{1}"
    Public Const CUSTOM_PROPERTY_FIELD_JAVASCRIPTACTION_SUFFIX As String = "JavaScriptAction"
    Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_JAVASCRIPTACTION As String = CUSTOM_PROPERTY_PREFIX_FORMAT & CUSTOM_PROPERTY_FIELD_JAVASCRIPTACTION_SUFFIX
    Public Const CUSTOM_PROPERTY_FIELD_JAVASCRIPTACTIONTARGET_SUFFIX As String = "JavaScriptActionTarget"
    Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_JAVASCRIPTACTIONTARGET As String = CUSTOM_PROPERTY_PREFIX_FORMAT & CUSTOM_PROPERTY_FIELD_JAVASCRIPTACTIONTARGET_SUFFIX

    ''' <summary>
    ''' These are plain keys without a placeholder, so no field name goes into them.
    ''' </summary>
    Friend Shared ReadOnly CUSTOM_PROPERTY_SUBMIT_CAPTION As String = CUSTOM_PROPERTY_PREFIX & "SubmitCaption"
    Friend Shared ReadOnly CUSTOM_PROPERTY_SUBMIT_TO As String = CUSTOM_PROPERTY_PREFIX & "SubmitTo"
    Friend Shared ReadOnly CUSTOM_PROPERTY_SUBMIT_CC As String = CUSTOM_PROPERTY_PREFIX & "SubmitCC"
    Friend Shared ReadOnly CUSTOM_PROPERTY_SUBMIT_SUBJECT As String = CUSTOM_PROPERTY_PREFIX & "SubmitSubject"
    Friend Shared ReadOnly CUSTOM_PROPERTY_SUBMIT_BODY As String = CUSTOM_PROPERTY_PREFIX & "SubmitBody"

  End Class

End Namespace
