' Assigns each listed column name an Integer counting up from zero in declaration order; the
' bracketed Default, -1, equals no column.
Namespace PO.XDOC

    ''' <summary>
    ''' Defnitions of table fields (columns) in code
    ''' </summary>
    Public Enum enumForeignKeyColumnInfo
        [default] = -1
        XDOC_CATEGORY
        XDOC_DATASOURCE
        XDOC_DOCTYPE
        XDOC_LAN
        XDOC_LAND
        XDOC_ORIGIN
        XDOC_PASSAGES
        XDOC_PATTERNPKEY
        XDOC_S564PKEY
        XDOC_SCOPE
        XDOC_STATE
        XDOC_STATEUSER
        XDOC_STORAGE
        XDOCST02_REFCONTEXT
        XDOCST02_REFID
        XDOCST03_TXTID
        XDOCST04_COMBOBOXDEF
        XDOCST04_COMBOVARFIELD
        ''' <summary>
        ''' Here the value is 18; inserting a member above shifts it.
        ''' </summary>
        XDOCST05_TOPICID

    End Enum

End Namespace
