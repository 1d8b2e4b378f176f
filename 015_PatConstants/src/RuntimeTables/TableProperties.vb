' Holds the string keys that name table-level settings. Most values are mixed-case words, a few
' are lowercase or camelCase, and two are opaque literals. The value, not the member name, is the
' key, and several values do not match their member names. Look keys up through these constants.
Namespace RuntimeTables
    Public Class TableProperties
        Public Const csTabPropConstraintsApplied As String = "ConstraintsApplied"
        Public Const csTabPropTableIdentifier As String = "TableIdentifier"
        Public Const csTabPropAddCopyToDocument As String = "AddCopyToDocument"
        Public Const csTabPropFeGruBer As String = "FeGruBer"
        ''' <summary>
        ''' The key text is "Bezeichnung", not the member name.
        ''' </summary>
        Public Const csTabPropDescription As String = "Bezeichnung"
        Public Const csTabPropFiInsertMode As String = "FiInsertMode"
        Public Const csTabPropContainsMULColumns As String = "ContainsMULColumns"
        Public Const csTabPropCompositeListTable As String = "CompositeListTable"
        Public Const csTabPropListPKey As String = "ListPKey"
        ''' <summary>
        ''' This has the same text as ColumnProperties.csColPropColorDef, so the key alone does not
        ''' show whether a setting came from a table or a column.
        ''' </summary>
        Public Const csTabPropColorDef As String = "ColorDef"
        Public Const csTabPropIsEditable As String = "IsEditable"
        Public Const csTabPropAllowNewRow As String = "AllowNewRow"
        Public Const csTabPropNewRowPattern As String = "NewRowPattern"
        ''' <summary>
        ''' The values of this key and csTabPropQuickView ("QuckView") do not follow their member
        ''' names.
        ''' </summary>
        Public Const csContextDescription As String = "GalbetoDesc"
        Public Const csTabPropQuickView As String = "QuckView"
        Public Const csTabPropListTable As String = "ListTable"
        Public Const csTabPropFilterTable As String = "FilterTable"
        Public Const csTabPropOriginalTabName As String = "OriginalTabname"
        Public Const csTabPropContext As String = "Context"
        Public Const csWoflExtension As String = "Wofl"
        Public Const csIsHistoryGalbetoRelevant As String = "IsHistoryGalbetoRelevant"
        Public Const csTabPropLockOpenRecord As String = "LockOpenRecord"


        Public Const csTabPropAPDFDefinition As String = "APDFDefinition"
        Public Const csTabPropAPDFList As String = "APDFList"
        Public Const csTabPropAPDFListDirect As String = "APDFListDirect"

        ''' <summary>
        ''' This key and csTabPropAllowTemporaryTables are opaque literals unrelated to their member
        ''' names, so copy the constant, never the text.
        ''' </summary>
        Public Const csTabPropRowCollection As String = "22a4570c-8ce1-49b2-bda1-23e027f87364"

        ''' <summary>
        ''' standardpkey and menuitem are all lowercase, unlike the keys around them.
        ''' </summary>
        Public Const csTabPropStandardPkey As String = "standardpkey"
        Public Const csTabPropMenuItem As String = "menuitem"

        Public Const csTabRowCount As String = "RowCount"
        Public Const csTabPropAllowTemporaryTables As String = "181b04b2a5e94bb88d1bca59e3299dc9"
        Public Const csTabTransId As String = "TransId"
        Public Const csTabPropRgAnt101Sav As String = "RgAnt101Sav"

        ''' <summary>
        ''' The value "suppressSync" is camelCase and shorter than the member name.
        ''' </summary>
        Public Const csSuppressSynchronization As String = "suppressSync"
        Public Const csCulture As String = "Culture"

        '-> See CaSu Subform Prtbr (FileOpen)
        Public Const csTabPropSQLText As String = "SQLText"
        'Laufzeit der DB-Abfrage in Millisekunden
        Public Const csTabPropDbExecuteTime As String = "DbQueryExecuteTime"

        ''' <summary>
        ''' This shares the CodeGen_ prefix with
        ''' ColumnProperties.csTabPropCodeGenerator_ValueFormat.
        ''' </summary>
        Public Const csTabPropCodeGenerator_IgnoreDefaultProperties As String = "CodeGen_IgnoreDefProps"
    End Class
End Namespace
