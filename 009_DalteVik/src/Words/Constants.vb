Imports System.Diagnostics.Eventing.Reader

Namespace Words
    ''' <summary>
    ''' Names of custom document properties; the field-specific names are composite format strings
    ''' with the field name in slot {0}.
    ''' </summary>
    Public Class Constants
        ''' <summary>
        ''' Zmodyfikowany prefiks używany przez SIP'a.
        ''' </summary>
        Friend Shared ReadOnly TALDENO_PREFIX As String = "taldeno:"


        ''' <summary>
        ''' Prefiks właściwości niestandardowych.
        ''' </summary>
        Public Shared ReadOnly CUSTOM_PROPERTY_PREFIX As String = "TALDENO"
        ''' <summary>
        ''' Shared fields are initialised in declaration order, so CUSTOM_PROPERTY_PREFIX must stay
        ''' above every field built from it. Formatting this with "Name" gives "TALDENOName"; the width
        ''' format gives "TALDENONameWidth". CUSTOM_PROPERTY_FIELD_REGPATTERN reuses this string, giving
        ''' "TALDENO{0}RegPattern".
        ''' </summary>
        Friend Shared ReadOnly CUSTOM_PROPERTY_PREFIX_FORMAT As String = String.Concat(CUSTOM_PROPERTY_PREFIX, "{0}")
        ''' <summary>
        ''' Sufiks dla właściwości szerokość.
        ''' </summary>
        Friend Shared ReadOnly CUSTOM_PROPERTY_FIELD_WIDTH_SUFFIX As String = "Width"
        ''' <summary>
        ''' Nazwa właściwości szeroość.
        ''' </summary>
        Friend Shared ReadOnly CUSTOM_PROPERTY_FIELD_WIDTH_FORMAT As String = String.Concat(CUSTOM_PROPERTY_PREFIX, "{0}", CUSTOM_PROPERTY_FIELD_WIDTH_SUFFIX)
        ''' <summary>
        ''' Sufiks dla właściwości wysokość.
        ''' </summary>
        Friend Shared ReadOnly CUSTOM_PROPERTY_FIELD_HEIGHT_SUFFIX As String = "Height"
        ''' <summary>
        ''' Nazwa właściwości wysokość.
        ''' </summary>
        Friend Shared ReadOnly CUSTOM_PROPERTY_FIELD_HEIGHT_FORMAT As String = String.Concat(CUSTOM_PROPERTY_PREFIX, "{0}", CUSTOM_PROPERTY_FIELD_HEIGHT_SUFFIX)
        ''' <summary>
        ''' Nazwa sufiksu właściwości grupy pól.
        ''' </summary>
        Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_GROUP_SUFFIX As String = "Group"
        ''' <summary>
        ''' Nazwa właściwości grupy pól.
        ''' </summary>
        Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_GROUP_FORMAT As String = String.Concat(CUSTOM_PROPERTY_PREFIX, "{0}", CUSTOM_PROPERTY_FIELD_GROUP_SUFFIX)
        ''' <summary>
        ''' Nazwa sufiksu właściwości wyrażenia regularnego.
        ''' </summary>
        Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_REGPATTERN_SUFFIX As String = "RegPattern"
        ''' <summary>
        ''' Nazwa właściwości wyrażenia regularnego.
        ''' </summary>
        Public Shared ReadOnly CUSTOM_PROPERTY_FIELD_REGPATTERN As String = String.Concat(CUSTOM_PROPERTY_PREFIX_FORMAT, CUSTOM_PROPERTY_FIELD_REGPATTERN_SUFFIX)
        ''' <summary>
        ''' Nazwa własności opisu dla przycisku podpisanie.
        ''' </summary>
        Friend Shared ReadOnly CUSTOM_PROPERTY_FINALIZE_CAPTION As String = String.Concat(CUSTOM_PROPERTY_PREFIX, "FinalizeCaption")
        ''' <summary>
        ''' Nazwa własności opisu dla przycisku przekaż do obiegu.
        ''' </summary>
        Friend Shared ReadOnly CUSTOM_PROPERTY_SUBMIT_CAPTION As String = String.Concat(CUSTOM_PROPERTY_PREFIX, "SubmitCaption")
        ''' <summary>
        ''' Nazwa własności adresata. opcje przycisku przekaż do obiegu.
        ''' </summary>
        Friend Shared ReadOnly CUSTOM_PROPERTY_SUBMIT_TO As String = String.Concat(CUSTOM_PROPERTY_PREFIX, "SubmitTo")
        ''' <summary>
        ''' Nazwa własności adresatów kopii. opcje przycisku przekaż do obiegu.
        ''' </summary>
        Friend Shared ReadOnly CUSTOM_PROPERTY_SUBMIT_CC As String = String.Concat(CUSTOM_PROPERTY_PREFIX, "SubmitCC")
        ''' <summary>
        ''' Nazwa własności tematu. opcje przycisku przekaż do obiegu.
        ''' </summary>
        Friend Shared ReadOnly CUSTOM_PROPERTY_SUBMIT_SUBJECT As String = String.Concat(CUSTOM_PROPERTY_PREFIX, "SubmitSubject")
        ''' <summary>
        ''' Nazwa własności treści wiadomości. opcje przycisku przekaż do obiegu.
        ''' </summary>
        Friend Shared ReadOnly CUSTOM_PROPERTY_SUBMIT_BODY As String = String.Concat(CUSTOM_PROPERTY_PREFIX, "SubmitBody")

    End Class
End Namespace
