Option Explicit On
Option Infer Off
Option Strict On

Namespace BaseTypes.PW.AKTEFHGIIS
    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Public ReadOnly Property P5AKTE_AKFAMGRUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_AKFAMGRUColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_AKFAMLEVColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
            Get
                Return Me._P5AKTE_AKFAMLEVColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_AKFAMPARENTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_AKFAMPARENTColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_AKFAMPOSANFColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
            Get
                Return Me._P5AKTE_AKFAMPOSANFColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_AKFAMPOSANFUEBWColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
            Get
                Return Me._P5AKTE_AKFAMPOSANFUEBWColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_AKFAMRELColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_AKFAMRELColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_AKFAMSLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_AKFAMSLColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_AKFAMSLUEBWColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_AKFAMSLUEBWColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_AKFAMVG11Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_AKFAMVG11Column
            End Get
        End Property
        Public ReadOnly Property P5AKTE_AKTYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_AKTYColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ALTESUZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_ALTESUZColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ALTPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_ALTPKEYColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ALTPKEYDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._P5AKTE_ALTPKEYDATColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ANSICHTC01Column As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
            Get
                Return Me._P5AKTE_ANSICHTC01Column
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ANSICHTC07Column As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._P5AKTE_ANSICHTC07Column
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ANTEILBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_ANTEILBERColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ANTFAKMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
            Get
                Return Me._P5AKTE_ANTFAKMANColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_AUFTRDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._P5AKTE_AUFTRDATColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_BENDATUMBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_BENDATUMBERColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_BETEILNMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
            Get
                Return Me._P5AKTE_BETEILNMANColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_C01VIELZWELColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_C01VIELZWELColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_C01VIELZWIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_C01VIELZWIDColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._P5AKTE_DATUMÄN1Column
            End Get
        End Property
        Public ReadOnly Property P5AKTE_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._P5AKTE_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property P5AKTE_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._P5AKTE_DATUMÄN3Column
            End Get
        End Property
        Public ReadOnly Property P5AKTE_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._P5AKTE_DATUMZUColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_DATVJColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_DATVJColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ERFVIELZW3BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_ERFVIELZW3BERColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ERFVIELZW3IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_ERFVIELZW3IDColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ERGDAT1IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_ERGDAT1IDColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ERGDAT2IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_ERGDAT2IDColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_GJBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_GJBERColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_HAKTEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
            Get
                Return Me._P5AKTE_HAKTEColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_HERKUNFTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_HERKUNFTColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_KLASSMRLEITColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_KLASSMRLEITColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_LAGORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_LAGORTColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_LAGORTDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._P5AKTE_LAGORTDATColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_MASKBEZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_MASKBEZColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_NAMEAGANColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_NAMEAGANColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_PRIOANZColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
            Get
                Return Me._P5AKTE_PRIOANZColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_PRIOANZMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
            Get
                Return Me._P5AKTE_PRIOANZMANColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_PRIOAZISUZColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
            Get
                Return Me._P5AKTE_PRIOAZISUZColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_PRIOBLGVRHBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_PRIOBLGVRHBERColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_PRIOTEILBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_PRIOTEILBERColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_SENIOANZColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
            Get
                Return Me._P5AKTE_SENIOANZColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_SENIOANZMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
            Get
                Return Me._P5AKTE_SENIOANZMANColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_SENIOSTBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_SENIOSTBERColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_STANDORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_STANDORTColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_STANDORTDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._P5AKTE_STANDORTDATColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_STATUSAKTDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._P5AKTE_STATUSAKTDATColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_STATUSSACHDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._P5AKTE_STATUSSACHDATColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_STATUSTXDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._P5AKTE_STATUSTXDATColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_STATUSTXINFOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_STATUSTXINFOColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_STATUSTXUSIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_STATUSTXUSIDColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_THESAURENColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_THESAURENColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_UAKTEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
            Get
                Return Me._P5AKTE_UAKTEColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_UNIFLDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_UNIFLDColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property P5AKTE_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property P5AKTE_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property P5AKTE_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_USERZUColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_UZBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_UZBERColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_WICHTUNGBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_WICHTUNGBERColumn
            End Get
        End Property
        Public ReadOnly Property P5AKTE_ZUOBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._P5AKTE_ZUOBERColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_ABLGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_ABLGColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_APBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_APBEMColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_APEMAILColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_APEMAILColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_APNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_APNAMEColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_APTELColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_APTELColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_BEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_BEMColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_DESCRIPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_DESCRIPTIONColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_FACHGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_FACHGColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_FACTORColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._AKTEEX01_FACTORColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_FEGRUBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_FEGRUBERColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_INHRIGHTSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_INHRIGHTSColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_INTNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_INTNRColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_LIPROColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_LIPROColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_LIZBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_LIZBEMColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_TECHNOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_TECHNOColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
            Get
                Return Me._AKTEEX01_VALUEColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_VTRGINFColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._AKTEEX01_VTRGINFColumn
            End Get
        End Property
        ''' <summary>Columns from P5AKTEEX01</summary>
        Public ReadOnly Property AKTEEX01_WEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._AKTEEX01_WEIGHTColumn
            End Get
        End Property
        ''' <summary>Columns from FEGRUCAPTIONIDBER</summary>
        Public ReadOnly Property FEGRUCAPTIONIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUCAPTIONIDBER_IDColumn
            End Get
        End Property
        ''' <summary>Columns from FEGRUCAPTIONIDBER</summary>
        Public ReadOnly Property FEGRUCAPTIONIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUCAPTIONIDBER_IDDBColumn
            End Get
        End Property
        ''' <summary>Columns from FEGRUCAPTIONIDBER</summary>
        Public ReadOnly Property FEGRUCAPTIONIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUCAPTIONIDBER_IDFICColumn
            End Get
        End Property
        ''' <summary>Columns from FEGRUCAPTIONIDBER</summary>
        Public ReadOnly Property FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Columns from FEGRUCAPTIONIDBER</summary>
        Public ReadOnly Property FEGRUCAPTIONIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUCAPTIONIDBER_IDQMODEColumn
            End Get
        End Property
        ''' <summary>Columns from FEGRUCAPTIONIDBER</summary>
        Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUCAPTIONIDBER_VALUEColumn
            End Get
        End Property
        ''' <summary>Columns from FEGRUCAPTIONIDBER</summary>
        Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUCAPTIONIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>Columns from FEGRUCAPTIONIDBER</summary>
        Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUCAPTIONIDBER_VALUEFICColumn
            End Get
        End Property
        ''' <summary>Columns from FEGRUCAPTIONIDBER</summary>
        Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Columns from FEGRUCAPTIONIDBER</summary>
        Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUCAPTIONIDBER_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>Columns from ERFVIELZW1ID</summary>
        Public ReadOnly Property ERFVIELZW1ID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ERFVIELZW1ID_VALUEColumn
            End Get
        End Property
        ''' <summary>Columns from ERFVIELZW1ID</summary>
        Public ReadOnly Property ERFVIELZW1ID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ERFVIELZW1ID_VALUEDBColumn
            End Get
        End Property
        ''' <summary>Columns from ERFVIELZW1ID</summary>
        Public ReadOnly Property ERFVIELZW1ID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ERFVIELZW1ID_VALUEFICColumn
            End Get
        End Property
        ''' <summary>Columns from ERFVIELZW1ID</summary>
        Public ReadOnly Property ERFVIELZW1ID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ERFVIELZW1ID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Columns from ERFVIELZW1ID</summary>
        Public ReadOnly Property ERFVIELZW1ID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ERFVIELZW1ID_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>Columns from ERFVIELZW2ID</summary>
        Public ReadOnly Property ERFVIELZW2ID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ERFVIELZW2ID_VALUEColumn
            End Get
        End Property
        ''' <summary>Columns from ERFVIELZW2ID</summary>
        Public ReadOnly Property ERFVIELZW2ID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ERFVIELZW2ID_VALUEDBColumn
            End Get
        End Property
        ''' <summary>Columns from ERFVIELZW2ID</summary>
        Public ReadOnly Property ERFVIELZW2ID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ERFVIELZW2ID_VALUEFICColumn
            End Get
        End Property
        ''' <summary>Columns from ERFVIELZW2ID</summary>
        Public ReadOnly Property ERFVIELZW2ID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ERFVIELZW2ID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Columns from ERFVIELZW2ID</summary>
        Public ReadOnly Property ERFVIELZW2ID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ERFVIELZW2ID_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>Columns from LANDSL</summary>
        Public ReadOnly Property LANDSL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._LANDSL_VALUEColumn
            End Get
        End Property
        ''' <summary>Columns from LANDSL</summary>
        Public ReadOnly Property LANDSL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._LANDSL_VALUEDBColumn
            End Get
        End Property
        ''' <summary>Columns from LANDSL</summary>
        Public ReadOnly Property LANDSL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._LANDSL_VALUEFICColumn
            End Get
        End Property
        ''' <summary>Columns from LANDSL</summary>
        Public ReadOnly Property LANDSL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._LANDSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Columns from LANDSL</summary>
        Public ReadOnly Property LANDSL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._LANDSL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>Columns from NAMEAGANID</summary>
        Public ReadOnly Property NAMEAGANID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMEAGANID_VALUEColumn
            End Get
        End Property
        ''' <summary>Columns from NAMEAGANID</summary>
        Public ReadOnly Property NAMEAGANID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMEAGANID_VALUEDBColumn
            End Get
        End Property
        ''' <summary>Columns from NAMEAGANID</summary>
        Public ReadOnly Property NAMEAGANID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMEAGANID_VALUEFICColumn
            End Get
        End Property
        ''' <summary>Columns from NAMEAGANID</summary>
        Public ReadOnly Property NAMEAGANID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMEAGANID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Columns from NAMEAGANID</summary>
        Public ReadOnly Property NAMEAGANID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._NAMEAGANID_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSAKT</summary>
        Public ReadOnly Property STATUSAKT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSAKT_VALUEColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSAKT</summary>
        Public ReadOnly Property STATUSAKT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSAKT_VALUEDBColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSAKT</summary>
        Public ReadOnly Property STATUSAKT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSAKT_VALUEFICColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSAKT</summary>
        Public ReadOnly Property STATUSAKT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSAKT_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSAKT</summary>
        Public ReadOnly Property STATUSAKT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSAKT_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSSACH</summary>
        Public ReadOnly Property STATUSSACH_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSSACH_VALUEColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSSACH</summary>
        Public ReadOnly Property STATUSSACH_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSSACH_VALUEDBColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSSACH</summary>
        Public ReadOnly Property STATUSSACH_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSSACH_VALUEFICColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSSACH</summary>
        Public ReadOnly Property STATUSSACH_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSSACH_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSSACH</summary>
        Public ReadOnly Property STATUSSACH_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSSACH_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSTX</summary>
        Public ReadOnly Property STATUSTX_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSTX_VALUEColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSTX</summary>
        Public ReadOnly Property STATUSTX_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSTX_VALUEDBColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSTX</summary>
        Public ReadOnly Property STATUSTX_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSTX_VALUEFICColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSTX</summary>
        Public ReadOnly Property STATUSTX_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSTX_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSTX</summary>
        Public ReadOnly Property STATUSTX_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSTX_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSTXID</summary>
        Public ReadOnly Property STATUSTXID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSTXID_VALUEColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSTXID</summary>
        Public ReadOnly Property STATUSTXID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSTXID_VALUEDBColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSTXID</summary>
        Public ReadOnly Property STATUSTXID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSTXID_VALUEFICColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSTXID</summary>
        Public ReadOnly Property STATUSTXID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSTXID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Columns from STATUSTXID</summary>
        Public ReadOnly Property STATUSTXID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUSTXID_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>Columns from VGART</summary>
        Public ReadOnly Property VGART_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._VGART_VALUEColumn
            End Get
        End Property
        ''' <summary>Columns from VGART</summary>
        Public ReadOnly Property VGART_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._VGART_VALUEDBColumn
            End Get
        End Property
        ''' <summary>Columns from VGART</summary>
        Public ReadOnly Property VGART_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._VGART_VALUEFICColumn
            End Get
        End Property
        ''' <summary>Columns from VGART</summary>
        Public ReadOnly Property VGART_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._VGART_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>Columns from VGART</summary>
        Public ReadOnly Property VGART_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._VGART_VALUEQMODEColumn
            End Get
        End Property
        Protected Overrides Sub AddLoadedHandler(ByVal loadable As ObroFen.Interfaces.ILoadable)
            MyBase.AddLoadedHandler(loadable)

            Me.AddLoadedHandler(Me.Tables.Value("FEGRUCAPTIONIDBER"))
        End Sub
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New P5AKTERowView(Me, CType(innerRow, P5AKTETable.P5AKTERow))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(P5AKTERowView)
            End Get
        End Property
    End Class
End Namespace
