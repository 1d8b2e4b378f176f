' Exposes SECID and UIDBEA columns of an RGPOST02View row as typed String properties on its row
' view. Every getter and setter casts the row's _container to RGPOST02View, takes the matching
' column from it, treats that column as a ModelColumn(Of String), and hands it to the inherited
' [Get] or [Set] of ModelRowView. None of these properties has a backing field; values live
' wherever those calls keep them. A row view whose container is not an RGPOST02View fails with
' InvalidCastException on first access. DisplayName gives the label that descriptor-based binding
' reports, and for three properties it differs from the property name.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common.SystemHelper
Imports PatConstants
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server
Imports StringHlp.Trace
Imports ObroFen.ComponentModel

Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOST02View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RGPOST02RowView
        Inherits ModelRowView

#Region "shortcut columns"
        ''' <summary>
        ''' A new shortcut needs a matching Column member on RGPOST02View, because each accessor
        ''' reads its column from the container rather than holding one.
        ''' </summary>
        <System.ComponentModel.DisplayName("SECID_VALUEQMODE")>
        Public Property SECID_VALUEQMODE As String
            Get
                ' DirectCast accepts only an RGPOST02View or a derived type, and the CType fixes
                ' the column's value type so [Get] returns a String.
                Return [Get](CType(DirectCast(_container, RGPOST02View).SECID_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(DirectCast(_container, RGPOST02View).SECID_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("SECID_VALUEINFOCONDPARAM")>
        Public Property SECID_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(DirectCast(_container, RGPOST02View).SECID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(DirectCast(_container, RGPOST02View).SECID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Labeled SECID although it maps to SECID_VALUEDBColumn, so bound UIs show SECID while
        ''' code uses SECID_VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("SECID")>
        Public Property SECID_VALUEDB As String
            Get
                Return [Get](CType(DirectCast(_container, RGPOST02View).SECID_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(DirectCast(_container, RGPOST02View).SECID_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The label UIDBEA_DESC differs from both the property name and its UIDBEA_VALUEColumn.
        ''' </summary>
        <System.ComponentModel.DisplayName("UIDBEA_DESC")>
        Public Property UIDBEA_VALUE As String
            Get
                Return [Get](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("UIDBEA_VALUEFIC")>
        Public Property UIDBEA_VALUEFIC As String
            Get
                Return [Get](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("UIDBEA_VALUEQMODE")>
        Public Property UIDBEA_VALUEQMODE As String
            Get
                Return [Get](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("UIDBEA_VALUEINFOCONDPARAM")>
        Public Property UIDBEA_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Labeled plain UIDBEA, like SECID_VALUEDB above, while reading UIDBEA_VALUEDBColumn.
        ''' </summary>
        <System.ComponentModel.DisplayName("UIDBEA")>
        Public Property UIDBEA_VALUEDB As String
            Get
                Return [Get](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' UIDBEA_VALUE1 reads its own UIDBEA_VALUE1Column, separate from UIDBEA_VALUE's column.
        ''' </summary>
        <System.ComponentModel.DisplayName("UIDBEA_VALUE1")>
        Public Property UIDBEA_VALUE1 As String
            Get
                Return [Get](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writes go through the inherited [Set] on the view's column, so this row view
                ' keeps no copy of the value.
                [Set](CType(DirectCast(_container, RGPOST02View).UIDBEA_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region


    End Class

End Class
End Namespace
