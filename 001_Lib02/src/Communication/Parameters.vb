' Wraps the protocol's parameter table named "Data" through ProtocolAccess; only Friend code can
' construct it.
Namespace Communication
Public Class Parameters
    Inherits ProtocolAccess


#Region " Read Parameters "

    Public Const csParametersTableName As String = "Data"

#End Region

#Region " Write Parameters "

#End Region

    Friend Sub New(ByVal protocol As Protocol)

        MyBase.New(protocol, csParametersTableName)

    End Sub
End Class
End Namespace
