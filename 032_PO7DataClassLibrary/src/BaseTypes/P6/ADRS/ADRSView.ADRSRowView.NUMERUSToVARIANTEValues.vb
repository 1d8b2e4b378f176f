Imports System.ComponentModel
Imports PatConstants.Languages
Imports PatConstants.SqlPath
Imports PatConstants.TableConstants
Imports PO7DataClassLibrary.BaseTypes.Enumerations
Imports PO7DataClassLibrary.BaseTypes.Helper
Imports ObroFen.Data
Imports ObroFen.Data.Constraints
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Interfaces
Imports ObroFen.Data.Specialized
Imports StringHlp

Namespace BaseTypes.P6.ADRS

    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class ADRSRowView
            Inherits ModelRowView

            <DisplayName("NUMERUS_DESC")>
            Public Property NUMERUS_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("NUMERUS_VALUE1")>
            Public Property NUMERUS_VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("NUMERUS_VALUE2")>
            Public Property NUMERUS_VALUE2() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUE2Column, value)
                End Set
            End Property

            <DisplayName("NUMERUS_VALUE3")>
            Public Property NUMERUS_VALUE3() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUE3Column, value)
                End Set
            End Property

            <DisplayName("NUMERUS_VALUE4")>
            Public Property NUMERUS_VALUE4() As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, ADRSView).NUMERUS_VALUE4Column)
                End Get
                Set(ByVal value As Double)
                    Me.Set(Of Double)(DirectCast(_container, ADRSView).NUMERUS_VALUE4Column, value)
                End Set
            End Property

            <DisplayName("NUMERUS_VALUE5")>
            Public Property NUMERUS_VALUE5() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUE5Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUE5Column, value)
                End Set
            End Property

            <DisplayName("NUMERUS")>
            Public Property NUMERUS_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("NUMERUS_VALUEFIC")>
            Public Property NUMERUS_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("NUMERUS_VALUEINFOCONDPARAM")>
            Public Property NUMERUS_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("NUMERUS_VALUEQMODE")>
            Public Property NUMERUS_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).NUMERUS_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("PERSART_DESC")>
            Public Property PERSART_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).PERSART_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).PERSART_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("PERSART")>
            Public Property PERSART_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).PERSART_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).PERSART_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("PERSART_VALUEFIC")>
            Public Property PERSART_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).PERSART_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).PERSART_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("PERSART_VALUEINFOCONDPARAM")>
            Public Property PERSART_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).PERSART_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).PERSART_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("PERSART_VALUEQMODE")>
            Public Property PERSART_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).PERSART_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).PERSART_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("SATZTYP_DESC")>
            Public Property SATZTYP_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).SATZTYP_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).SATZTYP_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("SATZTYP")>
            Public Property SATZTYP_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).SATZTYP_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).SATZTYP_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("SATZTYP_VALUEFIC")>
            Public Property SATZTYP_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).SATZTYP_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).SATZTYP_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("SATZTYP_VALUEINFOCONDPARAM")>
            Public Property SATZTYP_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).SATZTYP_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).SATZTYP_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("SATZTYP_VALUEQMODE")>
            Public Property SATZTYP_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).SATZTYP_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).SATZTYP_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("SPRSL_DESC")>
            Public Property SPRSL_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).SPRSL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).SPRSL_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("SPRSL")>
            Public Property SPRSL_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).SPRSL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).SPRSL_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("SPRSL_VALUEFIC")>
            Public Property SPRSL_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).SPRSL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).SPRSL_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("SPRSL_VALUEINFOCONDPARAM")>
            Public Property SPRSL_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).SPRSL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).SPRSL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("SPRSL_VALUEQMODE")>
            Public Property SPRSL_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).SPRSL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).SPRSL_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("STATUS_DESC")>
            Public Property STATUS_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).STATUS_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).STATUS_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("STATUS_VALUE1")>
            Public Property STATUS_VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).STATUS_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).STATUS_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("STATUS_VALUE2")>
            Public Property STATUS_VALUE2() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).STATUS_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).STATUS_VALUE2Column, value)
                End Set
            End Property

            <DisplayName("STATUS_VALUE3")>
            Public Property STATUS_VALUE3() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).STATUS_VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).STATUS_VALUE3Column, value)
                End Set
            End Property

            <DisplayName("STATUS_VALUE4")>
            Public Property STATUS_VALUE4() As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, ADRSView).STATUS_VALUE4Column)
                End Get
                Set(ByVal value As Double)
                    Me.Set(Of Double)(DirectCast(_container, ADRSView).STATUS_VALUE4Column, value)
                End Set
            End Property

            <DisplayName("STATUS_VALUE5")>
            Public Property STATUS_VALUE5() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).STATUS_VALUE5Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).STATUS_VALUE5Column, value)
                End Set
            End Property

            <DisplayName("STATUS")>
            Public Property STATUS_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).STATUS_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).STATUS_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("STATUS_VALUEFIC")>
            Public Property STATUS_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).STATUS_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).STATUS_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("STATUS_VALUEINFOCONDPARAM")>
            Public Property STATUS_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).STATUS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).STATUS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("STATUS_VALUEQMODE")>
            Public Property STATUS_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).STATUS_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).STATUS_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VARIANTE_DESC")>
            Public Property VARIANTE_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).VARIANTE_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).VARIANTE_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VARIANTE")>
            Public Property VARIANTE_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).VARIANTE_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).VARIANTE_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("VARIANTE_VALUEFIC")>
            Public Property VARIANTE_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).VARIANTE_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).VARIANTE_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VARIANTE_VALUEINFOCONDPARAM")>
            Public Property VARIANTE_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).VARIANTE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).VARIANTE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("VARIANTE_VALUEQMODE")>
            Public Property VARIANTE_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSView).VARIANTE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSView).VARIANTE_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
