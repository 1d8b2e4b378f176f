' Assigns each listed column name an Integer counting from zero in declaration order, with Default
' at -1 outside that range.
Namespace PS.USERPSWD

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    [Default] = -1
    USERPSWD_ADRSID
    USERPSWD_CNSTPROFILEBER
    USERPSWD_EXCLCNSTPROFILEBER
    USERPSWD_FNCTPROFILEIDBER
    USERPSWD_STANDORT
    ''' <summary>
    ''' Value 5, one past USERPSWD_STANDORT at 4.
    ''' </summary>
    USERPSWD_RT_SEARCHABLEBER
    USERPSWDST03_CONTEXT
    USERPSWDST03_QERYPKEY
    USERPSWDST05_VIEWCONTEXT
    USERPSWDST06_PROTOCOL
    USERPSWDST09_DOVEMASKIN
    USERPSWDST09_DOVEMASKOUT
    USERPSWDST09_PROTOKOLL
    USERPSWDST09_SENDERNAME

End Enum

End Namespace
