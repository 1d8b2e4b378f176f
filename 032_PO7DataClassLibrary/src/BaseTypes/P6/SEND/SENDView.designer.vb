Namespace BaseTypes.P6.SEND
    Partial Public Class SENDView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class SENDRowView
            Inherits ObroFen.Data.ModelRowView

            <System.ComponentModel.DisplayName("RICHTUNG_VALUEINFOCONDPARAM")> _
            Public Property RICHTUNG_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).RICHTUNG_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).RICHTUNG_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RICHTUNG_VALUEQMODE")> _
            Public Property RICHTUNG_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).RICHTUNG_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).RICHTUNG_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS_DESC")> _
            Public Property STATUS_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS_VALUE1")> _
            Public Property STATUS_VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS_VALUE2")> _
            Public Property STATUS_VALUE2() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS_VALUE3")> _
            Public Property STATUS_VALUE3() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS_VALUE4")> _
            Public Property STATUS_VALUE4() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS_VALUE5")> _
            Public Property STATUS_VALUE5() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS")> _
            Public Property STATUS_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS_VALUEFIC")> _
            Public Property STATUS_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS_VALUEINFOCONDPARAM")> _
            Public Property STATUS_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("STATUS_VALUEQMODE")> _
            Public Property STATUS_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).STATUS_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VIA_DESC")> _
            Public Property VIA_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VIA_VALUE1")> _
            Public Property VIA_VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VIA_VALUE2")> _
            Public Property VIA_VALUE2() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VIA_VALUE3")> _
            Public Property VIA_VALUE3() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VIA_VALUE4")> _
            Public Property VIA_VALUE4() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VIA_VALUE5")> _
            Public Property VIA_VALUE5() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VIA")> _
            Public Property VIA_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VIA_VALUEFIC")> _
            Public Property VIA_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VIA_VALUEINFOCONDPARAM")> _
            Public Property VIA_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VIA_VALUEQMODE")> _
            Public Property VIA_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, SENDView).VIA_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class
End Namespace
