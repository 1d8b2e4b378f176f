' Exposes string column values of one ADRSView row as ordinary read/write properties, so that data
' binding and property grids can reach them by name. Every property here has the same shape: the
' accessor casts the row's inherited _container to ADRSView, takes the matching column object from
' it, casts that to ModelColumn(Of String), and hands it to the inherited [Get] or [Set]. No field
' is declared in this file, so all reads and writes go through the container's column objects and
' whatever storage sits behind [Get] and [Set]. Members are grouped by prefix. Every prefix has
' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE members, and NATSL, NUMERUS and STATUS also
' carry numbered VALUEn slots. The row must be attached to an ADRSView container before any
' property is touched.
Imports System
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Astride
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Utilities

Namespace BaseTypes.PO.ADRS

Partial Public Class ADRSView

    Inherits ObroFen.Data.Specialized.ModelView

#Region "ModelRowView"

    Partial Public Class ADRSRowView

        Inherits ModelRowView

#Region "Definition"

        ''' <summary>
        ''' DisplayNameAttribute from System.ComponentModel supplies the label that
        ''' TypeDescriptor-based tools such as grids and binding show. Here the label matches the
        ''' property name, but further down several labels differ from their property names.
        ''' </summary>
        <DisplayName("NATSL_VALUE1")>
        Public Property NATSL_VALUE1() As String
            Get
                ' The container is cast again on every call and nothing is cached. If _container
                ' is not an ADRSView, CType throws InvalidCastException. If it is Nothing, the
                ' cast yields Nothing and reading NATSL_VALUE1Column throws
                ' NullReferenceException.
                Return [Get](CType(CType(_container, ADRSView).NATSL_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The setter must pass the same column object as the getter in this property. If
                ' only one of them were pointed at another column, a value written through the
                ' property would not read back.
                [Set](CType(CType(_container, ADRSView).NATSL_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is the second and last numbered NATSL slot in this group, while NUMERUS and STATUS
        ''' below run from 1 to 5. Code that loops over numbered slots by building names cannot
        ''' assume five for every prefix.
        ''' </summary>
        <DisplayName("NATSL_VALUE2")>
        Public Property NATSL_VALUE2() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).NATSL_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NATSL_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The bare prefix label "NATSL" is attached to NATSL_VALUEDB, not to a member named NATSL.
        ''' A grid header therefore reads "NATSL", but reflection or binding by property name must
        ''' use "NATSL_VALUEDB".
        ''' </summary>
        <DisplayName("NATSL")>
        Public Property NATSL_VALUEDB() As String
            Get
                ' The value comes back as whatever [Get] yields for a ModelColumn(Of String). No
                ' conversion, trimming or defaulting happens in this accessor.
                Return [Get](CType(CType(_container, ADRSView).NATSL_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NATSL_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The VALUEFIC member keeps a label equal to its property name, so display name and
        ''' property name agree for it.
        ''' </summary>
        <DisplayName("NATSL_VALUEFIC")>
        Public Property NATSL_VALUEFIC() As String
            Get
                ' The column is fetched by its typed property on ADRSView. Renaming that column
                ' property breaks this line at compile time rather than at run time.
                Return [Get](CType(CType(_container, ADRSView).NATSL_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NATSL_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The INFOCONDPARAM member of the NATSL group is reached by the same cast chain as its
        ''' siblings.
        ''' </summary>
        <DisplayName("NATSL_VALUEINFOCONDPARAM")>
        Public Property NATSL_VALUEINFOCONDPARAM() As String
            Get
                ' The outer CType to ModelColumn(Of String) fails with InvalidCastException if
                ' NATSL_VALUEINFOCONDPARAMColumn holds a column of another element type.
                Return [Get](CType(CType(_container, ADRSView).NATSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NATSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is the last NATSL member. The QMODE suffix repeats under every prefix in this file.
        ''' </summary>
        <DisplayName("NATSL_VALUEQMODE")>
        Public Property NATSL_VALUEQMODE() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).NATSL_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NATSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The label "NUMERUS_DESC" is attached to NUMERUS_VALUE, so the unsuffixed VALUE member
        ''' carries the _DESC label. The same pairing holds for PERSART_VALUE, SPRSL_VALUE and
        ''' STATUS_VALUE below.
        ''' </summary>
        <DisplayName("NUMERUS_DESC")>
        Public Property NUMERUS_VALUE() As String
            Get
                ' The getter reads NUMERUS_VALUEColumn, not a DESC column. The _DESC label exists
                ' only on the attribute.
                Return [Get](CType(CType(_container, ADRSView).NUMERUS_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NUMERUS_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' NUMERUS numbered slots 1 to 5 each map to their own column of the same number. When
        ''' adding or removing a slot, the property name, label and column reference must change
        ''' together.
        ''' </summary>
        <DisplayName("NUMERUS_VALUE1")>
        Public Property NUMERUS_VALUE1() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).NUMERUS_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Writing slot 1 touches only NUMERUS_VALUE1Column. Nothing here copies the value
                ' into the other numbered slots or into NUMERUS_VALUEDB.
                [Set](CType(CType(_container, ADRSView).NUMERUS_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("NUMERUS_VALUE2")>
        Public Property NUMERUS_VALUE2() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).NUMERUS_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NUMERUS_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Slot 3 of the five NUMERUS slots follows the same mapping to its numbered column.
        ''' </summary>
        <DisplayName("NUMERUS_VALUE3")>
        Public Property NUMERUS_VALUE3() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).NUMERUS_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NUMERUS_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The fourth NUMERUS slot maps to NUMERUS_VALUE4Column.
        ''' </summary>
        <DisplayName("NUMERUS_VALUE4")>
        Public Property NUMERUS_VALUE4() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).NUMERUS_VALUE4Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NUMERUS_VALUE4Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' NUMERUS_VALUE5 is the highest numbered NUMERUS slot.
        ''' </summary>
        <DisplayName("NUMERUS_VALUE5")>
        Public Property NUMERUS_VALUE5() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).NUMERUS_VALUE5Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NUMERUS_VALUE5Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' As with NATSL, the bare label "NUMERUS" belongs to the VALUEDB member. A header reading
        ''' "NUMERUS" is bound to NUMERUS_VALUEDB, while the one reading "NUMERUS_DESC" is bound to
        ''' NUMERUS_VALUE.
        ''' </summary>
        <DisplayName("NUMERUS")>
        Public Property NUMERUS_VALUEDB() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).NUMERUS_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NUMERUS_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The NUMERUS VALUEFIC member follows the same pattern as NATSL_VALUEFIC.
        ''' </summary>
        <DisplayName("NUMERUS_VALUEFIC")>
        Public Property NUMERUS_VALUEFIC() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).NUMERUS_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NUMERUS_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The NUMERUS INFOCONDPARAM member follows the same pattern as NATSL_VALUEINFOCONDPARAM.
        ''' </summary>
        <DisplayName("NUMERUS_VALUEINFOCONDPARAM")>
        Public Property NUMERUS_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).NUMERUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NUMERUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' NUMERUS_VALUEQMODE closes the NUMERUS group.
        ''' </summary>
        <DisplayName("NUMERUS_VALUEQMODE")>
        Public Property NUMERUS_VALUEQMODE() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).NUMERUS_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).NUMERUS_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The PERSART group has no numbered slots. It starts with the VALUE member labelled
        ''' "PERSART_DESC".
        ''' </summary>
        <DisplayName("PERSART_DESC")>
        Public Property PERSART_VALUE() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).PERSART_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The setter writes PERSART_VALUEColumn, the same column the getter reads.
                [Set](CType(CType(_container, ADRSView).PERSART_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The bare label "PERSART" goes on PERSART_VALUEDB, which keeps the prefix-label rule used
        ''' by the other groups.
        ''' </summary>
        <DisplayName("PERSART")>
        Public Property PERSART_VALUEDB() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).PERSART_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).PERSART_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The PERSART VALUEFIC member keeps a label equal to its property name.
        ''' </summary>
        <DisplayName("PERSART_VALUEFIC")>
        Public Property PERSART_VALUEFIC() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).PERSART_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).PERSART_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The PERSART INFOCONDPARAM member uses the same double cast as every other accessor.
        ''' </summary>
        <DisplayName("PERSART_VALUEINFOCONDPARAM")>
        Public Property PERSART_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).PERSART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).PERSART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' PERSART_VALUEQMODE is the last PERSART member.
        ''' </summary>
        <DisplayName("PERSART_VALUEQMODE")>
        Public Property PERSART_VALUEQMODE() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).PERSART_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).PERSART_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' SPRSL, like PERSART, has no numbered slots. Its VALUE member shows as "SPRSL_DESC".
        ''' </summary>
        <DisplayName("SPRSL_DESC")>
        Public Property SPRSL_VALUE() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).SPRSL_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).SPRSL_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The header "SPRSL" maps to SPRSL_VALUEDB, not to SPRSL_VALUE.
        ''' </summary>
        <DisplayName("SPRSL")>
        Public Property SPRSL_VALUEDB() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).SPRSL_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).SPRSL_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The SPRSL VALUEFIC member maps to SPRSL_VALUEFICColumn.
        ''' </summary>
        <DisplayName("SPRSL_VALUEFIC")>
        Public Property SPRSL_VALUEFIC() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).SPRSL_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).SPRSL_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The SPRSL INFOCONDPARAM member maps to SPRSL_VALUEINFOCONDPARAMColumn.
        ''' </summary>
        <DisplayName("SPRSL_VALUEINFOCONDPARAM")>
        Public Property SPRSL_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).SPRSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).SPRSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' SPRSL_VALUEQMODE closes the SPRSL group.
        ''' </summary>
        <DisplayName("SPRSL_VALUEQMODE")>
        Public Property SPRSL_VALUEQMODE() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).SPRSL_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).SPRSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The STATUS group repeats the NUMERUS layout: a _DESC-labelled VALUE member, numbered
        ''' slots 1 to 5, then the DB, FIC, INFOCONDPARAM and QMODE members.
        ''' </summary>
        <DisplayName("STATUS_DESC")>
        Public Property STATUS_VALUE() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).STATUS_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).STATUS_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' STATUS slot 1 maps to STATUS_VALUE1Column only.
        ''' </summary>
        <DisplayName("STATUS_VALUE1")>
        Public Property STATUS_VALUE1() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).STATUS_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).STATUS_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' STATUS slot 2 maps to STATUS_VALUE2Column.
        ''' </summary>
        <DisplayName("STATUS_VALUE2")>
        Public Property STATUS_VALUE2() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).STATUS_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).STATUS_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' STATUS slot 3 maps to STATUS_VALUE3Column.
        ''' </summary>
        <DisplayName("STATUS_VALUE3")>
        Public Property STATUS_VALUE3() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).STATUS_VALUE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).STATUS_VALUE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' STATUS slot 4 maps to STATUS_VALUE4Column.
        ''' </summary>
        <DisplayName("STATUS_VALUE4")>
        Public Property STATUS_VALUE4() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).STATUS_VALUE4Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).STATUS_VALUE4Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' STATUS slot 5 is the highest STATUS slot. It maps to STATUS_VALUE5Column.
        ''' </summary>
        <DisplayName("STATUS_VALUE5")>
        Public Property STATUS_VALUE5() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).STATUS_VALUE5Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).STATUS_VALUE5Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The header "STATUS" is bound to STATUS_VALUEDB. A lookup by display name "STATUS"
        ''' returns this member, not STATUS_VALUE.
        ''' </summary>
        <DisplayName("STATUS")>
        Public Property STATUS_VALUEDB() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).STATUS_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).STATUS_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The STATUS VALUEFIC member maps to STATUS_VALUEFICColumn.
        ''' </summary>
        <DisplayName("STATUS_VALUEFIC")>
        Public Property STATUS_VALUEFIC() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).STATUS_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).STATUS_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The STATUS INFOCONDPARAM member maps to STATUS_VALUEINFOCONDPARAMColumn.
        ''' </summary>
        <DisplayName("STATUS_VALUEINFOCONDPARAM")>
        Public Property STATUS_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).STATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).STATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' STATUS_VALUEQMODE is the last property of this partial row view. Like the others, it
        ''' fails at the cast if the row's container is not an ADRSView.
        ''' </summary>
        <DisplayName("STATUS_VALUEQMODE")>
        Public Property STATUS_VALUEQMODE() As String
            Get
                Return [Get](CType(CType(_container, ADRSView).STATUS_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                [Set](CType(CType(_container, ADRSView).STATUS_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

#End Region

    End Class

#End Region

End Class

End Namespace
