Option Strict On
Option Explicit On

Imports Int01Clt
Imports System.Data

Namespace Global.PatConstants

#Region "log files"
    Partial Public Class TableDefs : Inherits DataSet

    End Class
#End Region

End Namespace
