' Enumerates 45 foreign-key column identifiers for TALA, valued 0 to 44 after the -1 [default]
' member.
Option Explicit On
Option Strict On

Namespace P6.TALA
''' <summary>
''' enumeration for Column Names of the current table.
''' </summary>
Public Enum enumForeignKeyColumnInfo
    [default] = -1
    TALA_ADRSFKTIDBER
    TALA_ALLGDATID
    TALA_AMTAZDTBER
    TALA_AMTAZOPBER
    TALA_AUFGBLM02
    TALA_AUFGBLM06
    TALA_AUFGBLM07
    TALA_AUFGBLM14
    TALA_BDMERKDTIDBER
    TALA_BDMERKOPIDBER
    TALA_BISEL
    TALA_BMERKIDBER
    TALA_BMERKOPBER
    TALA_BNLNDSL
    TALA_BNLNDSTATUS
    TALA_BRIEFARTIDBER
    TALA_CMERKIDBER
    TALA_CMERKOPBER
    TALA_ENDELZY
    TALA_ENTFSTGSL1
    TALA_ENTFSTGSL2
    TALA_ERSTALGO
    TALA_ERSTLZY
    ''' <summary>
    ''' Identifiers with Ä and Ü are valid Visual Basic names, so any code matching ToString output
    ''' against column text must compare these letters exactly.
    ''' </summary>
    TALA_FÄEINHBER
    TALA_FÄIDBER
    TALA_FÄRNDSLBER
    TALA_FÄUIDBER
    TALA_GEBSLEL
    TALA_GEBZAEL
    TALA_GLTLANDSL
    TALA_LFBASDATIDBER
    TALA_LFRNDSLBER
    TALA_LFZTEINHBER
    TALA_LZYALGOBER
    TALA_LZYBASTGBER
    TALA_LZYBER
    TALA_LZYNLZYBER
    TALA_LZYZTEINHBER
    TALA_STATUSAKT
    TALA_STATUSSACH
    TALA_TAXBMERKIDBER
    TALA_TAXZHLÜBER
    TALA_VARFLDIDBER
    TALA_VONEL
    ''' <summary>
    ''' Last member, value 44, so appending after it leaves all earlier values unchanged.
    ''' </summary>
    TALA_ZHLABWBER
End Enum
End Namespace
