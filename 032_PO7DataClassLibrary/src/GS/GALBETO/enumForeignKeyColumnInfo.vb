Namespace GS.GALBETO
''' <summary>
''' [default] at -1 means no column. An unset field holds 0, which is GALBETO_NEROWITH.
''' </summary>
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  GALBETO_NEROWITH = 0
  GALBETO_SPECCLASSIDBER = 1
  CNTXST01_FEGRUID = 2
End Enum
End Namespace
