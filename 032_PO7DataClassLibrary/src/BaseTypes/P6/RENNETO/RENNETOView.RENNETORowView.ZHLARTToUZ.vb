' Exposes string fields on each row of RENNETOView as named properties, so callers and data-bound
' UI can use plain names instead of column objects. The row stores no value of its own. Each
' getter passes the matching column of the parent view to the inherited Get(Of String), and each
' setter passes that column and the new value to Set(Of String). ZHLART, ZHLLSTNR and ZHLVERANLUID
' each have a _VALUE, _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE property, and there
' are five numbered UZ properties. The DisplayName attributes from System.ComponentModel set the
' names that property descriptors report, and for some properties these differ from the property
' name.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RENNETO
Partial Public Class RENNETOView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Rows"

    Partial Public Class RENNETORowView
        Inherits ModelRowView

#Region "Properties"

        ''' <summary>
        ''' Every property below reads and writes through a column owned by the containing RENNETOView,
        ''' not by the row. DirectCast needs _Container to be an RENNETOView: any other type throws
        ''' InvalidCastException, and Nothing throws NullReferenceException when the column is read.
        ''' The column is looked up again on each get and set.
        ''' </summary>
        <DisplayName("WBELSTSL_VALUEQMODE")>
        Public Property WBELSTSL_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).WBELSTSL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).WBELSTSL_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name here is ZHLART_DESC, while the property is ZHLART_VALUE. A grid column
        ''' or PropertyDescriptor lookup by display name must use ZHLART_DESC, and renaming only one
        ''' side changes what bound UI shows or finds.
        ''' </summary>
        <DisplayName("ZHLART_DESC")>
        Public Property ZHLART_VALUE As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLART_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLART_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name is the bare prefix ZHLART, not ZHLART_VALUEDB, so descriptor lookups by
        ''' display name find this property under the short name. The _VALUE property above uses the
        ''' _DESC name, which keeps the two display names distinct.
        ''' </summary>
        <DisplayName("ZHLART")>
        Public Property ZHLART_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLART_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLART_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' From here to the end of the ZHLART group, each display name equals its property name.
        ''' Only the _VALUE and _VALUEDB pair are renamed.
        ''' </summary>
        <DisplayName("ZHLART_VALUEFIC")>
        Public Property ZHLART_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLART_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLART_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' No property in this class trims, converts or checks the string. What happens with
        ''' Nothing or an empty string is decided by the inherited Get and Set, not here.
        ''' </summary>
        <DisplayName("ZHLART_VALUEINFOCONDPARAM")>
        Public Property ZHLART_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLART_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLART_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("ZHLART_VALUEQMODE")>
        Public Property ZHLART_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLART_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLART_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This follows the same mapping as ZHLART: the _VALUE property is reported as
        ''' ZHLLSTNR_DESC, so bindings by display name must use that text.
        ''' </summary>
        <DisplayName("ZHLLSTNR_DESC")>
        Public Property ZHLLSTNR_VALUE As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLLSTNR_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLLSTNR_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The _VALUEDB property is reported under the bare name ZHLLSTNR, as in the ZHLART group.
        ''' </summary>
        <DisplayName("ZHLLSTNR")>
        Public Property ZHLLSTNR_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLLSTNR_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLLSTNR_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name matches the property name, and so do the two ZHLLSTNR properties after
        ''' this one.
        ''' </summary>
        <DisplayName("ZHLLSTNR_VALUEFIC")>
        Public Property ZHLLSTNR_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLLSTNR_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLLSTNR_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("ZHLLSTNR_VALUEINFOCONDPARAM")>
        Public Property ZHLLSTNR_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLLSTNR_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLLSTNR_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("ZHLLSTNR_VALUEQMODE")>
        Public Property ZHLLSTNR_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLLSTNR_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLLSTNR_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' ZHLVERANLUID follows the same pattern: the _VALUE property is reported as
        ''' ZHLVERANLUID_DESC.
        ''' </summary>
        <DisplayName("ZHLVERANLUID_DESC")>
        Public Property ZHLVERANLUID_VALUE As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Only the ZHLVERANLUID group has a numbered VALUE1 property. Its display name equals its
        ''' property name, and it reads a column of its own, ZHLVERANLUID_VALUE1Column, separate
        ''' from the _VALUE column.
        ''' </summary>
        <DisplayName("ZHLVERANLUID_VALUE1")>
        Public Property ZHLVERANLUID_VALUE1 As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The _VALUEDB property is reported under the bare name ZHLVERANLUID, so this group's two
        ''' renamed properties appear as ZHLVERANLUID_DESC and ZHLVERANLUID.
        ''' </summary>
        <DisplayName("ZHLVERANLUID")>
        Public Property ZHLVERANLUID_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name is the property name, as it is for the remaining ZHLVERANLUID
        ''' properties.
        ''' </summary>
        <DisplayName("ZHLVERANLUID_VALUEFIC")>
        Public Property ZHLVERANLUID_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("ZHLVERANLUID_VALUEINFOCONDPARAM")>
        Public Property ZHLVERANLUID_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("ZHLVERANLUID_VALUEQMODE")>
        Public Property ZHLVERANLUID_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).ZHLVERANLUID_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' UZ_VALUE1 to UZ_VALUE5 share one pattern, and their display names equal their property
        ''' names. Adding a sixth property requires a matching UZ_VALUE6Column member on
        ''' RENNETOView, or the DirectCast expression will not compile.
        ''' </summary>
        <DisplayName("UZ_VALUE1")>
        Public Property UZ_VALUE1 As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).UZ_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).UZ_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The getter and setter must name the same column. If they name different columns, a value
        ''' written through the property will not be the value read back.
        ''' </summary>
        <DisplayName("UZ_VALUE2")>
        Public Property UZ_VALUE2 As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).UZ_VALUE2Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).UZ_VALUE2Column, value)
            End Set
        End Property

        <DisplayName("UZ_VALUE3")>
        Public Property UZ_VALUE3 As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).UZ_VALUE3Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).UZ_VALUE3Column, value)
            End Set
        End Property

        <DisplayName("UZ_VALUE4")>
        Public Property UZ_VALUE4 As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).UZ_VALUE4Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).UZ_VALUE4Column, value)
            End Set
        End Property

        <DisplayName("UZ_VALUE5")>
        Public Property UZ_VALUE5 As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._Container, RENNETOView).UZ_VALUE5Column)
            End Get
            Set(value As String)
                ' This is the last property. A new field follows the same three parts: a
                ' DisplayName, a getter calling Get(Of String), and a setter calling Set(Of
                ' String) with the same column object.
                Me.Set(Of String)(DirectCast(Me._Container, RENNETOView).UZ_VALUE5Column, value)
            End Set
        End Property

#End Region 'Properties

    End Class 'RENNETORowView

#End Region 'Rows

End Class 'RENNETOView
End Namespace
