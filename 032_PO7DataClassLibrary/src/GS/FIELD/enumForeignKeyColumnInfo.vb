' Numbers four FIELD foreign-key columns 0 to 3, with [default] at -1.
Namespace GS.FIELD
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  FIELD_CONTEXT = 0
  FIELD_PARENT = 1
  FIELD_TCTRCONTEXT = 2
  FIELD_TCTRPKEY = 3
End Enum
End Namespace
