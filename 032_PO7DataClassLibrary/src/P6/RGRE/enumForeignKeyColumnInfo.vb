Option Explicit On
Option Strict On

Namespace P6.RGRE
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The eight columns take 0 to 7. New members added at the end leave existing values unchanged.
    ''' </summary>
    [default] = -1
    RGRE_BEFEHLSCODEBER
    RGRE_BUCHTYP
    RGRE_FORMBRIEF
    RGRE_RABTXBS
    RGRE_SAMGEBONRBER
    RGRE_SEKTXTAUFBBER
    RGRE_SLWORTPARBER
    RGRE_UEBERTRPAR
End Enum
End Namespace
