' Repeats the BUBE enum's names and values exactly, so the two lists stay aligned only if both are
' edited together.
Namespace P6.BUBEVORL
Public Enum enumForeignKeyColumnInfo
[default] = -1
BUBE_ADRSNR = 0
BUBE_BEZDATSEG = 1
BUBE_BUTEXT = 2
BUBE_BUTYP = 3
BUBE_FORDVERBKTO = 4
BUBE_KSTHABENBER = 5
BUBE_KSTSOLLBER = 6
BUBE_KTOHABENBER = 7
BUBE_KTOSOLLBER = 8
BUBE_PAKSTHABENBER = 9
BUBE_PAKSTSOLLBER = 10
BUBE_PAKTOHABENBER = 11
BUBE_PAKTOSOLLBER = 12
BUBE_PAUSTSLBER = 13
BUBE_USTSLBER = 14
BUBE_UZ = 15
End Enum
End Namespace
