' Names CONF foreign-key columns; [default] is -1, so zero means CONF_CONFID.
Namespace GS.CONF
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  CONF_CONFID = 0
End Enum
End Namespace
