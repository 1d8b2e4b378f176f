' Names the B000 foreign-key columns; zero selects B000_GEBO, and [default] is -1.
Namespace P6.B000
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  B000_GEBO = 0
End Enum
End Namespace
