Namespace PI.IPFD
''' <summary>column info for the foreign key onto tables</summary>
Public Enum enumForeignKeyColumnInfo
    ''' <summary>
    ''' Six columns valued 0 to 5 in listed order.
    ''' </summary>
    [default] = -1
    IPFD_CANA
    IPFD_CUBEID
    IPFD_RECOID
    IPFDST01_COMBOBOXDEF
    IPFDST01_COMBOVARFIELD
    IPFDST02_TXTID
End Enum
End Namespace
