Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Namespace BaseTypes.PO.XDOC
Partial Public Class XDOCST05View

    Partial Public Class XDOCST05RowView
        Inherits ModelRowView

        <DisplayName("TOPICID_DESC")>
        Public Property TOPICID_VALUE as string
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, XDOCST05View).TOPICID_VALUEColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(Me._container, XDOCST05View).TOPICID_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("TOPICID_VALUEFIC")>
        Public Property TOPICID_VALUEFIC as string
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, XDOCST05View).TOPICID_VALUEFICColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(Me._container, XDOCST05View).TOPICID_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("TOPICID_VALUEQMODE")>
        Public Property TOPICID_VALUEQMODE as string
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, XDOCST05View).TOPICID_VALUEQMODEColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(Me._container, XDOCST05View).TOPICID_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("TOPICID_VALUEINFOCONDPARAM")>
        Public Property TOPICID_VALUEINFOCONDPARAM as string
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, XDOCST05View).TOPICID_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(Me._container, XDOCST05View).TOPICID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("TOPICID")>
        Public Property TOPICID_VALUEDB as string
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, XDOCST05View).TOPICID_VALUEDBColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(Me._container, XDOCST05View).TOPICID_VALUEDBColumn, value)
            End Set
        End Property

    End Class

  End Class


End Namespace
