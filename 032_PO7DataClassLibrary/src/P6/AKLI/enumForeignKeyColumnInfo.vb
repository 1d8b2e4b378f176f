' Numbers thirteen AKLI foreign-key columns 0 to 12, the main-table columns first and the AKLIST01
' to AKLIST05 columns after them. [default] at -1 lies outside that range.
Namespace P6.AKLI
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  AKLI_ANLASS = 0
  AKLI_STATUS = 1
  AKLI_VERSCHIEBBARKEIT = 2
  AKLI_VERWART = 3
  AKLIST01_ID = 4
  AKLIST01_REFERENCETYPE = 5
  AKLIST01_VALUE = 6
  AKLIST02_BDMERKPERS = 7
  AKLIST02_K095AKLIID = 8
  AKLIST03_TEXTFLDID = 9
  AKLIST04_CMERKID = 10
  AKLIST05_BEAROLLENID = 11
  AKLIST05_K067ID = 12
End Enum
End Namespace
