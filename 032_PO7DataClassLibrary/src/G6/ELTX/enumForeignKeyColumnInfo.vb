' Names ELTX foreign-key columns; a zero-valued field selects ELTX_BLOCKNR, not [default].
Namespace G6.ELTX
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  ELTX_BLOCKNR = 0
End Enum
End Namespace
