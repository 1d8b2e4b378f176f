' Gives each BUBEView row a set of string properties under the prefixes BUTYP, FORDVERBKTO and UZ,
' with variants for the value, the database value, FIC, INFOCONDPARAM and QMODE. No property keeps
' a field of its own. Each getter and setter casts the row's _container to BUBEView, takes the
' matching column object from it and passes that column to the Get or Set inherited from
' ModelRowView. A row therefore works only while _container is a BUBEView: DirectCast throws
' InvalidCastException for any other type, and a Nothing container fails on the member access.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.BUBE
    Partial Public Class BUBEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class BUBERowView
            Inherits ModelRowView

            ''' <summary>
            ''' BUTYP has only the FIC, INFOCONDPARAM and QMODE variants here, and each caption is
            ''' the same as its property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("BUTYP_VALUEFIC")>
            Public Property BUTYP_VALUEFIC As String
                Get
                    ' The column is looked up on every read rather than held by the row. CType
                    ' gives it the ModelColumn(Of String) type that the string property passes to
                    ' Get.
                    Return [Get](CType(DirectCast(_container, BUBEView).BUTYP_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes hand the same column object to the inherited Set. A value set here is
                    ' therefore read back through Get on that column, not through any field of
                    ' this property.
                    [Set](CType(DirectCast(_container, BUBEView).BUTYP_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BUTYP_VALUEINFOCONDPARAM")>
            Public Property BUTYP_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).BUTYP_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).BUTYP_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BUTYP_VALUEQMODE")>
            Public Property BUTYP_VALUEQMODE As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).BUTYP_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).BUTYP_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The caption is FORDVERBKTO_DESC, not the property name. A grid or property sheet
            ''' reading DisplayName labels this column with the DESC caption, while code calls it
            ''' FORDVERBKTO_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("FORDVERBKTO_DESC")>
            Public Property FORDVERBKTO_VALUE As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).FORDVERBKTO_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).FORDVERBKTO_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The plain caption FORDVERBKTO belongs to the _VALUEDB property, not to _VALUE. To
            ''' map a displayed caption back to a property, follow the attribute rather than the
            ''' name.
            ''' </summary>
            <System.ComponentModel.DisplayName("FORDVERBKTO")>
            Public Property FORDVERBKTO_VALUEDB As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).FORDVERBKTO_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).FORDVERBKTO_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' From here the FORDVERBKTO variants FIC, INFOCONDPARAM and QMODE again have captions
            ''' equal to their property names.
            ''' </summary>
            <System.ComponentModel.DisplayName("FORDVERBKTO_VALUEFIC")>
            Public Property FORDVERBKTO_VALUEFIC As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).FORDVERBKTO_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).FORDVERBKTO_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FORDVERBKTO_VALUEINFOCONDPARAM")>
            Public Property FORDVERBKTO_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).FORDVERBKTO_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).FORDVERBKTO_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FORDVERBKTO_VALUEQMODE")>
            Public Property FORDVERBKTO_VALUEQMODE As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).FORDVERBKTO_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).FORDVERBKTO_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' UZ follows the FORDVERBKTO layout: the _VALUE property carries the UZ_DESC caption.
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ_DESC")>
            Public Property UZ_VALUE As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).UZ_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).UZ_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The bare UZ caption is on the _VALUEDB property, the same swap as for
            ''' FORDVERBKTO_VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ")>
            Public Property UZ_VALUEDB As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).UZ_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).UZ_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("UZ_VALUEFIC")>
            Public Property UZ_VALUEFIC As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).UZ_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).UZ_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("UZ_VALUEINFOCONDPARAM")>
            Public Property UZ_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Every accessor reads its column from BUBEView. A new variant needs a matching Column
            ''' property there, typed so that the CType to ModelColumn(Of String) succeeds, or the
            ''' cast fails at run time.
            ''' </summary>
            <System.ComponentModel.DisplayName("UZ_VALUEQMODE")>
            Public Property UZ_VALUEQMODE As String
                Get
                    Return [Get](CType(DirectCast(_container, BUBEView).UZ_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(DirectCast(_container, BUBEView).UZ_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace
