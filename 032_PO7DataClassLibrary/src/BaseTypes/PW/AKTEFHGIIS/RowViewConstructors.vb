' The constructors that the views' NewRow calls as New XRowView(view, innerRow): the generated
' row-view classes below declare none of their own. As ObroFen's own row views do, every row view
' of a view gets the view's parent row.

Namespace BaseTypes.PW.AKTEFHGIIS
    Partial Class ADRSIDBERView
        Partial Class ADRSIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BMERKIDBERView
        Partial Class BMERKIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_ADRSBERView
        Partial Class BV_ADRSBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_AMTAZIDBERView
        Partial Class BV_AMTAZIDBERRowView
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
    Partial Class BV_BENLNDBERView
        Partial Class BV_BENLNDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_BETRAGIDBERView
        Partial Class BV_BETRAGIDBERRowView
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
    Partial Class BV_ERFBERView
        Partial Class BV_ERFBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_ERGGERICHTBERView
        Partial Class BV_ERGGERICHTBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_HISTIDBERView
        Partial Class BV_HISTIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_KLASSMRBERView
        Partial Class BV_KLASSMRBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_PRIOAZBERView
        Partial Class BV_PRIOAZBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_RT_TAXLITYPBERView
        Partial Class BV_RT_TAXLITYPBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_SENIOAZBERView
        Partial Class BV_SENIOAZBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_VARFLDIDBERView
        Partial Class BV_VARFLDIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class BV_VERWEIIDBERView
        Partial Class BV_VERWEIIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class C01TEXTEIDBERView
        Partial Class C01TEXTEIDBERRowView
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
    Partial Class KLASSPTBERView
        Partial Class KLASSPTBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class MENGEIDBERView
        Partial Class MENGEIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class P5AKTEView
        Partial Class P5AKTERowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class TRAPOIDBERView
        Partial Class TRAPOIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class UIDBEABERView
        Partial Class UIDBEABERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
    Partial Class VIELZWIDBERView
        Partial Class VIELZWIDBERRowView
            Public Sub New(ByVal container As ObroFen.Data.ModelView, ByVal innerRow As ObroFen.Data.ModelRowBase)
                MyBase.New(container, container.ParentRow, innerRow)
            End Sub
        End Class
    End Class
End Namespace
