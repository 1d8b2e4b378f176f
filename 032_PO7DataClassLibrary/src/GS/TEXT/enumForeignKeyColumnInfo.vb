Namespace GS.TEXT
''' <summary>
''' These are the same names and values as in the GS.GALBETO enum, and both lists have to be changed
''' together.
''' </summary>
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  GALBETO_NEROWITH = 0
  GALBETO_SPECCLASSIDBER = 1
  CNTXST01_FEGRUID = 2
End Enum
End Namespace
