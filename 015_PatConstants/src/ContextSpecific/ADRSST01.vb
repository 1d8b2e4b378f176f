' Holds the RELATION, RELATEDPKEY and RELATIONSHORTCUT column names for ADRSST01 as string
' constants.
Namespace ContextSpecific
Public Class ADRSST01

    Public Const csColRelation As String = "RELATION"
    Public Const csColRelatedPKey As String = "RELATEDPKEY"
    Public Const csColRelationShortcut As String = "RELATIONSHORTCUT"

End Class
End Namespace
