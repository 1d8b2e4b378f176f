Option Explicit On
Option Strict On

Namespace P6.K024
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Eleven columns take the values 0 to 10. An insertion shifts every later value.
    ''' </summary>
    [default] = -1
    K024_AKTIONBER
    K024_BEFCODEEL
    K024_BSTEXT
    K024_FRNDSLBER
    K024_FZDIFFEINHBER
    K024_FZDIFFIDBER
    K024_LRNDSLBER
    K024_LZDIFFEINHBER
    K024_LZDIFFIDBER
    K024_REAKTBER
    ''' <summary>
    ''' This member is 10.
    ''' </summary>
    K024_VID
End Enum
End Namespace
