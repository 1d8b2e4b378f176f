' Holds the string keys that name column-level settings, plus nested groups of key names for
' column functions and for a few specific tables. No logic runs here. Callers read these Const
' values, and the compiler copies each value into every caller. A changed string therefore takes
' effect only in code rebuilt against it, and anything already written under the old text stops
' matching. Member names and values often differ, and several values recur in different groups, so
' treat each constant as its own key and refer to it by the constant, not by its text.
Imports PatConstants.RuntimeTables.ColumnProperties.ColFunctions

Namespace RuntimeTables
    Public Class ColumnProperties
        Public Const csColPropDefault As String = "Default"
        Public Const csColPropListColumnIndex As String = "ListColumnIndex"
        Public Const csColPropGroupIDX As String = "ColGroupIDX"
        Public Const csColPropOrderIDX As String = "ColOrderIDX"
        Public Const csColPropOrderDirection As String = "ColOrderDirection"
        Public Const csColPropColorDef As String = "ColorDef"
        Public Const csColPropFunction As String = "ColFunction"
        Public Const csColPropHidden As String = "Hidden"
        Public Const csColPropFixed As String = "Fixed"
        Public Const csColPropColWidth As String = "ColWidth"
        Public Const csColPropCaption As String = "Caption"
        Public Const csColPropHeaderCaption As String = "HeaderCaption"
        Public Const csColPropValueList As String = "ValueList"
        Public Const csColPropPreDefined As String = "Predef"
        Public Const csColPropLfldPKey As String = "LfldPKey"
        Public Const csColPropListST01PKey As String = "ListST01PKey"
        Public Const csColPropReadOnly As String = "ReadOnly"
        Public Const csColPropOverwriteMELRIDOR As String = "OverwriteMELRIDOR"
        Public Const csColBaseColumn As String = "BaseColumn"
        Public Const csColMULId As String = "MULId"
        ''' <summary>
        ''' The value is not the member name spelled out, so search for usages by the constant
        ''' rather than by the string.
        ''' </summary>
        Public Const csColMULColumnsCnstInfo As String = "MULColumsConstraintInfo"
        Public Const csColPropIsCLOB As String = "IsCLOB"
        Public Const csColPropIsXMLType As String = "IsXMLType"
        ''' <summary>
        ''' dbDataType and dbDataLength start lowercase, unlike their neighbours, and that casing is
        ''' part of the key text.
        ''' </summary>
        Public Const csColDBDataType As String = "dbDataType"
        Public Const csColDBDataLength As String = "dbDataLength"
        Public Const csColValueFI As String = "ValueFI"
        Public Const csColValueQMode As String = "ValueQMode"
        Public Const csColValueFIChasHumanReadableKey As String = "ValueFIChasHumanReadableKey"
        Public Const csColLFLD4ValueDB As String = "LFLD4ValueDB"

        ''' <summary>
        ''' This value equals ColFunctions.csPropInfoCondParam only when case is ignored
        ''' ("InfoCondParam" against "INFOCONDPARAM"), so under a case-sensitive comparison they are
        ''' two keys.
        ''' </summary>
        Public Const csColInfoCondParam As String = "InfoCondParam"
        Public Const csColPropCommentRequirementInfos As String = "CommentRequirements"
        Public Const csColContentRestrictions As String = "ContentRestrictions"
        ''' <summary>
        ''' Despite the csTab prefix, this key sits among the column keys. TableProperties holds the
        ''' other CodeGen_ key, CodeGen_IgnoreDefProps.
        ''' </summary>
        Public Const csTabPropCodeGenerator_ValueFormat As String = "CodeGen_ValueFormat"

        ''' <summary>
        ''' csPropDesc has the same text, "DESC", as ColFunctions.csPropDescription, so a stored
        ''' "DESC" alone does not show which of the two was meant.
        ''' </summary>
        Public Class QMode
            Public Const csPropInfi As String = "INFI"
            Public Const csPropDesc As String = "DESC"
        End Class

        ''' <summary>
        ''' ColFunctions gathers uppercase function property names, and its nested classes keep
        ''' their member names apart even where values repeat across groups.
        ''' </summary>
        Public Class ColFunctions
            Public Const csPropKey = "KEY"
            Public Const csPropDescription As String = "DESC"
            Public Const csPropDescriptionBackward As String = "DESCBW"
            Public Const csPropContext As String = "CONTEXT"
            Public Const csPropInfoCondParam As String = "INFOCONDPARAM"
            Public Const csPropQMode As String = "QMODE"
            Public Const csPropSort As String = "SORT"
            Public Const csPropInternalRelation As String = "INTREL"
            Public Const csPropID As String = "ID"
            Public Const csPropValue As String = "VALUE"
            Public Const csPropColor As String = "COLOR"
            Public Const csPropIcon As String = "ICON"
            Public Const csPropTitle As String = "TITLE"
            Public Const csPropColumnFunction As String = "COLFNCT"
            Public Const csPropCase As String = "CASE"
            Public Const csPropRelation As String = "RELA"
            Public Const csPropRelationDescription As String = "RELADESC"
            Public Const csPropRelationDirection As String = "DIRECTION"
            ''' <summary>
            ''' This is the only camelCase value in this otherwise uppercase group, so it must be
            ''' matched exactly as written.
            ''' </summary>
            Public Const csPropAutoCmdFileOpen As String = "autoCmdFileOpen"


            Public Const csPropAFillField As String = "AFILLFIELD"
            Public Const csPropAFillValue As String = "AFILLVALUE"
            Public Const csPropDocObject As String = "DOCOBJECT"
            Public Const csPropRefKey As String = "REFKEY"

            '-> spezialisierte Eigenschaftsnamen bei Berechnungen
            Public Const csPropOp1 As String = "OP1"
            Public Const csPropOp2 As String = "OP2"
            Public Const csPropOper As String = "OPER"
            Public Const csPropOp2IsValue As String = "OP2ISVALUE"
            Public Const csPropSymbol As String = "SYMBOL"

            '-> Benötigt, falls die Operanden selbst Funktionen sind.
            Public Const csPropOp1Params As String = "OP1PARAMS"
            Public Const csPropOp2Params As String = "OP2PARAMS"
            Public Const csPropParamValue As String = "PARAMVALUE"
            Public Const csPropParamType As String = "PARAMTYPE"

            Public Const csPropIsReadOnly As String = "ISREADONLY"

            Public Const csPropDateId As String = "DATEID"
            Public Const csPropDateIdDesc As String = "DATEIDDESC"
            Public Const csPropTermType As String = "TERMTYPE"

            Public Const csPropReason As String = "REASON"
            Public Const csPropReasonDesc As String = "REASONDESC"

            ''' <summary>
            ''' OutlookAddIn uses mixed-case values, unlike the uppercase names in the enclosing
            ''' ColFunctions, so look-alike words in the two groups are different keys.
            ''' </summary>
            Public Class OutlookAddIn
                Public Const csPropPerson As String = "Person"

                ''' <summary>
                ''' Obsolete without its error flag only raises a compiler warning. The suggested
                ''' replacement is a different string ("OriginalFileName" instead of "FileName"), so
                ''' moving a caller over changes which key it reads or writes.
                ''' </summary>
                <Obsolete("jdo 05.04.2019: Use PatCostants.RuntimeTables.ColumnProperties.ColFunctions.DOVE.OriginalFileName instead!")>
                Public Const csPropFilename As String = "FileName"


                Public Const csPropCreated As String = "Created"
                Public Const csPropModified As String = "Modified"
                Public Const csPropDescFileName As String = "DescFileName"
                Public Const csPropPDFConvert As String = "PdfConvert"
                Public Const csPropDocumentDate As String = "DocumentDate"
                Public Const csPropMailFrom As String = "MailFrom"
                Public Const csPropMailTo As String = "MailTo"
                Public Const csPropCategory As String = "Category"

                ''' <summary>
                ''' This has the same text, "Type", as ADRS.csRecordType, so the key alone cannot
                ''' tell the two groups apart.
                ''' </summary>
                Public Const csPropType As String = "Type"
            End Class

            '-> K566: Produkt - Ausschluss Wörter
            Public Class K566
                Public Const csPropRegEx As String = "RegEx"
            End Class

            ''' <summary>
            ''' ADRS mixes a capitalised key ("Type") with lowercase ones ("phone", "email").
            ''' </summary>
            Public Class ADRS
                Public Const csRecordType As String = "Type"
                Public Const csPhoneNumber As String = "phone"
                Public Const csEmailAdress As String = "email"
            End Class

            ''' <summary>
            ''' DOVE holds the key named as the successor by the Obsolete notice on
            ''' OutlookAddIn.csPropFilename.
            ''' </summary>
            Public Class DOVE
                Public Const OriginalFileName As String = "OriginalFileName"
            End Class
        End Class

    End Class
End Namespace
