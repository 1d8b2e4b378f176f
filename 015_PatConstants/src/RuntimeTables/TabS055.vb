' Declares the column-name constants of a runtime table. The member csColFrstGALBETO holds
' FRSTCNTX, not its own name, and several members use a lower-case cscol prefix. VB ignores
' identifier case, so either spelling compiles.
Namespace RuntimeTables

    Public Class TabS055

#Region "const table columns"

        Public Const csColEvent As String = "EVENT"
        Public Const csColFrstObject As String = "FRSTOBJECT"
        Public Const csColFrstGALBETO As String = "FRSTCNTX"
        Public Const csColVNRE As String = "VNRE"
        Public Const cscolTypSl As String = "TYPSL"
        Public Const cscolANSL As String = "ANSL"
        Public Const cscolGebKe As String = "GEBKE"
        Public Const cscolTermin As String = "TERMIN"
        Public Const cscolStrdat As String = "STRDAT"
        Public Const cscolStrId As String = "STRID"
        Public Const cscolFrstId As String = "FRSTID"


#End Region

    End Class

End Namespace
