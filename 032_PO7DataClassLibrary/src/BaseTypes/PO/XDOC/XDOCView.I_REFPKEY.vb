Option Strict On
Option Explicit On

Imports ObroFen.Data

Namespace BaseTypes.PO.XDOC

    ' The child lookups XDOCView.XDOCRow.ColumnProperties.vb calls on its child tables, typed to each table's row: the
    ' rows whose REFPKEY is the parent's key, as ObroFen's ModelTable.I_REFPKEY finds and adds them.
    Partial Public Class XDOCST01View
        Partial Public Class XDOCST01Table

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As XDOCST01Row
                Return DirectCast(MyBase.I_REFPKEY(refpkey), XDOCST01Row)
            End Function

            Public Shadows Function I_REFPKEY(ByVal refpkey As String, ByVal rowIndex As Integer, ByVal ensureRow As Boolean) As XDOCST01Row
                Return DirectCast(MyBase.I_REFPKEY(refpkey, rowIndex, ensureRow), XDOCST01Row)
            End Function

            Public Shadows Function I_REFPKEY_List(ByVal refpkey As String) As IEnumerable(Of XDOCST01Row)
                Return MyBase.I_REFPKEY_List(refpkey).Cast(Of XDOCST01Row)()
            End Function

        End Class
    End Class

    Partial Public Class XDOCST02View
        Partial Public Class XDOCST02Table

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As XDOCST02Row
                Return DirectCast(MyBase.I_REFPKEY(refpkey), XDOCST02Row)
            End Function

            Public Shadows Function I_REFPKEY(ByVal refpkey As String, ByVal rowIndex As Integer, ByVal ensureRow As Boolean) As XDOCST02Row
                Return DirectCast(MyBase.I_REFPKEY(refpkey, rowIndex, ensureRow), XDOCST02Row)
            End Function

            Public Shadows Function I_REFPKEY_List(ByVal refpkey As String) As IEnumerable(Of XDOCST02Row)
                Return MyBase.I_REFPKEY_List(refpkey).Cast(Of XDOCST02Row)()
            End Function

        End Class
    End Class

    Partial Public Class XDOCST03View
        Partial Public Class XDOCST03Table

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As XDOCST03Row
                Return DirectCast(MyBase.I_REFPKEY(refpkey), XDOCST03Row)
            End Function

            Public Shadows Function I_REFPKEY(ByVal refpkey As String, ByVal rowIndex As Integer, ByVal ensureRow As Boolean) As XDOCST03Row
                Return DirectCast(MyBase.I_REFPKEY(refpkey, rowIndex, ensureRow), XDOCST03Row)
            End Function

            Public Shadows Function I_REFPKEY_List(ByVal refpkey As String) As IEnumerable(Of XDOCST03Row)
                Return MyBase.I_REFPKEY_List(refpkey).Cast(Of XDOCST03Row)()
            End Function

        End Class
    End Class

    Partial Public Class XDOCST04View
        Partial Public Class XDOCST04Table

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As XDOCST04Row
                Return DirectCast(MyBase.I_REFPKEY(refpkey), XDOCST04Row)
            End Function

            Public Shadows Function I_REFPKEY(ByVal refpkey As String, ByVal rowIndex As Integer, ByVal ensureRow As Boolean) As XDOCST04Row
                Return DirectCast(MyBase.I_REFPKEY(refpkey, rowIndex, ensureRow), XDOCST04Row)
            End Function

            Public Shadows Function I_REFPKEY_List(ByVal refpkey As String) As IEnumerable(Of XDOCST04Row)
                Return MyBase.I_REFPKEY_List(refpkey).Cast(Of XDOCST04Row)()
            End Function

        End Class
    End Class

    Partial Public Class XDOCST05View
        Partial Public Class XDOCST05Table

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As XDOCST05Row
                Return DirectCast(MyBase.I_REFPKEY(refpkey), XDOCST05Row)
            End Function

            Public Shadows Function I_REFPKEY(ByVal refpkey As String, ByVal rowIndex As Integer, ByVal ensureRow As Boolean) As XDOCST05Row
                Return DirectCast(MyBase.I_REFPKEY(refpkey, rowIndex, ensureRow), XDOCST05Row)
            End Function

            Public Shadows Function I_REFPKEY_List(ByVal refpkey As String) As IEnumerable(Of XDOCST05Row)
                Return MyBase.I_REFPKEY_List(refpkey).Cast(Of XDOCST05Row)()
            End Function

        End Class
    End Class

    Partial Public Class FEGRUBERView
        Partial Public Class FEGRUBERTable

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As FEGRUBERRow
                Return DirectCast(MyBase.I_REFPKEY(refpkey), FEGRUBERRow)
            End Function

            Public Shadows Function I_REFPKEY(ByVal refpkey As String, ByVal rowIndex As Integer, ByVal ensureRow As Boolean) As FEGRUBERRow
                Return DirectCast(MyBase.I_REFPKEY(refpkey, rowIndex, ensureRow), FEGRUBERRow)
            End Function

            Public Shadows Function I_REFPKEY_List(ByVal refpkey As String) As IEnumerable(Of FEGRUBERRow)
                Return MyBase.I_REFPKEY_List(refpkey).Cast(Of FEGRUBERRow)()
            End Function

        End Class
    End Class

    Partial Public Class XDOCView
        Partial Public Class USERDATZUIDBERTable

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As USERDATZUIDBERRow
                Return DirectCast(MyBase.I_REFPKEY(refpkey), USERDATZUIDBERRow)
            End Function

        End Class
        Partial Public Class USERDATAENIDBERTable

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As USERDATAENIDBERRow
                Return DirectCast(MyBase.I_REFPKEY(refpkey), USERDATAENIDBERRow)
            End Function

        End Class
        Partial Public Class STATETable

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As STATERow
                Return DirectCast(MyBase.I_REFPKEY(refpkey), STATERow)
            End Function

        End Class
        Partial Public Class CATEGORYTable

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As CATEGORYRow
                Return DirectCast(MyBase.I_REFPKEY(refpkey), CATEGORYRow)
            End Function

        End Class
        Partial Public Class SCOPETable

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As SCOPERow
                Return DirectCast(MyBase.I_REFPKEY(refpkey), SCOPERow)
            End Function

        End Class
        Partial Public Class DATASOURCETable

            Public Shadows Function I_REFPKEY(ByVal refpkey As String) As DATASOURCERow
                Return DirectCast(MyBase.I_REFPKEY(refpkey), DATASOURCERow)
            End Function

        End Class
    End Class

End Namespace
