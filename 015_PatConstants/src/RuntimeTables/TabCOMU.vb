' Keeps the column names of a runtime table and of its nested groups ST01, ST02 and ST04 as string
' constants. Each group is a separate scope, so callers qualify a name by its full path, for
' example TabCOMU.ST02.csColRefId.
Namespace RuntimeTables

    Public Class TabCOMU

#Region "Const Table Columns"

        Public Const csMessageBlock As String = "MESSAGEBLOCK"
        Public Const csSender As String = "SENDER"

#End Region

        Public Class ST01

#Region "Const Table Columns"

            Public Const csEmailState As String = "EMAILSTATE"
            Public Const csEmailStateTxt As String = "EMAILSTATETXT"
            Public Const csAcknowledgement As String = "ACKNOWLEDGEMENT"
            Public Const csAcknowledgeDate As String = "ACKNOWLEDGEDATE"

#End Region

        End Class


        Public Class ST02

#Region "Const Table Columns"

            Public Const csColRefContext As String = "REFCONTEXT"
            Public Const csColRefId As String = "REFID"
            Public Const csColAddressee As String = "ADDRESSEE"

#End Region

        End Class


        Public Class ST04

#Region "Const Table Columns"

            ''' <summary>
            ''' COMBOBOXDEF and COMBOBOXVALUE repeat the strings of TabAdrs.ST01. VB resolves
            ''' identifiers without regard to case, so the capitalised member names here read the
            ''' same as mixed-case ones.
            ''' </summary>
            Public Const csColCOMBOBOXDEF As String = "COMBOBOXDEF"
            Public Const csColCOMBOBOXVALUE As String = "COMBOBOXVALUE"
            Public Const csColCOMBODATE As String = "COMBODATE"
            Public Const csColCOMBOVARFIELD As String = "COMBOVARFIELD"
            Public Const csColCOMBOCOMMENT As String = "COMBOCOMMENT"

#End Region

        End Class
    End Class

End Namespace
