Option Explicit On
Option Strict On

Namespace P6.DOCL
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Values follow position: DOCL_CASCPKEY is 0 and DOCLST01ST01_PATH is 6.
    ''' </summary>
    [default] = -1
    DOCL_CASCPKEY
    DOCL_REFCONTEXT
    DOCL_REFTRAIT
    DOCLST01_CASCID
    DOCLST01_REFID
    DOCLST01_REFVZELID
    DOCLST01ST01_PATH
End Enum
End Namespace
