Namespace RuntimeTables
    ''' <summary>
    ''' Every cluster column sits under ST01, whereas TabClus keeps them at the top level.
    ''' </summary>
    Public Class TabClst
        ''' <summary>
        ''' TabClst declares no constants of its own; every member sits in ST01 or in a class nested
        ''' in it, so references read TabClst.ST01.csExplPot or TabClst.ST01.Countries.csAOption,
        ''' and nothing here corresponds to TabClus.csClstID.
        ''' </summary>
        Public Class ST01
            Public Const csTimestamp As String = "TIMESTAMP"
            Public Const csExplPot As String = "EXPLPOT"
            Public Const csMiddleTimeHorizon As String = "MIDDLETIMEHORIZON"
            Public Const csExplStrength As String = "EXPLSTRENGTH"
            Public Const csClusterSize As String = "CLUSTERSIZE"
            ''' <summary>
            ''' Counts and percentages come in matching triples with the A, L and ST prefixes, and
            ''' Countries repeats the same prefixes in its AOPTION, LOPTION and STOPTION columns.
            ''' </summary>
            Public Const csACount As String = "ACOUNT"
            Public Const csLCount As String = "LCOUNT"
            Public Const csSTCount As String = "STCOUNT"
            Public Const csAPerc As String = "APERC"
            Public Const csLPerc As String = "LPERC"
            Public Const csSTPerc As String = "STPERC"
            Public Const csMainIdealPatent As String = "MAINIDEALPATENT"
            Public Const csTargetClusterSize As String = "TARGETCLUSTERSIZE"
            ''' <summary>
            ''' "TARGETTIMESTAMP", where TabClus has "STARTTIMESTAMP".
            ''' </summary>
            Public Const csTargetTimestamp As String = "TARGETTIMESTAMP"
            Public Const csTargetExplStrength As String = "TARGETEXPLSTRENGTH"
            Public Const csTargetExplPot As String = "TARGETEXPLPOT"
            Public Const csVBindung As String = "VBINDUNG"

            ''' <summary>
            ''' These three strengths have plain names, while TabClus declares MAIN-prefixed ones at
            ''' its top level, so the members of TabClst.ST01 and TabClus do not map one to one
            ''' here.
            ''' </summary>
            Public Const csTechnoStrength As String = "TECHNOSTRENGTH"
            Public Const csRegionalStrength As String = "REGIONALSTRENGTH"
            Public Const csPatentStrength As String = "PATENTSTRENGTH"
            ''' <summary>
            ''' At this level the csT constants map to TARGET-prefixed columns; in Countries they
            ''' map to T-prefixed ones.
            ''' </summary>
            Public Const csTTechnoStrength As String = "TARGETTECHNOSTRENGTH"
            Public Const csTRegionalStrength As String = "TARGETREGIONALSTRENGTH"
            Public Const csTPatentStrength As String = "TARGETPATENTSTRENGTH"

            Public Const csIsBase As String = "ISBASE"
            Public Const csClusternr As String = "CLUSTERNR"
            ''' <summary>
            ''' SUMCOSTING and SUMINCOMES are the same strings used in TabCaSu.ST01 and TabClus, so
            ''' renaming one of these columns means changing all three classes for them to stay
            ''' consistent.
            ''' </summary>
            Public Const csSumCosting As String = "SUMCOSTING"
            Public Const csSumIncomes As String = "SUMINCOMES"
            Public Const csSumDiff As String = "SUMDIFF"
            Public Const csUseIdealpatent As String = "USEIDEALPATENT"
            ''' <summary>
            ''' Uses CASUEXPLSTRENGTH columns, where TabClus.ST01 uses FAMIEXPLSTRENGTH.
            ''' </summary>
            Public Class Countries
                ''' <summary>
                ''' These three hold the same strings as ST01's own csRegionalStrength,
                ''' csTechnoStrength and csPatentStrength; only their csT counterparts differ
                ''' between the two levels.
                ''' </summary>
                Public Const csRegionalStrength As String = "REGIONALSTRENGTH"
                Public Const csTechnoStrength As String = "TECHNOSTRENGTH"
                Public Const csPatentStrength As String = "PATENTSTRENGTH"

                Public Const csProofInfri As String = "PROOFINFRI"
                Public Const csProductIDBer As String = "PRODUCTIDBER"
                Public Const csProductCOMIDBer As String = "PRODUCTCOMIDBER"

                Public Const csCasuExplStrength As String = "CASUEXPLSTRENGTH"
                Public Const csCasuExplStrengthWGHT As String = "CASUEXPLSTRENGTHWGHT"
                Public Const csCasuExplStrengthValue As String = "CASUEXPLSTRENGTHVALUE"

                Public Const csAOption As String = "AOPTION"
                Public Const csLOption As String = "LOPTION"
                Public Const csSTOption As String = "STOPTION"

                ''' <summary>
                ''' csTLandIDBer and csLandIDBer form the same pair as in TabClus.ST01, and
                ''' csTRelevant there has the same value as here.
                ''' </summary>
                Public Const csTLandIDBer As String = "TLANDIDBER"
                Public Const csTRegionalStrength As String = "TREGIONALSTRENGTH"
                Public Const csTTechnoStrength As String = "TTECHNOSTRENGTH"
                Public Const csTPatentStrength As String = "TPATENTSTRENGTH"
                Public Const csTRelevant As String = "TRELEVANT"
                ''' <summary>
                ''' All three CASUEXPLSTRENGTH columns have a T form here, e.g.
                ''' csTCasuExplStrengthWGHT gives TCASUEXPLSTRENGTHWGHT, whereas TabClus.ST01 gives
                ''' a T form only to the base FAMIEXPLSTRENGTH column.
                ''' </summary>
                Public Const csTCasuExplStrength As String = "TCASUEXPLSTRENGTH"
                Public Const csTCasuExplStrengthWGHT As String = "TCASUEXPLSTRENGTHWGHT"
                Public Const csTCasuExplStrengthValue As String = "TCASUEXPLSTRENGTHVALUE"
                Public Const csLandIDBer As String = "LANDIDBER"

            End Class

            Public Class ST02
                ''' <summary>
                ''' IDEALPATENT is the only member here; TabClus.ST02 adds PRODUCT and two TF
                ''' columns, so TabClst declares no constant for those columns.
                ''' </summary>
                Public Const csIdealPatent As String = "IDEALPATENT"
            End Class
        End Class

    End Class
End Namespace
