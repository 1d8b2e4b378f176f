' The constructors that the views' NewRow calls as New XRowView(view, innerRow): the generated
' row-view classes below declare none of their own. As ObroFen's own row views do, every row view
' of a view gets the view's parent row.

Namespace BaseTypes.Runtime
    Partial Class GenQueryDocument
        Partial Class ClientInfoView
            Partial Class ClientInfoRowView
                Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                    MyBase.New(container, container.ParentRow, innerRow)
                End Sub
            End Class
        End Class
    End Class
    Partial Class GenQueryDocument
        Partial Class CopyIntoFirmView
            Partial Class CopyIntoFirmRowView
                Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                    MyBase.New(container, container.ParentRow, innerRow)
                End Sub
            End Class
        End Class
    End Class
    Partial Class GenQueryDocument
        Partial Class DocInfoView
            Partial Class DocInfoRowView
                Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                    MyBase.New(container, container.ParentRow, innerRow)
                End Sub
            End Class
        End Class
    End Class
    Partial Class GenQueryDocument
        Partial Class DocParamsView
            Partial Class DocParamsRowView
                Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                    MyBase.New(container, container.ParentRow, innerRow)
                End Sub
            End Class
        End Class
    End Class
    Partial Class GenQueryDocument
        Partial Class FILTERView
            Partial Class FILTERRowView
                Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                    MyBase.New(container, container.ParentRow, innerRow)
                End Sub
            End Class
        End Class
    End Class
    Partial Class GenQueryDocument
        Partial Class FieldInfoRequestView
            Partial Class FieldInfoRequestRowView
                Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                    MyBase.New(container, container.ParentRow, innerRow)
                End Sub
            End Class
        End Class
    End Class
    Partial Class GenQueryDocument
        Partial Class ParamsView
            Partial Class ParamsRowView
                Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                    MyBase.New(container, container.ParentRow, innerRow)
                End Sub
            End Class
        End Class
    End Class
    Partial Class GenQueryDocument
        Partial Class TargetInfoView
            Partial Class TargetInfoRowView
                Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                    MyBase.New(container, container.ParentRow, innerRow)
                End Sub
            End Class
        End Class
    End Class
    Partial Class LISTINFOView
        Partial Class LISTINFORowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class LISTINGView
        ' The typed row view that NewRow and RowType name; the generated code declares none for this view.
        Partial Public Class LISTINGRowView
            Inherits ObroFen.Data.ModelRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
End Namespace
