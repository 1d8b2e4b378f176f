' Holds column-name constants for a runtime table in three scopes: the outer columns, the ST01
' group and the ST02 group. Each value is the upper-case form of its member name, so a column can
' be found from either.
Namespace RuntimeTables

    Public Class TabNotationInfo

#Region "Const Table Columns"

        Public Const csColLfdNr As String = "LFDNR"
        Public Const csColFrstEndeDate As String = "FRSTENDEDATE"
        Public Const csColFrstEndeInfo As String = "FRSTENDEINFO"
        Public Const csColFrstType As String = "FRSTTYPE"
        Public Const csColFrstAnlass As String = "FRSTANLASS"
        Public Const csColFrstAktion As String = "FRSTAKTION"
        Public Const csColGebZhl As String = "GEBZHL"
        Public Const csColEndFrstId As String = "ENDFRSTID"
        Public Const csColVB As String = "VB"
        Public Const csColNeedReasonText As String = "NEEDREASONTEXT"
        Public Const csColReasonText As String = "REASONTEXT"

#End Region

        ''' <summary>
        ''' BEAFKT and BEAADRSID match the values in TabVnRe.ST02, while the two DESC values are
        ''' declared only in this group.
        ''' </summary>
        Public Class ST01

#Region "Const Table Columns"

            Public Const csColBeaFkt As String = "BEAFKT"
            Public Const csColBeaAdrsID As String = "BEAADRSID"
            Public Const csColBeaFktDesc As String = "BEAFKTDESC"
            Public Const csColBeaAdrsIDDesc As String = "BEAADRSIDDESC"

#End Region

        End Class


        ''' <summary>
        ''' MESSAGE in this group is the same string as TabNotationError.csColMessage.
        ''' </summary>
        Public Class ST02

#Region "Const Table Columns"

            Public Const csColMessageType As String = "MESSAGETYPE"
            Public Const csColMessage As String = "MESSAGE"
            Public Const csColIconIndex As String = "ICONINDEX"

#End Region

        End Class

    End Class

End Namespace
