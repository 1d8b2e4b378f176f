' Names the BAHW foreign-key columns; zero selects BAHW_HWID, and [default] is -1.
Namespace P6.BAHW
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  BAHW_HWID = 0
End Enum
End Namespace
