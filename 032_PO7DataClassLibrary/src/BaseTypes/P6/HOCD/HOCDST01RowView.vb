Imports ObroFen.Data

Namespace BaseTypes.P6.HOCD
Partial Public Class HOCDST01View


#Region "RowView class"

    Partial Public Class HOCDST01RowView
        Inherits ModelRowView

#Region "Column properties"

        ''' <summary>
        ''' The display names are the bare column names without the HOCDST01_ prefix. The two ID
        ''' columns are the exception: they show the names of the row's ID and ID_DESC properties.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("WSL")>
        Public Property HOCDST01_WSL As String
            Get
                ' Every accessor casts _container to HOCDST01View, so this row view works only
                ' inside that view type.
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_WSLColumn)
            End Get
            Set(value As String)
                ' The setter passes the same view column that the getter reads, so a value written
                ' here is keyed the same way. If HOCDST01_WSLColumn is renamed on the view, both
                ' accessors must change together.
                [Set](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_WSLColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' DisplayName changes only the label that a property descriptor reports, such as a bound
        ''' grid header. Binding still uses the property name, so editing this text leaves
        ''' HOCDST01_PREIS bound as before.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("PREIS")>
        Public Property HOCDST01_PREIS As Decimal
            Get
                ' PREIS is a Decimal and so never empty. A missing value reads as the column
                ' default of 0.
                Return [Get](Of Decimal)(DirectCast(_container, HOCDST01View).HOCDST01_PREISColumn)
            End Get
            Set(value As Decimal)
                ' In Visual Basic, assigning Nothing to a Decimal yields 0, so a caller that
                ' clears this field passes 0 to the setter rather than an empty value.
                [Set](Of Decimal)(DirectCast(_container, HOCDST01View).HOCDST01_PREISColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This label follows the prefix rule: the property HOCDST01_BEMERKUNG drops its HOCDST01_
        ''' prefix and shows as BEMERKUNG.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("BEMERKUNG")>
        Public Property HOCDST01_BEMERKUNG As String
            Get
                ' The cast runs on every access, so a row view whose _container is some other type
                ' throws InvalidCastException when a property is first read or written, not when
                ' the row view is created.
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_BEMERKUNGColumn)
            End Get
            Set(value As String)
                ' A Nothing _container passes DirectCast unchanged and then throws
                ' NullReferenceException when the column property is read on it.
                [Set](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_BEMERKUNGColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The next eight properties come in four numbered pairs, each an RT_FIPASPRID with the
        ''' RT_FIPASPRBEZEICHNUNG of the same number, from 1 to 4.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("RT_FIPASPRID1")>
        Public Property HOCDST01_RT_FIPASPRID1 As String
            Get
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRID1Column)
            End Get
            Set(value As String)
                ' Writing this ID leaves RT_FIPASPRBEZEICHNUNG1 untouched, because the setter
                ' writes only its own column; any matching text has to be set separately.
                [Set](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRID1Column, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG1")>
        Public Property HOCDST01_RT_FIPASPRBEZEICHNUNG1 As String
            Get
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRBEZEICHNUNG1Column)
            End Get
            Set(value As String)
                ' Like every setter in this class, this one does nothing beyond the base [Set]
                ' call, so no check or extra step is added here.
                [Set](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRBEZEICHNUNG1Column, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("RT_FIPASPRID2")>
        Public Property HOCDST01_RT_FIPASPRID2 As String
            Get
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRID2Column)
            End Get
            Set(value As String)
                ' The number suffix selects a distinct column on the view. If a pair is copied and
                ' only the property name is changed, it still reads the columns of the pair it was
                ' copied from.
                [Set](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRID2Column, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG2")>
        Public Property HOCDST01_RT_FIPASPRBEZEICHNUNG2 As String
            Get
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRBEZEICHNUNG2Column)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRBEZEICHNUNG2Column, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("RT_FIPASPRID3")>
        Public Property HOCDST01_RT_FIPASPRID3 As String
            Get
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRID3Column)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRID3Column, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG3")>
        Public Property HOCDST01_RT_FIPASPRBEZEICHNUNG3 As String
            Get
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRBEZEICHNUNG3Column)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRBEZEICHNUNG3Column, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("RT_FIPASPRID4")>
        Public Property HOCDST01_RT_FIPASPRID4 As String
            Get
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRID4Column)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRID4Column, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG4")>
        Public Property HOCDST01_RT_FIPASPRBEZEICHNUNG4 As String
            Get
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRBEZEICHNUNG4Column)
            End Get
            Set(value As String)
                ' Pair 4 is the last numbered pair. The properties that follow map to the view's
                ' ID_ columns and have no HOCDST01_ prefix.
                [Set](Of String)(DirectCast(_container, HOCDST01View).HOCDST01_RT_FIPASPRBEZEICHNUNG4Column, value)
            End Set
        End Property

        ''' <summary>
        ''' This is displayed as "ID_DESC", the name HOCDST01Row gives to VALUE. The property name
        ''' itself follows the view column ID_VALUE.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("ID_DESC")>
        Public Property ID_VALUE As String
            Get
                ' Example: a property descriptor for this member reports Name "ID_VALUE" but
                ' DisplayName "ID_DESC", so a grid shows ID_DESC while code and bindings must use
                ' ID_VALUE.
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).ID_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, HOCDST01View).ID_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' ID_VALUEFIC, ID_VALUEQMODE and ID_VALUEINFOCONDPARAM keep their full names as labels,
        ''' since they are not among the two ID exceptions.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("ID_VALUEFIC")>
        Public Property ID_VALUEFIC As String
            Get
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).ID_VALUEFICColumn)
            End Get
            Set(value As String)
                ' Each ID_VALUE column is written on its own. Setting any one of ID_VALUE,
                ' ID_VALUEFIC, ID_VALUEQMODE, ID_VALUEINFOCONDPARAM or ID_VALUEDB changes no other
                ' column here.
                [Set](Of String)(DirectCast(_container, HOCDST01View).ID_VALUEFICColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("ID_VALUEQMODE")>
        Public Property ID_VALUEQMODE As String
            Get
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).ID_VALUEQMODEColumn)
            End Get
            Set(value As String)
                ' The Of String type argument matches the property type. A column of another type
                ' would need both the property type and both type arguments changed together.
                [Set](Of String)(DirectCast(_container, HOCDST01View).ID_VALUEQMODEColumn, value)
            End Set
        End Property

        <Global.System.ComponentModel.DisplayName("ID_VALUEINFOCONDPARAM")>
        Public Property ID_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).ID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, HOCDST01View).ID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This is displayed as "ID", matching HOCDST01Row.ID, which also reads VALUEDB. Unlike
        ''' that property, this setter writes only the ID_VALUEDB column and does not also set
        ''' ID_VALUE.
        ''' </summary>
        <Global.System.ComponentModel.DisplayName("ID")>
        Public Property ID_VALUEDB As String
            Get
                ' Example: this member is bound as ID_VALUEDB but labelled ID, so the labels ID
                ' and ID_DESC sit on the ID_VALUEDB and ID_VALUE columns respectively.
                Return [Get](Of String)(DirectCast(_container, HOCDST01View).ID_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(DirectCast(_container, HOCDST01View).ID_VALUEDBColumn, value)
            End Set
        End Property

#End Region 'Column properties

    End Class

#End Region 'RowView class

End Class
End Namespace
