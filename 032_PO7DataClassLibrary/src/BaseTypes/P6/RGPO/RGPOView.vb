Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.RGPO

  Partial Public Class RGPOView
    Inherits ModelView

    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_ANZZEIColumn As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_AUSGDATUMColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_COSTINDEXColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_DATUMÄN1Column As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_DATUMÄN2Column As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_DATUMÄN3Column As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_DATUMZUColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_GEBOBEZColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_GUTGESCHRIEBENColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_LKOSKYColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_MWSTBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_NETTOSTFREIColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_NETTOSTPFLColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_OPERSTELLENColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_OPERSTELLTColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_OPMWSTBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_OPNETTOSTFREIColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_OPNETTOSTPFLColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_OPPOSBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_POSBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_POSTXTColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_RGKOColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_SECINFOColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_STATUSColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_STATUSDATColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_STORNIERTColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_STORNOColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_TAXANLASSColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_TAXKYColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_USERÄN1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_USERÄN2Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_USERÄN3Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_USERZUColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_VZREFKYColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGPO_ZTRGICDColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _GEBONR_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _GEBONR_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _GEBONR_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _GEBONR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _GEBONR_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _GRUID_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _GRUID_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _GRUID_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _GRUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _GRUID_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGEKY_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGEKY_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGEKY_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGEKY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGEKY_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_AMTAZColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_AMTBETRAGGESColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_AMTQUIDATColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_AMTZHLDATColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_AUSDIREKTColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_AUSRECHColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_AUSTAXColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_BEMERKUNGColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_DATUMÄN1Column As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_DATUMÄN2Column As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_DATUMÄN3Column As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_DATUMZUColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_FREIGABEDATColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_FREIGABEUIDColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_GEPFLLDATColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_MUSTERBEZEICHNUNGColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_OPKOKYColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_QUIERSTELLENColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_RECHKYColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_REGFLLDATColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_RGGUTGESCHRIEBENColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_RGSTORNIERTColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_SAMMELZHLColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_SQLFLLDATColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_TAXKYColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_USERÄN1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_USERÄN2Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_USERÄN3Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_USERZUColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_WÄHRSLColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__MAGE_ZHLLISTNRColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTCODEBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTCODEBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTCODEBER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTCODEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTCODEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTFAKTORBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTFAKTORBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTFAKTORBER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTFAKTORBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTFAKTORBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTID_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTID_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTID_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTID_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTQUIUID_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTQUIUID_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTQUIUID_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTQUIUID_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTQUIUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTQUIUID_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLART_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLART_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLART_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLART_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLFREIGABE_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLFREIGABE_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLFREIGABE_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLFREIGABE_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLUID_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLUID_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLUID_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLUID_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__AMTZHLUID_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__GEPABRSTUFE_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__GEPABRSTUFE_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__GEPABRSTUFE_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__GEPABRSTUFE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__GEPABRSTUFE_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__REGABRSTUFE_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__REGABRSTUFE_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__REGABRSTUFE_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__REGABRSTUFE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__REGABRSTUFE_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATAENIDBER_IDColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATAENIDBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATAENIDBER_IDFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATAENIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATAENIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATAENIDBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATAENIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATAENIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATAENIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATAENIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATZUIDBER_IDColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATZUIDBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATZUIDBER_IDFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATZUIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATZUIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATZUIDBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATZUIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATZUIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATZUIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _MAGE__USERDATZUIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_ADRSSZColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_ANTEILColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_BEZDATSEGColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_BUPERColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_DATUMÄN1Column As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_DATUMÄN2Column As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_DATUMÄN3Column As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_DATUMZUColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_EXTRGBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_EXTRGFAKTNACHEUROColumn As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_EXTRGFAKTVONEUROColumn As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_EXTRGKURSNACHEUROColumn As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_EXTRGKURSVONEUROColumn As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_EXTRGWÄHRSLColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_FAKTNRColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_GUTGESCHRIEBENColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_ISTKNDCDRGColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_ISTTAXColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_ISTUEBWColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_ISTZTABRColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_KRZNAMEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_LZTPOSNRColumn As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_MANVERRECHNETColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_MAXPREISSTColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_MITRABATTColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_MWSTBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_MWSTPZColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_NETTOSTFREIColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_NETTOSTPFLColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_OPERSTELLENColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_OPERSTELLTColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_OPKYColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_OPMWSTBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_OPNETTOSTFREIColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_OPNETTOSTPFLColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_OPRGBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_OPVORAUSZHLBTRColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_OPWÄHRSLColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_RABATTDEAKTIVIERENColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_RGBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_RGDATUMColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_RGFAKTORNACHEUROColumn As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_RGFAKTORVONEUROColumn As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_RGKURSNACHEUROColumn As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_RGKURSVONEUROColumn As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_RGPOSANZColumn As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_RGWÄHRSLColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_RT_VERRBTRColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_STATUSDATColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_STORNIERTColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_STORNOColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_SUBSTARTColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_SUBSTTEILColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_USERÄN1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_USERÄN2Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_USERÄN3Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_USERZUColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_VORAUSZHLBTRColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_VORAUSZHLDATColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_ZHLFLLDATColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_ZTABRBISColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_ZTABRMANColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGKO_ZTABRVONColumn As ModelColumn(Of Date, Date)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSAP_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSAP_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSAP_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSAP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSAP_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSNR_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSNR_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSNR_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSNR_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSNR_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ADRSNR_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__AUFBREGSL_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__AUFBREGSL_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__AUFBREGSL_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__AUFBREGSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__AUFBREGSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BERSL_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BERSL_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BERSL_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BERSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BERSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE10Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE11Column As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE12Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE13Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE3Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE4Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE5Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE6Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE7Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE8Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUE9Column As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BEZFAKTNR_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BUTYP_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BUTYP_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BUTYP_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BUTYP_VALUE3Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BUTYP_VALUE4Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BUTYP_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BUTYP_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BUTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__BUTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__CONTEXT_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__CONTEXT_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__CONTEXT_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__EMPFLANDSL_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__EMPFLANDSL_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__EMPFLANDSL_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__EMPFLANDSL_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__EMPFLANDSL_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__EMPFLANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__EMPFLANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__MWSTSL_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__MWSTSL_VALUE1Column As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__MWSTSL_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__MWSTSL_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__MWSTSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__MWSTSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGTYP_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGTYP_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGTYP_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__RGTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SEKTIONBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SEKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SEKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SEKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SEKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SPRSL_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SPRSL_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SPRSL_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SPRSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SPRSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SRECNR_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SRECNR_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SRECNR_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SRECNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__SRECNR_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__STANDORT_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__STANDORT_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__STANDORT_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__STANDORT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__STANDORT_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__STATUS_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__STATUS_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__STATUS_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__TAXKY_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__TAXKY_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__TAXKY_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__TAXKY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__TAXKY_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__UIDBEABER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__UIDBEABER_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__UIDBEABER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__UIDBEABER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__UIDBEABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__UIDBEABER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATAENIDBER_IDColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATAENIDBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATAENIDBER_IDFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATAENIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATAENIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATAENIDBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATAENIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATAENIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATAENIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATAENIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATZUIDBER_IDColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATZUIDBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATZUIDBER_IDFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATZUIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATZUIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATZUIDBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATZUIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATZUIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATZUIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__USERDATZUIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__UZ_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__UZ_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__UZ_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__UZ_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VGART_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VGART_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VGART_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VGART_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VORAUSZHLMWSTSL_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VORAUSZHLMWSTSL_VALUE1Column As ModelColumn(Of Double, Double)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VORAUSZHLMWSTSL_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VORAUSZHLMWSTSL_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__VORAUSZHLMWSTSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZIELLANDSL_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZIELLANDSL_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZIELLANDSL_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZIELLANDSL_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZIELLANDSL_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZIELLANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZIELLANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZTABRFRMBR_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZTABRFRMBR_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZTABRFRMBR_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZTABRFRMBR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>Columns of RGPOView</summary>
    Protected _RGKO__ZTABRFRMBR_VALUEQMODEColumn As ModelColumn(Of String, String)

  End Class

End Namespace
