' Holds uppercase column names for a family table, and nested ST01, ST02 and ST03 classes hold
' column names under those names. Many of these values also appear in TabFamiGen, so constants
' from either class can point at the same column text.
Namespace RuntimeTables
    Public Class TabFami

        Public Const csAPPTITLE As String = "APPTITLE"
        Public Const csDATECREATED As String = "DATECREATED"
        Public Const csProjectType As String = "PROJECTTYPE"
        Public Const csProjectNr As String = "PROJECTNR"
        Public Const csClass As String = "CLASS"
        Public Const csAbstracts As String = "ABSTRACTS"
        Public Const csTimeStamp As String = "TIMESTAMP"
        Public Const csRegStatus As String = "REGSTATUS"
        Public Const csAppStatus As String = "APPSTATUS"
        Public Const csVBindung As String = "VBINDUNG"
        Public Const csCasuStatus As String = "CASUSTATUS"

        Public Const csSumCosting As String = "SUMCOSTING"
        Public Const csSumIncomes As String = "SUMINCOMES"

        ''' <summary>
        ''' The yearly columns reuse the SUMCOSTING and SUMINCOMES stems with a LASTYEAR or THISYEAR
        ''' suffix, giving four extra names beside the two totals above.
        ''' </summary>
        Public Const csSumCostingLastYear As String = "SUMCOSTINGLASTYEAR"
        Public Const csSumCostingThisYear As String = "SUMCOSTINGTHISYEAR"
        Public Const csSumIncomesLastYear As String = "SUMINCOMESLASTYEAR"
        Public Const csSumIncomesThisYear As String = "SUMINCOMESTHISYEAR"

        Public Const csFamSl As String = "FAMSL"

        Public Class ST01
            ''' <summary>
            ''' "LAND" recurs as TabS022.csColLand and TabLaCi.ST01.csColLand.
            ''' </summary>
            Public Const csVgArt As String = "VGART"
            Public Const csLand As String = "LAND"
            Public Const csAppDate As String = "APPDATE"
            Public Const csPrioDate As String = "PRIODATE"
            Public Const csAppNum As String = "APPNUMBER"
            Public Const csPubDate As String = "PUBDATE"
            Public Const csVoeDate As String = "VOEDATE"
            Public Const csPatNr As String = "PATENTNR"

            ''' <summary>
            ''' STATUS and CASESTATUS are separate columns. CASESTATUS also appears in ST02, in the
            ''' outer CASUSTATUS-named neighbour's sibling TabFamiGen, and so matches there as the
            ''' same text.
            ''' </summary>
            Public Const csStatus As String = "STATUS"
            Public Const csCaseStatus As String = "CASESTATUS"
        End Class

        Public Class ST02
            Public Const csUZ As String = "UZ"
            Public Const csLicensetype As String = "LICENSETYPE"
            Public Const csLicenseholder As String = "LICENSEHOLDER"
            Public Const csCaseStatus As String = "CASESTATUS"
        End Class

        Public Class ST03
            Public Const csPersFunction As String = "PERSFUNCTION"
            Public Const csPortion As String = "PORTION"
            Public Const csAdrsId As String = "ADRSID"
        End Class
    End Class
End Namespace
