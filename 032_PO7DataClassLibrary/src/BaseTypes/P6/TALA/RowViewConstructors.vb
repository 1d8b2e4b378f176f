' The constructors that the views' NewRow calls as New XRowView(view, innerRow): the generated
' row-view classes below declare none of their own. As ObroFen's own row views do, every row view
' of a view gets the view's parent row.

Namespace BaseTypes.P6.TALA
    Partial Class BV_AMTAZDTBERView
        Partial Class BV_AMTAZDTBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_BDMERKIDBERView
        Partial Class BV_BDMERKIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_BMERKIDBERView
        Partial Class BV_BMERKIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_CMERKIDBERView
        Partial Class BV_CMERKIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_FÄIDBERView
        Partial Class BV_FÄIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_LAUFZTBERView
        Partial Class BV_LAUFZTBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_LZYBERView
        Partial Class BV_LZYBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_PRIODTBERView
        Partial Class BV_PRIODTBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_TAXBMERKIDBERView
        Partial Class BV_TAXBMERKIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_TAXFABASOPBERView
        Partial Class BV_TAXFABASOPBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_ZHLABWBERView
        Partial Class BV_ZHLABWBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class FEGRUView
        Partial Class FEGRURowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class TALAView
        Partial Class TALARowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class TAXZHLÜBERView
        Partial Class TAXZHLÜBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class VARFLDIDBERView
        Partial Class VARFLDIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
End Namespace
