' Holds column-name constants for a runtime table on four levels: the outer class, the groups
' ST01, ST02 and ST04, and two groups inside ST04 that reuse the names ST01 and ST02. Because
' those inner names repeat outer ones, a reference must give the full path. For example,
' TabVnRe.ST04.ST02.csColParamKey and TabVnRe.ST02.csColBeaAdrsId sit in different classes.
Namespace RuntimeTables

    Public Class TabVnRe

#Region "Const Table Columns"

        Public Const csColReason As String = "REASON"

#End Region

        Public Class ST01

#Region "Const Table Columns"

            Public Const csColTermType As String = "TERMTYPE"
            ''' <summary>
            ''' Inside ST01 this member shadows the outer csColReason, so an unqualified csColReason
            ''' there resolves to this one. Both hold REASON, so either choice yields the same
            ''' string.
            ''' </summary>
            Public Const csColReason As String = "REASON"
            Public Const csColActivity As String = "ACTIVITY"
            Public Const csColTermId As String = "TERMID"
            Public Const csColDateId As String = "DATEID"
            Public Const csColPeriod As String = "PERIOD"
            Public Const csColRounding As String = "ROUNDING"
            Public Const csColEndTerm As String = "ENDTERM"
            ''' <summary>
            ''' The value is BEDINGUNG, not the word in the member name. Match on the value.
            ''' </summary>
            Public Const csColCondition As String = "BEDINGUNG"

#End Region

        End Class


        Public Class ST02

#Region "Const Table Columns"

            ''' <summary>
            ''' BEAFKT and BEAADRSID are the same strings as in TabNotationInfo.ST01.
            ''' </summary>
            Public Const csColBeafkt As String = "BEAFKT"
            Public Const csColBeaAdrsId As String = "BEAADRSID"
            Public Const csColBeaDescFegru As String = "BEADESCFEGRU"
            Public Const csColBeaDescRela As String = "BEADESCRELA"

#End Region

        End Class


        Public Class ST04

#Region "Const Table Columns"

            Public Const csColConditionID As String = "CONDITIONID"
            Public Const csColOperand1 As String = "OPERAND1"
            Public Const csColOperand2 As String = "OPERAND2"
            Public Const csColOperator As String = "OPERATOR"
            Public Const csColOperand2Desc As String = "OPERAND2DESC"
            Public Const csColOperand2IsValue As String = "OPERAND2ISVALUE"
            Public Const csColOperand1Params As String = "OPERAND1PARAMS"
            Public Const csColOperand2Params As String = "OPERAND2PARAMS"
            Public Const csColOperand1Mode As String = "OPERAND1MODE"

#End Region

            ' Params
            Public Class ST01


#Region "Const Table Columns"

                ''' <summary>
                ''' The member csColOperandIn stores OPERAND2IN, including the digit that the name
                ''' leaves out.
                ''' </summary>
                Public Const csColOperandIn As String = "OPERAND2IN"

#End Region

            End Class


            Public Class ST02

#Region "Const Table Columns"

                Public Const csColParamKey As String = "PARAMKEY"
                Public Const csColParamValue As String = "PARAMVALUE"
                Public Const csColParamValueReadonly As String = "PARAMVALUEREADONLY"

#End Region

            End Class

        End Class

    End Class

End Namespace
