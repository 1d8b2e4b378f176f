' Names FNCT foreign-key columns; an unset field holds 0, which is FNCT_FUNCPROFILE.
Namespace GS.FNCT
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  FNCT_FUNCPROFILE = 0
End Enum
End Namespace
