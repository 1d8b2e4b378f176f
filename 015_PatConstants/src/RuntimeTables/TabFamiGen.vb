' Holds column names that largely repeat TabFami's values under partly different member names; for
' example, csIncomes holds "SUMINCOMES", where TabFami uses csSumIncomes.
Namespace RuntimeTables
    Public Class TabFamiGen
        Public Const csFilterId As String = "FILTERID"

        ''' <summary>
        ''' These values are spelled TITEL, while TabFami.csAPPTITLE holds "APPTITLE", so the two
        ''' classes name different columns here.
        ''' </summary>
        Public Const csInventionTitel As String = "INVENTIONTITEL"
        Public Const csApptitel As String = "APPTITEL"

        Public Const csProjectType As String = "PROJECTTYPE"
        Public Const csProjectNR As String = "PROJECTNR"
        Public Const csClass As String = "CLASS"
        Public Const csPatents As String = "PATENTS"
        Public Const csAbstracts As String = "ABSTRACTS"

        Public Const csSumcosting As String = "SUMCOSTING"
        Public Const csSumcostingThisYear As String = "SUMCOSTINGTHISYEAR"
        Public Const csSumcostingLastYear As String = "SUMCOSTINGLASTYEAR"

        Public Const csIncomes As String = "SUMINCOMES"
        Public Const csIncomesThisYear As String = "SUMINCOMESTHISYEAR"
        Public Const csIncomesLastYear As String = "SUMINCOMESLASTYEAR"

        Public Const csVBindung As String = "VBINDUNG"
        Public Const csLicences As String = "LICENCES"
        Public Const csCaseStatus As String = "CASESTATUS"

        Public Class ST01
            ''' <summary>
            ''' This member uses the cd prefix rather than cs, but it is an ordinary string
            ''' constant.
            ''' </summary>
            Public Const cdPersons As String = "PERSONS"
        End Class
    End Class
End Namespace
