' The constructors that the views' NewRow calls as New XRowView(view, innerRow): the generated
' row-view classes below declare none of their own. As ObroFen's own row views do, every row view
' of a view gets the view's parent row.

Namespace BaseTypes.PI.BIBLIMP
    Partial Class BIBLIMPOST01View
        Partial Class BIBLIMPOST01RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BIBLIMPOST02View
        Partial Class BIBLIMPOST02RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BIBLIMPOST03ST01View
        Partial Class BIBLIMPOST03ST01RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BIBLIMPOST03View
        Partial Class BIBLIMPOST03RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BIBLIMPOST04View
        Partial Class BIBLIMPOST04RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BIBLIMPOST05View
        Partial Class BIBLIMPOST05RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BIBLIMPOST06ST01View
        Partial Class BIBLIMPOST06ST01RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BIBLIMPOST06View
        Partial Class BIBLIMPOST06RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BIBLIMPOST07View
        Partial Class BIBLIMPOST07RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BIBLIMPOView
        Partial Class BIBLIMPORowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class COMBOBOXDEFView
        Partial Class COMBOBOXDEFRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class COMBOBOXDEF_VALUEST00View
        Partial Class COMBOBOXDEF_VALUEST00RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class COMBOBOXDEF_VALUEST01View
        Partial Class COMBOBOXDEF_VALUEST01RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class COMBOBOXDEF_VALUEST02View
        Partial Class COMBOBOXDEF_VALUEST02RowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
End Namespace
