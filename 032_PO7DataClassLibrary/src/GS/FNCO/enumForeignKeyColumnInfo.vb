' Names two FNCO foreign-key columns; [default] at -1 lies outside 0 and 1.
Namespace GS.FNCO
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  FNCO_ICON = 0
  FNCO_RIBBONPARENTFUNC = 1
End Enum
End Namespace
