' Names the BRAG foreign-key columns; zero selects BRAG_WAESL, and [default] is -1.
Namespace P6.BRAG
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  BRAG_WAESL = 0
End Enum
End Namespace
