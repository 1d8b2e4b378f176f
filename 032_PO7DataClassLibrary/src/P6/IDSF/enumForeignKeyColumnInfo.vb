Option Explicit On
Option Strict On

Namespace P6.IDSF
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' The sixteen members take the values 0 through 15 in the order shown. Their positions carry
    ''' meaning, so keep the order when adding columns.
    ''' </summary>
    [default] = -1
    IDSF_DOCTYPE
    IDSF_GERARTBER
    IDSF_GERVGERICHTBER
    IDSF_GERVINSTANZBER
    IDSF_GERVKATEGORIEBER
    IDSF_GERVLDBER
    IDSF_S01TEXTIDBER
    IDSF_UZARTBER
    IDSF_UZBER
    IDSF_UZLDBER
    IDSF_VERWIDBER
    IDSF_VUZBER
    IDSF_VUZFIDBER
    IDSF_VUZLDBER
    IDSF_VUZSUBMUIDBER
    ''' <summary>
    ''' The last member is 15.
    ''' </summary>
    IDSF_VUZUIDBER
End Enum
End Namespace
