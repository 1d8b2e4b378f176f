' Declares the column names of a runtime table as one flat list of string constants with no nested
' groups, so each member is reached directly as TabTala.csCol plus its name. Every member name is
' csCol followed by its value in the same spelling, so a constant can be found from a column name
' and back. Several values also exist elsewhere: BMERKIDBER, CMERKIDBER, BDMERKDTIDBER and
' VARFLDIDBER are declared in TabAdrs, and BEZEICHNUNG in TabSKTO and TabNERO.ST02.
Namespace RuntimeTables

    Public Class TabTala


#Region "Const Table Columns"

        Public Const csColBEZEICHNUNG As String = "BEZEICHNUNG"
        Public Const csColSTATUSAKT As String = "STATUSAKT"
        Public Const csColSTATUSSACH As String = "STATUSSACH"
        Public Const csColAKTSTAOP As String = "AKTSTAOP"
        Public Const csColSACHSTAOP As String = "SACHSTAOP"
        Public Const csColBMERKIDBER As String = "BMERKIDBER"
        Public Const csColCMERKIDBER As String = "CMERKIDBER"
        Public Const csColCMERKOPBER As String = "CMERKOPBER"
        Public Const csColAMTAZDTBER As String = "AMTAZDTBER"
        Public Const csColAMTAZOPBER As String = "AMTAZOPBER"
        Public Const csColLAUFZTBER As String = "LAUFZTBER"
        Public Const csColLFZTEINHBER As String = "LFZTEINHBER"
        Public Const csColLFBASDATIDBER As String = "LFBASDATIDBER"
        Public Const csColLFPRIOBER As String = "LFPRIOBER"
        Public Const csColLFRNDSLBER As String = "LFRNDSLBER"
        Public Const csColLFOPTLZ As String = "LFOPTLZ"
        Public Const csColERSTLZY As String = "ERSTLZY"
        Public Const csColERSTALGO As String = "ERSTALGO"
        Public Const csColENDELZY As String = "ENDELZY"
        Public Const csColSZAOPTENTF As String = "SZAOPTENTF"
        Public Const csColSZAOPTENTFN As String = "SZAOPTENTFN"
        Public Const csColSZAOPTGRENZ As String = "SZAOPTGRENZ"
        ''' <summary>
        ''' These identifiers, and TAXZHLÜBER below, contain non-ASCII letters in both the member
        ''' names and the values. VB accepts them in identifiers, but any code that writes or
        ''' compares these strings must keep the letters intact, since an ASCII substitute is a
        ''' different string.
        ''' </summary>
        Public Const csColFÄIDBER As String = "FÄIDBER"
        Public Const csColFÄUIDBER As String = "FÄUIDBER"
        Public Const csColFÄZTDIFFBER As String = "FÄZTDIFFBER"
        Public Const csColFÄEINHBER As String = "FÄEINHBER"
        Public Const csColFÄRNDSLBER As String = "FÄRNDSLBER"
        Public Const csColVARFLDIDBER As String = "VARFLDIDBER"
        ''' <summary>
        ''' The AUFGBLM columns carry two-digit numbers, 02, 06, 07 and 14, and are not declared in
        ''' numeric order. Search for one by its exact number.
        ''' </summary>
        Public Const csColAUFGBLM06 As String = "AUFGBLM06"
        Public Const csColAUFGBLM07 As String = "AUFGBLM07"
        Public Const csColLZYBER As String = "LZYBER"
        Public Const csColLZYALGOBER As String = "LZYALGOBER"
        Public Const csColLZYBASTGBER As String = "LZYBASTGBER"
        Public Const csColLZYZTDIFFBER As String = "LZYZTDIFFBER"
        Public Const csColLZYZTEINHBER As String = "LZYZTEINHBER"
        Public Const csColLZYNLZYBER As String = "LZYNLZYBER"
        ''' <summary>
        ''' VONEL and BISEL, like GEBZAEL and GEBSLEL further down, end in EL. No other value in
        ''' this list ends that way.
        ''' </summary>
        Public Const csColVONEL As String = "VONEL"
        Public Const csColBISEL As String = "BISEL"
        Public Const csColGEBZAEL As String = "GEBZAEL"
        Public Const csColGEBSLEL As String = "GEBSLEL"
        Public Const csColZHLABWBER As String = "ZHLABWBER"
        Public Const csColTAXBMERKIDBER As String = "TAXBMERKIDBER"
        Public Const csColADRSFKTIDBER As String = "ADRSFKTIDBER"
        Public Const csColBRIEFARTIDBER As String = "BRIEFARTIDBER"
        Public Const csColFEGRU As String = "FEGRU"
        Public Const csColTAXZHLÜBER As String = "TAXZHLÜBER"
        Public Const csColBMERKOPBER As String = "BMERKOPBER"
        Public Const csColPRIODTBER As String = "PRIODTBER"
        Public Const csColPRIOOPBER As String = "PRIOOPBER"
        Public Const csColTAXFABASDTBER As String = "TAXFABASDTBER"
        Public Const csColTAXFABASOPBER As String = "TAXFABASOPBER"
        Public Const csColBNLNDOP As String = "BNLNDOP"
        Public Const csColBNLNDSTATUS As String = "BNLNDSTATUS"
        Public Const csColGLTLANDOP As String = "GLTLANDOP"
        Public Const csColGLTLANDSL As String = "GLTLANDSL"
        Public Const csColOPTLDUNABH As String = "OPTLDUNABH"
        Public Const csColLFOPTDIFF As String = "LFOPTDIFF"
        Public Const csColFRTINDIABER As String = "FRTINDIABER"
        Public Const csColBDMERKDTIDBER As String = "BDMERKDTIDBER"
        Public Const csColBDMERKOPIDBER As String = "BDMERKOPIDBER"
        Public Const csColAUFGBLM14 As String = "AUFGBLM14"
        Public Const csColBNLNDSL As String = "BNLNDSL"
        Public Const csColHERKUNFT As String = "HERKUNFT"
        Public Const csColHERKUNFTOP As String = "HERKUNFTOP"
        Public Const csColOPTPRUEFSDT As String = "OPTPRUEFSDT"
        ''' <summary>
        ''' ENTFSTGSL1 and ENTFSTGSL2 differ only in the final digit. HERKUNFT2 below pairs with
        ''' HERKUNFT, whose first form has no digit.
        ''' </summary>
        Public Const csColENTFSTGSL1 As String = "ENTFSTGSL1"
        Public Const csColENTFSTGSL2 As String = "ENTFSTGSL2"
        Public Const csColENTFVGLOP As String = "ENTFVGLOP"
        Public Const csColHERKUNFT2 As String = "HERKUNFT2"
        ''' <summary>
        ''' ALLGDATID, ALLGDATOP and ALLGDATWRT share one stem with different endings. The OP ending
        ''' recurs throughout this list, as in AKTSTAOP, SACHSTAOP and BNLNDOP.
        ''' </summary>
        Public Const csColALLGDATID As String = "ALLGDATID"
        Public Const csColALLGDATOP As String = "ALLGDATOP"
        Public Const csColALLGDATWRT As String = "ALLGDATWRT"
        Public Const csColAUFGBLM02 As String = "AUFGBLM02"
        Public Const csColOPTTAXALL As String = "OPTTAXALL"

#End Region

    End Class

End Namespace
