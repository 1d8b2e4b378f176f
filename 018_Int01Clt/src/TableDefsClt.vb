Option Strict On
Option Explicit On

' PatConstants.TableDefsClt: the client's typed tables (only the table IAdrsContainer returns).
Namespace Global.PatConstants

    Partial Public Class TableDefsClt : Inherits DataSet

        ''' <summary>Persons found by address function (IAdrsContainer.PersonsWithFunction).</summary>
        Public Class AdrsInfoDataTable : Inherits DataTable
            Public Sub New()
                MyBase.New("AdrsInfo")
            End Sub
        End Class

    End Class

End Namespace
