Namespace RuntimeTables
    ''' <summary>
    ''' REGSTATUS, SUMCOSTING and related columns, which are top level in TabFami, sit under ST01
    ''' here.
    ''' </summary>
    Public Class TabCaSu
        ''' <summary>
        ''' Each constant holds a column name string; as a Const it is implicitly Shared, so it is
        ''' read through the class path, such as TabCaSu.csInventors, with no instance.
        ''' </summary>
        Public Const csInventors As String = "INVENTORS"

        Public Const csAPPTITLE As String = "APPTITLE"
        Public Const csAPPLICANT As String = "APPLICANT"
        Public Const csDATECREATED As String = "DATECREATED"
        Public Const csProjectType As String = "PROJECTTYPE"
        Public Const csClass As String = "CLASS"
        Public Const csAbstracts As String = "ABSTRACTS"

        ''' <summary>
        ''' ST01 is nested in TabCaSu, so its members are reached as TabCaSu.ST01.csRegStatus;
        ''' moving a constant to another level changes every reference path that names it.
        ''' </summary>
        Public Class ST01
            Public Const csRegStatus As String = "REGSTATUS"
            Public Const csAppStatus As String = "APPSTATUS"
            Public Const csTimeStamp As String = "TIMESTAMP"
            Public Const csSumCosting As String = "SUMCOSTING"
            Public Const csSumIncomes As String = "SUMINCOMES"
            Public Const csVBindung As String = "VBINDUNG"
            Public Const csCasuStatus As String = "CASUSTATUS"
            ''' <summary>
            ''' Each of these four names is a base column with a year suffix added, e.g. SUMCOSTING
            ''' plus LASTYEAR gives SUMCOSTINGLASTYEAR, and they pair with csSumCosting and
            ''' csSumIncomes above.
            ''' </summary>
            Public Const csSumCostingLastYear As String = "SUMCOSTINGLASTYEAR"
            Public Const csSumCostingThisYear As String = "SUMCOSTINGTHISYEAR"
            Public Const csSumIncomesLastYear As String = "SUMINCOMESLASTYEAR"
            Public Const csSumIncomesThisYear As String = "SUMINCOMESTHISYEAR"
            ''' <summary>
            ''' Same column set as TabFami.ST01.
            ''' </summary>
            Public Class Applications
                Public Const csVgArt As String = "VGART"
                Public Const csLand As String = "LAND"
                Public Const csAppDate As String = "APPDATE"
                Public Const csPrioDate As String = "PRIODATE"
                ''' <summary>
                ''' The identifier does not match its value here: csAppNum yields APPNUMBER, and
                ''' csPatNr below yields PATENTNR, so search by the string when tracing where a
                ''' column is used.
                ''' </summary>
                Public Const csAppNum As String = "APPNUMBER"
                Public Const csPubDate As String = "PUBDATE"
                Public Const csVoeDate As String = "VOEDATE"
                Public Const csPatNr As String = "PATENTNR"

                Public Const csStatus As String = "STATUS"
                Public Const csCaseStatus As String = "CASESTATUS"
            End Class

            ''' <summary>
            ''' Nested inside ST01, so the path is TabCaSu.ST01.ST02, unlike TabFami.ST02.
            ''' </summary>
            Public Class ST02
                Public Const csUZ As String = "UZ"
                Public Const csLicensetype As String = "LICENSETYPE"
                Public Const csLicenseholder As String = "LICENSEHOLDER"
                ''' <summary>
                ''' Applications also declares csCaseStatus with the same string; the two are
                ''' separate members, so both must be changed together to keep the paths in step.
                ''' </summary>
                Public Const csCaseStatus As String = "CASESTATUS"
            End Class
        End Class
    End Class
End Namespace
