' Exposes string-typed columns of the enclosing view as strongly typed properties on each row,
' grouped into BASECONTEXT, COREFUNCTION, ICON, LISTPKEY and QERY regions. Every getter and setter
' casts the row's _container to APDFView, takes the matching column object from that view, and
' passes it to the inherited generic Get or Set. These properties therefore keep no values in
' fields of their own. The column objects belong to the view and all its rows use them, so a row
' can only be read or written once it is attached to an APDFView whose column properties are set
' up. Each DisplayName attribute sets the label that component-model metadata reports. That label
' is independent of the property name, which matters for grids and property editors that read it.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Namespace BaseTypes.PS.APDF
Partial Public Class APDFView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class APDFRowView
        Inherits ObroFen.Data.ModelRowView

#Region "BASECONTEXT"
        ''' <summary>
        ''' BASECONTEXT_VALUEDB is labelled with the bare region name. The other regions use the
        ''' same pattern for their VALUEDB properties. The BASECONTEXT region starts at VALUEDB and
        ''' holds four properties, while each other region begins with a VALUE property whose label
        ''' ends in _DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("BASECONTEXT")>
        Public Property BASECONTEXT_VALUEDB() As String
            Get
                ' CType converts the reference without copying the view. If _container holds
                ' another type, it throws InvalidCastException. If _container is Nothing, the cast
                ' yields Nothing and reading BASECONTEXT_VALUEDBColumn throws
                ' NullReferenceException, so a row without a container cannot be read.
                Return Me.Get(Of String)(CType(_container, APDFView).BASECONTEXT_VALUEDBColumn)
            End Get
            Set(value As String)
                ' The setter adds no check of its own and passes the value through as given,
                ' including Nothing. Any rules on what may be stored come only from the inherited
                ' Set(Of String).
                Me.Set(Of String)(CType(_container, APDFView).BASECONTEXT_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Here the DisplayName text equals the property name. Renaming such a property without
        ''' editing its attribute would make the displayed label and the code name differ.
        ''' </summary>
        <System.ComponentModel.DisplayName("BASECONTEXT_VALUEFIC")>
        Public Property BASECONTEXT_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).BASECONTEXT_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).BASECONTEXT_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BASECONTEXT_VALUEINFOCONDPARAM")>
        Public Property BASECONTEXT_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).BASECONTEXT_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).BASECONTEXT_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BASECONTEXT_VALUEQMODE")>
        Public Property BASECONTEXT_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).BASECONTEXT_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).BASECONTEXT_VALUEQMODEColumn, value)
            End Set
        End Property

#End Region

#Region "COREFUNCTION"
        ''' <summary>
        ''' COREFUNCTION_VALUE is shown as "COREFUNCTION_DESC", while COREFUNCTION_VALUEDB below is
        ''' shown as "COREFUNCTION". Code that finds columns by display label must use these
        ''' attribute strings, not the property names.
        ''' </summary>
        <System.ComponentModel.DisplayName("COREFUNCTION_DESC")>
        Public Property COREFUNCTION_VALUE() As String
            Get
                ' Getters pass the view's column object rather than a name or index. The lookup
                ' therefore uses whatever instance the view returns from COREFUNCTION_VALUEColumn
                ' at the time of the call.
                Return Me.Get(Of String)(CType(_container, APDFView).COREFUNCTION_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).COREFUNCTION_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Worked example of the two naming schemes: a caller reading by property name asks for
        ''' COREFUNCTION_VALUEDB, while a grid header built from DisplayName prints "COREFUNCTION".
        ''' </summary>
        <System.ComponentModel.DisplayName("COREFUNCTION")>
        Public Property COREFUNCTION_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).COREFUNCTION_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).COREFUNCTION_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("COREFUNCTION_VALUEFIC")>
        Public Property COREFUNCTION_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).COREFUNCTION_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).COREFUNCTION_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("COREFUNCTION_VALUEINFOCONDPARAM")>
        Public Property COREFUNCTION_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).COREFUNCTION_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).COREFUNCTION_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("COREFUNCTION_VALUEQMODE")>
        Public Property COREFUNCTION_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).COREFUNCTION_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).COREFUNCTION_VALUEQMODEColumn, value)
            End Set
        End Property

#End Region


#Region "ICON"
        ''' <summary>
        ''' The ICON region has six properties, one more than COREFUNCTION, because it adds
        ''' ICON_VALUE1 backed by its own ICON_VALUE1Column on the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("ICON_DESC")>
        Public Property ICON_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).ICON_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).ICON_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' ICON_VALUE1 passes a different column object to Get and Set than ICON_VALUE does.
        ''' Reading or writing one does not go through the other's column.
        ''' </summary>
        <System.ComponentModel.DisplayName("ICON_VALUE1")>
        Public Property ICON_VALUE1() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).ICON_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).ICON_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' As in the other regions, the VALUEDB property carries the bare region name as its label.
        ''' Here that label is "ICON".
        ''' </summary>
        <System.ComponentModel.DisplayName("ICON")>
        Public Property ICON_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).ICON_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).ICON_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ICON_VALUEFIC")>
        Public Property ICON_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).ICON_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).ICON_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ICON_VALUEINFOCONDPARAM")>
        Public Property ICON_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).ICON_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).ICON_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ICON_VALUEQMODE")>
        Public Property ICON_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).ICON_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).ICON_VALUEQMODEColumn, value)
            End Set
        End Property

#End Region


#Region "LISTPKEY"
        ''' <summary>
        ''' LISTPKEY repeats the COREFUNCTION layout of five properties. It has a VALUE labelled
        ''' with _DESC and a VALUEDB labelled with the bare name. VALUEFIC, VALUEINFOCONDPARAM and
        ''' VALUEQMODE follow, each labelled by its own name.
        ''' </summary>
        <System.ComponentModel.DisplayName("LISTPKEY_DESC")>
        Public Property LISTPKEY_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).LISTPKEY_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).LISTPKEY_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("LISTPKEY")>
        Public Property LISTPKEY_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).LISTPKEY_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).LISTPKEY_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LISTPKEY_VALUEFIC")>
        Public Property LISTPKEY_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).LISTPKEY_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).LISTPKEY_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LISTPKEY_VALUEINFOCONDPARAM")>
        Public Property LISTPKEY_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).LISTPKEY_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).LISTPKEY_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("LISTPKEY_VALUEQMODE")>
        Public Property LISTPKEY_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).LISTPKEY_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).LISTPKEY_VALUEQMODEColumn, value)
            End Set
        End Property

#End Region

#Region "QERY"
        ''' <summary>
        ''' Like ICON, QERY has six properties, including a VALUE1 variant. The spelling QERY
        ''' appears the same way in the property names, the view's column names and the display
        ''' labels. Changing it in one place would no longer match the view's column properties.
        ''' </summary>
        <System.ComponentModel.DisplayName("QERY_DESC")>
        Public Property QERY_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).QERY_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).QERY_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("QERY_VALUE1")>
        Public Property QERY_VALUE1() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).QERY_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).QERY_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' QERY_VALUEDB is labelled "QERY", so the bare region label again maps to the VALUEDB
        ''' column, not to QERY_VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("QERY")>
        Public Property QERY_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).QERY_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).QERY_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("QERY_VALUEFIC")>
        Public Property QERY_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).QERY_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).QERY_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("QERY_VALUEINFOCONDPARAM")>
        Public Property QERY_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).QERY_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).QERY_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Each accessor reaches the view only through _container. Adding a column here therefore
        ''' needs both a matching ...Column property on APDFView and a property in this class that
        ''' routes through it.
        ''' </summary>
        <System.ComponentModel.DisplayName("QERY_VALUEQMODE")>
        Public Property QERY_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(_container, APDFView).QERY_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, APDFView).QERY_VALUEQMODEColumn, value)
            End Set
        End Property

#End Region


    End Class

End Class

End Namespace
