' Holds names for a communication table. Two are relation names (MESSAGES, REFERENCES), and the
' rest are column names on the main table and on the nested ST01 and ST03 classes.
Namespace RuntimeTables
    Public Class TabKomu
        Public Const csRelMessages As String = "MESSAGES"
        Public Const csRelReferences As String = "REFERENCES"

        Public Const csStatus As String = "STATUS"
        Public Const csSendDate As String = "SENDDATE"

        Public Const csColAdrsseeBer As String = "ADRSSEEBER"
        Public Const csColBaseId As String = "BASEID"
        Public Const csColBeschrIdBer As String = "BESCHRIDBER"
        Public Const csColZuOrdIdBer As String = "ZUORDIDBER"
        Public Const csColBDMerkIdBer As String = "BDMERKIDBER"

        Public Const csColVielZwIdBer As String = "VIELZWIDBER"

        Public Class ST01
            Public Const csAcknowledge As String = "ACKNOWLEDGEDATE"
            ''' <summary>
            ''' The member says Done, but the stored name is UNTILDATE, so search by the constant.
            ''' </summary>
            Public Const csDone As String = "UNTILDATE"
        End Class

        Public Class ST03
            '-> Fieldidentifier bediehen, kein Anzeigefeld.
            Public Const csCheckId = "CHECKID"
            Public Const csCheckValue = "CHECKVALUE"
        End Class
    End Class
End Namespace
