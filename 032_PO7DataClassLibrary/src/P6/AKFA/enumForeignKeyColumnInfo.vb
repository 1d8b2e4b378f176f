' Names the AKFA foreign-key columns; zero selects AKFAST01_UZ, not [default].
Namespace P6.AKFA
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  AKFAST01_UZ = 0
End Enum
End Namespace
