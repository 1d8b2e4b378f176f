' Gives each row of the USERAPDX view typed properties, one per column the view defines, so
' callers read and write a flat record instead of addressing columns by name. Every property casts
' the row's container to USERAPDXView, takes the matching column from that view and passes it to
' the inherited Get or Set. The view's CreateColumns must therefore have run before any property
' is used. The USERAPDX_* properties reach the main USERAPDX table's columns, and the DASB_*
' properties reach columns of the DASB child table that the view maps in.
Imports ObroFen
Imports ObroFen.Data

Namespace BaseTypes.PS.USERAPDX
Partial Public Class USERAPDXView

#Region "RowView"
    Partial Public Class USERAPDXRowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName gives the label shown by designers and grids that read System.ComponentModel
        ''' attributes. The property name itself keeps the USERAPDX_ prefix that the view uses for
        ''' its column names.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("BEZEICHNUNG")>
        Public Property USERAPDX_BEZEICHNUNG As String
            Get
                ' The view exposes ModelColumn(Of String, String), and it is cast to
                ' ModelColumn(Of String) because that is the form handed to the inherited Get and
                ' Set here. The outer CType throws if the row's container is not a USERAPDXView.
                Return [Get](CType(CType(_container, USERAPDXView).USERAPDX_BEZEICHNUNGColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, USERAPDXView).USERAPDX_BEZEICHNUNGColumn, Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("CONTEXT")>
        Public Property USERAPDX_CONTEXT As String
            Get
                Return [Get](CType(CType(_container, USERAPDXView).USERAPDX_CONTEXTColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, USERAPDXView).USERAPDX_CONTEXTColumn, Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("COPYMODE")>
        Public Property USERAPDX_COPYMODE As Integer
            Get
                ' Integer-typed, unlike most of these columns. Both the view column and the table
                ' column behind it are constructed with 0 passed as a default argument.
                Return [Get](CType(CType(_container, USERAPDXView).USERAPDX_COPYMODEColumn, Data.Generic.ModelColumn(Of Integer)))
            End Get
            Set(ByVal value As Integer)
                [Set](CType(CType(_container, USERAPDXView).USERAPDX_COPYMODEColumn, Data.Generic.ModelColumn(Of Integer)), value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("DOMAINRESTRICTION")>
        Public Property USERAPDX_DOMAINRESTRICTION As Integer
            Get
                Return [Get](CType(CType(_container, USERAPDXView).USERAPDX_DOMAINRESTRICTIONColumn, Data.Generic.ModelColumn(Of Integer)))
            End Get
            Set(ByVal value As Integer)
                [Set](CType(CType(_container, USERAPDXView).USERAPDX_DOMAINRESTRICTIONColumn, Data.Generic.ModelColumn(Of Integer)), value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("PKEY")>
        Public Property USERAPDX_PKEY As String
            Get
                ' PKEY is the value that child rows of USERAPDX carry in their REFPKEY column to
                ' point back at this record.
                Return [Get](CType(CType(_container, USERAPDXView).USERAPDX_PKEYColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, USERAPDXView).USERAPDX_PKEYColumn, Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("USERID")>
        Public Property USERAPDX_USERID As String
            Get
                Return [Get](CType(CType(_container, USERAPDXView).USERAPDX_USERIDColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, USERAPDXView).USERAPDX_USERIDColumn, Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Reads the DASB table's VALUE column and is labelled DASB_DESC, the same name USERAPDXRow
        ''' gives to its property that reads VALUE. USERAPDXRow.DASB writes VALUE and VALUEDB
        ''' together, so this and DASB_VALUEDB differ only when one of them is changed on its own.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("DASB_DESC")>
        Public Property DASB_VALUE As String
            Get
                Return [Get](CType(CType(_container, USERAPDXView).DASB_VALUEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, USERAPDXView).DASB_VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Reads VALUEDB of the DASB table, labelled DASB to match the USERAPDXRow property that
        ''' reads and writes the same column.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("DASB")>
        Public Property DASB_VALUEDB As String
            Get
                Return [Get](CType(CType(_container, USERAPDXView).DASB_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, USERAPDXView).DASB_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("DASB_VALUEFIC")>
        Public Property DASB_VALUEFIC As String
            Get
                Return [Get](CType(CType(_container, USERAPDXView).DASB_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, USERAPDXView).DASB_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("DASB_VALUEINFOCONDPARAM")>
        Public Property DASB_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(CType(_container, USERAPDXView).DASB_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, USERAPDXView).DASB_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("DASB_VALUEQMODE")>
        Public Property DASB_VALUEQMODE As String
            Get
                Return [Get](CType(CType(_container, USERAPDXView).DASB_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](CType(CType(_container, USERAPDXView).DASB_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

    End Class
#End Region

End Class
End Namespace
