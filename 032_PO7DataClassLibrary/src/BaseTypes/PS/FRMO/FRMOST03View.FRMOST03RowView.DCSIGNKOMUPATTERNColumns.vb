' Adds typed String properties to each row of FRMOST03View, each bound to one column object held
' by the enclosing view. A getter or setter casts the row's _container to FRMOST03View, picks the
' matching column and hands it to the base row's generic Get or Set. The values are therefore
' stored through the view's columns, not in fields of this class. The row must be attached to an
' FRMOST03View before any property here is read or written.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports StringHlp

Namespace BaseTypes.PS.FRMO
Partial Public Class FRMOST03View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class FRMOST03RowView
        Inherits ModelRowView

        <DisplayName("DCSIGNINFORM_VALUEINFOCONDPARAM")>
        Public Property DCSIGNINFORM_VALUEINFOCONDPARAM As String
            Get
                ' If _container is another view type, the cast throws InvalidCastException. If it
                ' is Nothing, reading the column throws NullReferenceException.
                Return [Get](Of String)(CType(_container, FRMOST03View).DCSIGNINFORM_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, FRMOST03View).DCSIGNINFORM_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The DisplayName shown to data binding and property grids is DCSIGNINFORM, not the
        ''' property name DCSIGNINFORM_VALUEDB.
        ''' </summary>
        <DisplayName("DCSIGNINFORM")>
        Public Property DCSIGNINFORM_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, FRMOST03View).DCSIGNINFORM_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, FRMOST03View).DCSIGNINFORM_VALUEDBColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' This property is displayed as DCSIGNKOMUPATTERN_DESC, while the property and its column
        ''' are named DCSIGNKOMUPATTERN_VALUE.
        ''' </summary>
        <DisplayName("DCSIGNKOMUPATTERN_DESC")>
        Public Property DCSIGNKOMUPATTERN_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, FRMOST03View).DCSIGNKOMUPATTERN_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, FRMOST03View).DCSIGNKOMUPATTERN_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("DCSIGNKOMUPATTERN_VALUEFIC")>
        Public Property DCSIGNKOMUPATTERN_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, FRMOST03View).DCSIGNKOMUPATTERN_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, FRMOST03View).DCSIGNKOMUPATTERN_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("DCSIGNKOMUPATTERN_VALUEQMODE")>
        Public Property DCSIGNKOMUPATTERN_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, FRMOST03View).DCSIGNKOMUPATTERN_VALUEQMODEColumn)
            End Get
            Set(value As String)
                ' Writes pass the column to the base Set, the same path every other setter in this
                ' class uses.
                [Set](Of String)(CType(_container, FRMOST03View).DCSIGNKOMUPATTERN_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("DCSIGNKOMUPATTERN_VALUEINFOCONDPARAM")>
        Public Property DCSIGNKOMUPATTERN_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, FRMOST03View).DCSIGNKOMUPATTERN_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, FRMOST03View).DCSIGNKOMUPATTERN_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' As with DCSIGNINFORM_VALUEDB, this DB-suffixed property is displayed under the bare name
        ''' DCSIGNKOMUPATTERN.
        ''' </summary>
        <DisplayName("DCSIGNKOMUPATTERN")>
        Public Property DCSIGNKOMUPATTERN_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, FRMOST03View).DCSIGNKOMUPATTERN_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, FRMOST03View).DCSIGNKOMUPATTERN_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class

End Namespace
