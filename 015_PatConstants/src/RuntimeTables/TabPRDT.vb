' Holds the column names of a nested ST01 class, mostly market and risk figures plus a timestamp.
Namespace RuntimeTables
    Public Class TabPRDT
        Public Class ST01
            Public Const csColTimestamp As String = "TIMESTAMP"
            Public Const csColMarketPrice As String = "MARKETPRICE"
            Public Const csColMarketSize As String = "MARKETSIZE"
            ''' <summary>
            ''' Each AUTO column sits beside a base column of similar name, such as MARKETSIZE with
            ''' PRODUCTMARKETSIZEAUTO and RISKREDUCTION with RISKREDUCTIONAUTO.
            ''' </summary>
            Public Const csColProductMarketSizeAuto As String = "PRODUCTMARKETSIZEAUTO"
            Public Const csColTimeHorizon As String = "TIMEHORIZON"
            Public Const csColRiskReduction As String = "RISKREDUCTION"
            Public Const csColRiskReductionAuto As String = "RISKREDUCTIONAUTO"
            Public Const csColTFMarketShare As String = "TFMARKETSHARE"
            Public Const csColTFProductMarketSizeAuto As String = "TFPRODUCTMARKETSIZEAUTO"
        End Class
    End Class
End Namespace
