' Exposes the values of one AGEB view row as string properties, each of which reads or writes a
' single column through the base row view's [Get] and [Set]. The row holds no column objects of
' its own. Every accessor casts the shared _container to AGEBView on each call and takes the
' matching column from it, so these properties only work while the row belongs to an AGEBView. The
' members come in groups that share a prefix, with the suffixes _VALUE, _VALUEDB, _VALUEFIC,
' _VALUEINFOCONDPARAM and _VALUEQMODE. The KRZLBEHÖRDE group has no _VALUE member. The DisplayName
' attributes set the labels that System.ComponentModel consumers such as property grids show, and
' on the _VALUE and _VALUEDB members these labels differ from the property names.
Imports System.ComponentModel
Imports ColumnInfosDump
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.AGEB
    Partial Public Class AGEBView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class AGEBRowView
            Inherits ModelRowView

#Region "PropGen"
            ''' <summary>
            ''' The label drops the _VALUEDB suffix, so a bound grid shows KRZLBEHÖRDE while code
            ''' must use KRZLBEHÖRDE_VALUEDB; if you rename the property, change the attribute
            ''' separately.
            ''' </summary>
            <DisplayName("KRZLBEHÖRDE")>
            Public Property KRZLBEHÖRDE_VALUEDB As String
                Get
                    ' The column is fetched from the container on each read and is not cached.
                    ' DirectCast throws InvalidCastException when _container is some other type,
                    ' and a Nothing container ends in a NullReferenceException when the member is
                    ' accessed.
                    Return [Get](DirectCast(Me._container, AGEBView).KRZLBEHÖRDE_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Set is written in brackets because it is a VB keyword. The incoming value
                    ' goes to the base [Set] without any check or conversion in this setter.
                    [Set](DirectCast(Me._container, AGEBView).KRZLBEHÖRDE_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' For the _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE members the label is the same
            ''' as the property name, so renaming one of them means editing its attribute as well.
            ''' </summary>
            <DisplayName("KRZLBEHÖRDE_VALUEFIC")>
            Public Property KRZLBEHÖRDE_VALUEFIC As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).KRZLBEHÖRDE_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).KRZLBEHÖRDE_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("KRZLBEHÖRDE_VALUEINFOCONDPARAM")>
            Public Property KRZLBEHÖRDE_VALUEINFOCONDPARAM As String
                Get
                    ' Each column member's name is the row property's name plus Column. Adding or
                    ' renaming a property here therefore needs a matching member on AGEBView, or
                    ' the project will not compile.
                    Return [Get](DirectCast(Me._container, AGEBView).KRZLBEHÖRDE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).KRZLBEHÖRDE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("KRZLBEHÖRDE_VALUEQMODE")>
            Public Property KRZLBEHÖRDE_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).KRZLBEHÖRDE_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).KRZLBEHÖRDE_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' SID opens the full layout of five members per prefix. Its _VALUE member carries a
            ''' _DESC label and is a separate column from SID_VALUEDB, so writing one does not
            ''' change the other in this code.
            ''' </summary>
            <DisplayName("SID_DESC")>
            Public Property SID_VALUE As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).SID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).SID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The bare prefix SID is the label here, so SID_VALUE and SID_VALUEDB appear as
            ''' SID_DESC and SID respectively.
            ''' </summary>
            <DisplayName("SID")>
            Public Property SID_VALUEDB As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).SID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).SID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("SID_VALUEFIC")>
            Public Property SID_VALUEFIC As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).SID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).SID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("SID_VALUEINFOCONDPARAM")>
            Public Property SID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).SID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    ' As with every setter in this file, the property does not compare against the
                    ' current value, so assigning an unchanged value still calls [Set].
                    [Set](DirectCast(Me._container, AGEBView).SID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("SID_VALUEQMODE")>
            Public Property SID_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).SID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).SID_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The WÄHSLLAND1 group repeats the SID layout: its _VALUE member is labelled with
            ''' _DESC and its _VALUEDB member with the bare prefix.
            ''' </summary>
            <DisplayName("WÄHSLLAND1_DESC")>
            Public Property WÄHSLLAND1_VALUE As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).WÄHSLLAND1_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).WÄHSLLAND1_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("WÄHSLLAND1")>
            Public Property WÄHSLLAND1_VALUEDB As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).WÄHSLLAND1_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' The digit in the property name picks the column. A WÄHSLLAND1 property
                    ' pointed at a WÄHSLLAND2 column would still compile and would write to the
                    ' other group's field.
                    [Set](DirectCast(Me._container, AGEBView).WÄHSLLAND1_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("WÄHSLLAND1_VALUEFIC")>
            Public Property WÄHSLLAND1_VALUEFIC As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).WÄHSLLAND1_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).WÄHSLLAND1_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("WÄHSLLAND1_VALUEINFOCONDPARAM")>
            Public Property WÄHSLLAND1_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).WÄHSLLAND1_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).WÄHSLLAND1_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("WÄHSLLAND1_VALUEQMODE")>
            Public Property WÄHSLLAND1_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).WÄHSLLAND1_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).WÄHSLLAND1_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' WÄHSLLAND2 mirrors WÄHSLLAND1 member for member but reads its own columns on
            ''' AGEBView.
            ''' </summary>
            <DisplayName("WÄHSLLAND2_DESC")>
            Public Property WÄHSLLAND2_VALUE As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).WÄHSLLAND2_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).WÄHSLLAND2_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("WÄHSLLAND2")>
            Public Property WÄHSLLAND2_VALUEDB As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).WÄHSLLAND2_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).WÄHSLLAND2_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("WÄHSLLAND2_VALUEFIC")>
            Public Property WÄHSLLAND2_VALUEFIC As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).WÄHSLLAND2_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).WÄHSLLAND2_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("WÄHSLLAND2_VALUEINFOCONDPARAM")>
            Public Property WÄHSLLAND2_VALUEINFOCONDPARAM As String
                Get
                    ' The getter returns whatever [Get] yields for the column, with no default
                    ' applied here, so callers must handle an empty or Nothing result themselves.
                    Return [Get](DirectCast(Me._container, AGEBView).WÄHSLLAND2_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).WÄHSLLAND2_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("WÄHSLLAND2_VALUEQMODE")>
            Public Property WÄHSLLAND2_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).WÄHSLLAND2_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).WÄHSLLAND2_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ZDIFF is the last group and follows the same five-suffix layout and labelling as
            ''' SID.
            ''' </summary>
            <DisplayName("ZDIFF_DESC")>
            Public Property ZDIFF_VALUE As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).ZDIFF_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).ZDIFF_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("ZDIFF")>
            Public Property ZDIFF_VALUEDB As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).ZDIFF_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' The setter's value passes straight to the ZDIFF_VALUEDB column, so the
                    ' property adds no validation of its own.
                    [Set](DirectCast(Me._container, AGEBView).ZDIFF_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("ZDIFF_VALUEFIC")>
            Public Property ZDIFF_VALUEFIC As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).ZDIFF_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).ZDIFF_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ZDIFF_VALUEINFOCONDPARAM")>
            Public Property ZDIFF_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).ZDIFF_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, AGEBView).ZDIFF_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("ZDIFF_VALUEQMODE")>
            Public Property ZDIFF_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(Me._container, AGEBView).ZDIFF_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' This is the last generated property, and the region after it ends the
                    ' generated block. Any new group needs all five accessors and their matching
                    ' AGEBView columns.
                    [Set](DirectCast(Me._container, AGEBView).ZDIFF_VALUEQMODEColumn, value)
                End Set
            End Property

'End <PropGen>
#End Region ' PropGen

        End Class

    End Class
End Namespace
