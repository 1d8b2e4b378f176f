' Numbers three BWAV foreign-key columns 0 to 2, with [default] at -1.
Namespace P6.BWAV
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  BWAV_FORMBRIEF = 0
  BWAV_RT_SKTLIMITZUOKTONRBER = 1
  BWAV_RT_SKTLIOHNEZUOKTONRBER = 2
End Enum
End Namespace
