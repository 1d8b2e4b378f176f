' The constructors that the views' NewRow calls as New XRowView(view, innerRow): the generated
' row-view classes below declare none of their own. As ObroFen's own row views do, every row view
' of a view gets the view's parent row.

Namespace BaseTypes.PO.VZDF
    Partial Class FEGRUBERView
        Partial Class FEGRUBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class GROUP_BERView
        Partial Class GROUP_BERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class VZDFST01View
        Partial Class VZDFST01RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class VZDFST02View
        Partial Class VZDFST02RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class VZDFView
        Partial Class VZDFRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
End Namespace
