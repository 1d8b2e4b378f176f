' Typed string properties on a row of the BV_KTOBERView model view, each finding its column object
' on the owning view and passing reads and writes to the inherited generic Get and Set of
' ModelRowView. The row class keeps no value of its own, and every accessor needs the row's
' _container to be a BV_KTOBERView.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.BUBE
    Partial Public Class BV_KTOBERView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class BV_KTOBERRowView
            Inherits ModelRowView

            <System.ComponentModel.DisplayName("BUNETTOBER_VALUEQMODE")>
            Public Property BUNETTOBER_VALUEQMODE() As String
                Get
                    ' DirectCast throws InvalidCastException, rather than returning Nothing, when
                    ' _container is some other view type.
                    Dim container = DirectCast(_container, BV_KTOBERView)
                    Return [Get](Of String)(DirectCast(container.BUNETTOBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Dim container = DirectCast(_container, BV_KTOBERView)
                    ' The column is cast to ModelColumn(Of String) so that the generic Set gets a
                    ' column whose type argument matches the value.
                    [Set](Of String)(DirectCast(container.BUNETTOBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BUNETTOBER_VALUEINFOCONDPARAM")>
            Public Property BUNETTOBER_VALUEINFOCONDPARAM() As String
                Get
                    Dim container = DirectCast(_container, BV_KTOBERView)
                    Return [Get](Of String)(DirectCast(container.BUNETTOBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Dim container = DirectCast(_container, BV_KTOBERView)
                    [Set](Of String)(DirectCast(container.BUNETTOBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The display name differs from the property name, so UI bindings that read
            ''' DisplayName label this property BUNETTOBER.
            ''' </summary>
            <System.ComponentModel.DisplayName("BUNETTOBER")>
            Public Property BUNETTOBER_VALUEDB() As String
                Get
                    Dim container = DirectCast(_container, BV_KTOBERView)
                    Return [Get](Of String)(DirectCast(container.BUNETTOBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Dim container = DirectCast(_container, BV_KTOBERView)
                    [Set](Of String)(DirectCast(container.BUNETTOBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class
End Namespace
