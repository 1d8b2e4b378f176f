Namespace RuntimeTables
    ''' <summary>
    ''' Cluster columns, mostly mirrored by TabClst.ST01. The start column here is "STARTTIMESTAMP",
    ''' while TabClst has "TARGETTIMESTAMP", so the two classes cannot be swapped blindly.
    ''' </summary>
    Public Class TabClus
        ''' <summary>
        ''' CLSTID appears only in TabClus. Public Const values are copied into referencing
        ''' assemblies when those are built, so changing a value here also requires rebuilding them.
        ''' </summary>
        Public Const csClstID As String = "CLSTID"
        Public Const csTimestamp As String = "TIMESTAMP"
        Public Const csExplPot As String = "EXPLPOT"
        Public Const csMiddleTimeHorizon As String = "MIDDLETIMEHORIZON"
        Public Const csExplStrength As String = "EXPLSTRENGTH"
        Public Const csClusterSize As String = "CLUSTERSIZE"
        Public Const csACount As String = "ACOUNT"
        Public Const csLCount As String = "LCOUNT"
        Public Const csSTCount As String = "STCOUNT"
        Public Const csAPerc As String = "APERC"
        Public Const csLPerc As String = "LPERC"
        Public Const csSTPerc As String = "STPERC"
        Public Const csMainIdealPatent As String = "MAINIDEALPATENT"
        Public Const csTargetClusterSize As String = "TARGETCLUSTERSIZE"
        Public Const csStartTimestamp As String = "STARTTIMESTAMP"
        Public Const csTargetExplStrength As String = "TARGETEXPLSTRENGTH"
        Public Const csTargetExplPot As String = "TARGETEXPLPOT"
        Public Const csVBindung As String = "VBINDUNG"

        ''' <summary>
        ''' These are MAIN-prefixed, while TabClst.ST01 uses the plain TECHNOSTRENGTH,
        ''' REGIONALSTRENGTH and PATENTSTRENGTH, so copying a reference from one class to the other
        ''' changes which column is named.
        ''' </summary>
        Public Const csMainTechnoStrength As String = "MAINTECHNOSTRENGTH"
        Public Const csMainRegionalStrength As String = "MAINREGIONALSTRENGTH"
        Public Const csMainPatentStrength As String = "MAINPATENTSTRENGTH"
        ''' <summary>
        ''' At this level the csT constants map to TARGET-prefixed columns. ST01.csTTechnoStrength
        ''' maps to "TTECHNOSTRENGTH" instead: same identifier, different column.
        ''' </summary>
        Public Const csTTechnoStrength As String = "TARGETTECHNOSTRENGTH"
        Public Const csTRegionalStrength As String = "TARGETREGIONALSTRENGTH"
        Public Const csTPatentStrength As String = "TARGETPATENTSTRENGTH"

        Public Const csIsBase As String = "ISBASE"
        Public Const csClusternr As String = "CLUSTERNR"
        Public Const csSumCosting As String = "SUMCOSTING"
        Public Const csSumIncomes As String = "SUMINCOMES"
        Public Const csSumDiff As String = "SUMDIFF"
        Public Const csUseIdealpatent As String = "USEIDEALPATENT"
        ''' <summary>
        ''' REPORT and ZYKLUS, together with the EMPFCOUNTRY, ACTIVE and NRSORT constants below,
        ''' have no counterpart in TabClst.ST01.
        ''' </summary>
        Public Const csReport As String = "REPORT"
        Public Const csZyklus As String = "ZYKLUS"

        Public Const csEmpfCountryIdBer As String = "EMPFCOUNTRYIDBER"
        Public Const csEmpfCountryMan As String = "EMPFCOUNTRYMAN"
        Public Const csActive As String = "ACTIVE"

        ''' <summary>
        ''' These are two separate sort columns; the digit is part of each column name, not an index
        ''' into a list.
        ''' </summary>
        Public Const csNrSort1 As String = "NRSORT1"
        Public Const csNrSort2 As String = "NRSORT2"

        ''' <summary>
        ''' Uses the FAMIEXPLSTRENGTH columns, where TabClst.ST01.Countries uses CASUEXPLSTRENGTH.
        ''' </summary>
        Public Class ST01
            ''' <summary>
            ''' ST01 members are reached as TabClus.ST01.csRegionalStrength; these three plain
            ''' strengths have the same strings as TabClst.ST01.Countries and are not the
            ''' MAIN-prefixed top-level columns.
            ''' </summary>
            Public Const csRegionalStrength As String = "REGIONALSTRENGTH"
            Public Const csTechnoStrength As String = "TECHNOSTRENGTH"
            Public Const csPatentStrength As String = "PATENTSTRENGTH"

            Public Const csProofInfri As String = "PROOFINFRI"
            Public Const csProductIDBer As String = "PRODUCTIDBER"
            Public Const csProductCOMIDBer As String = "PRODUCTCOMIDBER"

            Public Const csFamiExplStrength As String = "FAMIEXPLSTRENGTH"
            Public Const csFamiExplStrengthWGHT As String = "FAMIEXPLSTRENGTHWGHT"
            Public Const csFamiExplStrengthValue As String = "FAMIEXPLSTRENGTHVALUE"

            ''' <summary>
            ''' This is the same option triple as in TabClst.ST01.Countries, with the A, L and ST
            ''' prefixes matching the count and percent columns of the outer class.
            ''' </summary>
            Public Const csAOption As String = "AOPTION"
            Public Const csLOption As String = "LOPTION"
            Public Const csSTOption As String = "STOPTION"
            Public Const csTRelevant As String = "TRELEVANT"

            Public Const csLandIDBer As String = "LANDIDBER"
            Public Const csTLandIDBer As String = "TLANDIDBER"

            Public Const csTRegionalStrength As String = "TREGIONALSTRENGTH"
            Public Const csTTechnoStrength As String = "TTECHNOSTRENGTH"
            Public Const csTPatentStrength As String = "TPATENTSTRENGTH"
            ''' <summary>
            ''' This is the T form of csFamiExplStrength, but ST01 declares no T forms for the WGHT
            ''' and VALUE columns, unlike TabClst.ST01.Countries, which has all three for
            ''' CASUEXPLSTRENGTH.
            ''' </summary>
            Public Const csTFAMIExplStrength As String = "TFAMIEXPLSTRENGTH"
            ''' <summary>
            ''' This constant and the three after it have no counterpart in TabClst.ST01.Countries,
            ''' so code written against both classes cannot expect these columns on the TabClst
            ''' side.
            ''' </summary>
            Public Const csAutoSinnvCountries As String = "AUTOSINNVCOUNTRIES"
            Public Const csSinnVCountriesValue As String = "SINNVCOUNTRIESVALUE"
            Public Const csSinnvCountriesMan As String = "SINNVCOUNTRIESMAN"
            Public Const csLKMaxAussch As String = "LKMAXAUSSCH"
        End Class

        ''' <summary>
        ''' The two TF columns also appear in TabPRDT.ST01.
        ''' </summary>
        Public Class ST02
            ''' <summary>
            ''' IDEALPATENT matches TabClst.ST01.ST02.csIdealPatent, the only member of that class;
            ''' PRODUCT and the two TF columns exist in this ST02 alone among the classes here.
            ''' </summary>
            Public Const csIdealPatent As String = "IDEALPATENT"
            Public Const csProduct As String = "PRODUCT"
            Public Const csTFProductMarketSizeAuto As String = "TFPRODUCTMARKETSIZEAUTO"
            Public Const csTFMarketShare As String = "TFMARKETSHARE"
        End Class
    End Class
End Namespace
