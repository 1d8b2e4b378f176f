' Names NERO foreign-key columns; zero selects NERO_CONTEXT, while [default] is -1.
Namespace GS.NERO
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  NERO_CONTEXT = 0
End Enum
End Namespace
