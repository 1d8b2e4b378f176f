Option Explicit On
Option Strict On

Namespace P6.BWAVPOS
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The brackets are needed because Default is a Visual Basic keyword. Starting at -1 makes
    ''' BWAV_FORMBRIEF 0.
    ''' </summary>
    [default] = -1
    BWAV_FORMBRIEF
    BWAV_RT_SKTLIMITZUOKTONRBER
    BWAV_RT_SKTLIOHNEZUOKTONRBER
End Enum
End Namespace
