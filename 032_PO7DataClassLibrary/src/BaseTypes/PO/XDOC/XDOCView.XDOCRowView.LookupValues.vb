' Exposes lookup-related string columns of an XDOCView as typed properties of its row view. The
' properties come in groups that share a prefix and differ by suffix: _VALUE, _VALUEDB, _VALUEFIC,
' _VALUEINFOCONDPARAM, _VALUEQMODE and, in some groups, numbered _VALUEn. Every accessor takes one
' path: cast the row's _container to XDOCView, read the matching column member, cast it to
' ModelColumn(Of String), and pass it to the [Get] or [Set] inherited from ModelRowView. No
' property keeps its own backing field, so the view's columns and the inherited storage hold every
' value. DisplayName attributes supply the labels that property-descriptor based UI shows.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PO.XDOC

    Partial Public Class XDOCView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class XDOCRowView
            Inherits ModelRowView
#Region "NonGenerableProperties"

            ''' <summary>
            ''' DATASOURCE_VALUE is labelled DATASOURCE_DESC, not by its own name, while the bare
            ''' label DATASOURCE belongs to DATASOURCE_VALUEDB. The same pattern repeats in every
            ''' group in this file, so a maintainer who matches a UI header to a property must go by
            ''' this attribute. DisplayName only changes the shown text; binding and reflection
            ''' still use the property name. Renaming the property therefore affects callers that
            ''' bind by name, while editing the attribute only relabels the column.
            ''' </summary>
            <DisplayName("DATASOURCE_DESC")> Public Property DATASOURCE_VALUE As String
                Get
                    ' The outer DirectCast turns the untyped _container into XDOCView so its
                    ' column members can be reached. If the row belongs to another view type it
                    ' throws InvalidCastException, and if _container is Nothing the member access
                    ' throws NullReferenceException. The inner DirectCast fixes the column as
                    ' ModelColumn(Of String) so the generic [Get](Of String) call is typed. The
                    ' brackets are needed because Get is a Visual Basic keyword.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The incoming string is passed on untouched. Nothing here trims it, checks it
                    ' for Nothing or rejects an empty string, so any such rule and any change
                    ' notification can come only from the inherited [Set]. The getter and setter
                    ' name the same column member, so both address the same stored value.
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' First of five numbered DATASOURCE properties, VALUE1 to VALUE5, each bound to its
            ''' own column on the view; unlike DATASOURCE_VALUE, its label equals its property name.
            ''' The numbered slots are independent: writing DATASOURCE_VALUE1 goes through
            ''' DATASOURCE_VALUE1Column only and leaves DATASOURCE_VALUE and DATASOURCE_VALUE2 as
            ''' they were.
            ''' </summary>
            <DisplayName("DATASOURCE_VALUE1")> Public Property DATASOURCE_VALUE1 As String
                Get
                    ' No value is cached in this property. Each read calls [Get] again with the
                    ' column looked up afresh from the view, so it reflects whatever the inherited
                    ' storage holds at that moment.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' DATASOURCE_VALUE2 uses the same cast chain as VALUE1; only the column member
            ''' changes. When a block is copied to add a slot, the column name must be changed in
            ''' both accessors, or the getter and setter end up on different columns.
            ''' </summary>
            <DisplayName("DATASOURCE_VALUE2")> Public Property DATASOURCE_VALUE2 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' DATASOURCE_VALUE3 has no link to its neighbours here: no property in this file reads
            ''' one numbered slot to fill another.
            ''' </summary>
            <DisplayName("DATASOURCE_VALUE3")> Public Property DATASOURCE_VALUE3 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUE3Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUE3Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' Both accessors of DATASOURCE_VALUE4 name DATASOURCE_VALUE4Column, which keeps reads
            ''' and writes on the same column.
            ''' </summary>
            <DisplayName("DATASOURCE_VALUE4")> Public Property DATASOURCE_VALUE4 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUE4Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUE4Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' DATASOURCE_VALUE5 is the last numbered slot. Together with VALUE, VALUEDB, VALUEFIC,
            ''' VALUEINFOCONDPARAM and VALUEQMODE it makes ten DATASOURCE properties in this file.
            ''' </summary>
            <DisplayName("DATASOURCE_VALUE5")> Public Property DATASOURCE_VALUE5 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUE5Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUE5Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' DATASOURCE_VALUEDB carries the bare group label DATASOURCE, so a descriptor-driven
            ''' grid shows DATASOURCE over this column and DATASOURCE_DESC over DATASOURCE_VALUE.
            ''' Its Set block has no parameter list. Visual Basic then supplies an implicit String
            ''' parameter named value, so the setter behaves exactly like the explicit ByVal form
            ''' used by the _VALUE properties.
            ''' </summary>
            <DisplayName("DATASOURCE")> Public Property DATASOURCE_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    ' Here value is the implicit setter parameter, and it reaches the inherited
                    ' [Set] without conversion.
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' DATASOURCE_VALUEFIC reaches its column through the same two casts, and its label
            ''' matches the property name.
            ''' </summary>
            <DisplayName("DATASOURCE_VALUEFIC")> Public Property DATASOURCE_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' DATASOURCE_VALUEINFOCONDPARAM is typed as String, like every property here. This
            ''' accessor does not parse any structure inside the text; it only passes the raw string
            ''' to and from its column.
            ''' </summary>
            <DisplayName("DATASOURCE_VALUEINFOCONDPARAM")> Public Property DATASOURCE_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' DATASOURCE_VALUEQMODE closes the DATASOURCE group. The next group uses a new prefix
            ''' with its own set of columns on the view.
            ''' </summary>
            <DisplayName("DATASOURCE_VALUEQMODE")> Public Property DATASOURCE_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DATASOURCE_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The DOCTYPE group has five properties and no numbered slots: DOCTYPE_VALUE, labelled
            ''' DOCTYPE_DESC, plus VALUEDB labelled DOCTYPE, VALUEFIC, VALUEINFOCONDPARAM and
            ''' VALUEQMODE. Code that walks the numbered slots of DATASOURCE cannot assume that
            ''' DOCTYPE_VALUE1 exists.
            ''' </summary>
            <DisplayName("DOCTYPE_DESC")> Public Property DOCTYPE_VALUE As String
                Get
                    ' As in every getter here, a failed cast raises an exception from this
                    ' property rather than returning Nothing, so a row attached to the wrong view
                    ' fails at its first read.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DOCTYPE_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' As with the other _VALUE setters, the parameter is declared explicitly as
                    ' ByVal value As String and reaches [Set] unchanged.
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DOCTYPE_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' DOCTYPE_VALUEDB is shown under the label DOCTYPE, which a reader might otherwise
            ''' expect on DOCTYPE_VALUE.
            ''' </summary>
            <DisplayName("DOCTYPE")> Public Property DOCTYPE_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DOCTYPE_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DOCTYPE_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' DOCTYPE_VALUEFIC is read and written through DOCTYPE_VALUEFICColumn only.
            ''' </summary>
            <DisplayName("DOCTYPE_VALUEFIC")> Public Property DOCTYPE_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DOCTYPE_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DOCTYPE_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' DOCTYPE_VALUEINFOCONDPARAM follows the same delegation; the property adds no logic
            ''' of its own.
            ''' </summary>
            <DisplayName("DOCTYPE_VALUEINFOCONDPARAM")> Public Property DOCTYPE_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DOCTYPE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DOCTYPE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' DOCTYPE_VALUEQMODE ends the DOCTYPE group, and its label equals its property name.
            ''' </summary>
            <DisplayName("DOCTYPE_VALUEQMODE")> Public Property DOCTYPE_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).DOCTYPE_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).DOCTYPE_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LAN and LAND below are separate groups one letter apart, each with its own five
            ''' columns. Setting LAN_VALUE writes LAN_VALUEColumn only and leaves every LAND
            ''' property as it was. A mix-up between the two prefixes still compiles and targets the
            ''' other column, so check the prefix on both the property and the column member.
            ''' </summary>
            <DisplayName("LAN_DESC")> Public Property LAN_VALUE As String
                Get
                    ' The getter returns whatever [Get](Of String) yields for LAN_VALUEColumn.
                    ' This code adds no default and no fallback for a missing value.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).LAN_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).LAN_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LAN_VALUEDB is labelled LAN, matching the _VALUEDB pattern of the groups above.
            ''' </summary>
            <DisplayName("LAN")> Public Property LAN_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).LAN_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).LAN_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LAN_VALUEFIC keeps the label and property name identical, like the other _VALUEFIC
            ''' members.
            ''' </summary>
            <DisplayName("LAN_VALUEFIC")> Public Property LAN_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).LAN_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).LAN_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LAN_VALUEINFOCONDPARAM passes its string straight through to
            ''' LAN_VALUEINFOCONDPARAMColumn.
            ''' </summary>
            <DisplayName("LAN_VALUEINFOCONDPARAM")> Public Property LAN_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).LAN_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).LAN_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LAN_VALUEQMODE completes the five LAN properties.
            ''' </summary>
            <DisplayName("LAN_VALUEQMODE")> Public Property LAN_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).LAN_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).LAN_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The LAND group has the same five-member shape as LAN: LAND_VALUE labelled LAND_DESC,
            ''' and LAND_VALUEDB labelled LAND. Its columns are distinct from the LAN columns, even
            ''' though the names differ by one letter.
            ''' </summary>
            <DisplayName("LAND_DESC")> Public Property LAND_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).LAND_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).LAND_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LAND_VALUEDB is shown as LAND, while LAND_VALUE shows as LAND_DESC.
            ''' </summary>
            <DisplayName("LAND")> Public Property LAND_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).LAND_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).LAND_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LAND_VALUEFIC has both accessors bound to LAND_VALUEFICColumn.
            ''' </summary>
            <DisplayName("LAND_VALUEFIC")> Public Property LAND_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).LAND_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).LAND_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LAND_VALUEINFOCONDPARAM is stored as plain text; no conversion happens in this
            ''' property.
            ''' </summary>
            <DisplayName("LAND_VALUEINFOCONDPARAM")> Public Property LAND_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).LAND_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).LAND_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LAND_VALUEQMODE ends the LAND group.
            ''' </summary>
            <DisplayName("LAND_VALUEQMODE")> Public Property LAND_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).LAND_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).LAND_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The ORIGIN group repeats the DATASOURCE shape with ten properties: ORIGIN_VALUE
            ''' labelled ORIGIN_DESC, five numbered slots, and the VALUEDB, VALUEFIC,
            ''' VALUEINFOCONDPARAM and VALUEQMODE members.
            ''' </summary>
            <DisplayName("ORIGIN_DESC")> Public Property ORIGIN_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' ORIGIN_VALUE1 is the first of the five independent numbered ORIGIN slots. Its Set
            ''' block uses the implicit value parameter, while DATASOURCE_VALUE1 declares it
            ''' explicitly; the behaviour is the same.
            ''' </summary>
            <DisplayName("ORIGIN_VALUE1")> Public Property ORIGIN_VALUE1() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' ORIGIN_VALUE2 writes only ORIGIN_VALUE2Column and leaves the other ORIGIN slots
            ''' unchanged.
            ''' </summary>
            <DisplayName("ORIGIN_VALUE2")> Public Property ORIGIN_VALUE2() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' ORIGIN_VALUE3 uses the same two-cast path as every property in this file.
            ''' </summary>
            <DisplayName("ORIGIN_VALUE3")> Public Property ORIGIN_VALUE3() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUE3Column, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUE3Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' ORIGIN_VALUE4 keeps getter and setter on ORIGIN_VALUE4Column.
            ''' </summary>
            <DisplayName("ORIGIN_VALUE4")> Public Property ORIGIN_VALUE4() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUE4Column, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUE4Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' ORIGIN_VALUE5 is the last numbered ORIGIN slot; there is no sixth slot in this
            ''' group.
            ''' </summary>
            <DisplayName("ORIGIN_VALUE5")> Public Property ORIGIN_VALUE5() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUE5Column, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUE5Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' ORIGIN_VALUEDB carries the bare label ORIGIN.
            ''' </summary>
            <DisplayName("ORIGIN")> Public Property ORIGIN_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ORIGIN_VALUEFIC delegates entirely to the inherited accessors.
            ''' </summary>
            <DisplayName("ORIGIN_VALUEFIC")> Public Property ORIGIN_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ORIGIN_VALUEINFOCONDPARAM passes its raw string to and from its column.
            ''' </summary>
            <DisplayName("ORIGIN_VALUEINFOCONDPARAM")> Public Property ORIGIN_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ORIGIN_VALUEQMODE closes the ORIGIN group.
            ''' </summary>
            <DisplayName("ORIGIN_VALUEQMODE")> Public Property ORIGIN_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).ORIGIN_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The PASSAGES group has five properties and no numbered slots: PASSAGES_VALUE
            ''' labelled PASSAGES_DESC, and PASSAGES_VALUEDB labelled PASSAGES.
            ''' </summary>
            <DisplayName("PASSAGES_DESC")> Public Property PASSAGES_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PASSAGES_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PASSAGES_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' PASSAGES_VALUEDB is shown under the bare label PASSAGES.
            ''' </summary>
            <DisplayName("PASSAGES")> Public Property PASSAGES_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PASSAGES_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PASSAGES_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' PASSAGES_VALUEFIC is read and written only through PASSAGES_VALUEFICColumn.
            ''' </summary>
            <DisplayName("PASSAGES_VALUEFIC")> Public Property PASSAGES_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PASSAGES_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PASSAGES_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' PASSAGES_VALUEINFOCONDPARAM has no validation of its own; it only delegates.
            ''' </summary>
            <DisplayName("PASSAGES_VALUEINFOCONDPARAM")> Public Property PASSAGES_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PASSAGES_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PASSAGES_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' PASSAGES_VALUEQMODE ends the PASSAGES group.
            ''' </summary>
            <DisplayName("PASSAGES_VALUEQMODE")> Public Property PASSAGES_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PASSAGES_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PASSAGES_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The PATTERNPKEY group has seven properties: PATTERNPKEY_VALUE labelled
            ''' PATTERNPKEY_DESC, only two numbered slots (VALUE1 and VALUE2), and the VALUEDB,
            ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE members. Code that expects five numbered
            ''' slots per group, as in DATASOURCE and ORIGIN, will not find PATTERNPKEY_VALUE3.
            ''' </summary>
            <DisplayName("PATTERNPKEY_DESC")> Public Property PATTERNPKEY_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' PATTERNPKEY_VALUE1 is independent of PATTERNPKEY_VALUE; each uses its own column.
            ''' </summary>
            <DisplayName("PATTERNPKEY_VALUE1")> Public Property PATTERNPKEY_VALUE1() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' PATTERNPKEY_VALUE2 is the last numbered slot in this group.
            ''' </summary>
            <DisplayName("PATTERNPKEY_VALUE2")> Public Property PATTERNPKEY_VALUE2() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' PATTERNPKEY_VALUEDB is labelled PATTERNPKEY, following the same label pattern.
            ''' </summary>
            <DisplayName("PATTERNPKEY")> Public Property PATTERNPKEY_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' PATTERNPKEY_VALUEFIC binds both accessors to PATTERNPKEY_VALUEFICColumn.
            ''' </summary>
            <DisplayName("PATTERNPKEY_VALUEFIC")> Public Property PATTERNPKEY_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' PATTERNPKEY_VALUEINFOCONDPARAM passes the string through unchanged.
            ''' </summary>
            <DisplayName("PATTERNPKEY_VALUEINFOCONDPARAM")> Public Property PATTERNPKEY_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' PATTERNPKEY_VALUEQMODE closes the PATTERNPKEY group.
            ''' </summary>
            <DisplayName("PATTERNPKEY_VALUEQMODE")> Public Property PATTERNPKEY_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).PATTERNPKEY_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The S564PKEY group has the same five-member shape, with no numbered slots.
            ''' S564PKEY_VALUE is labelled S564PKEY_DESC.
            ''' </summary>
            <DisplayName("S564PKEY_DESC")> Public Property S564PKEY_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).S564PKEY_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).S564PKEY_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' S564PKEY_VALUEDB is shown under the bare label S564PKEY.
            ''' </summary>
            <DisplayName("S564PKEY")> Public Property S564PKEY_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).S564PKEY_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).S564PKEY_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' S564PKEY_VALUEFIC is read and written only through S564PKEY_VALUEFICColumn.
            ''' </summary>
            <DisplayName("S564PKEY_VALUEFIC")> Public Property S564PKEY_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).S564PKEY_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).S564PKEY_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' S564PKEY_VALUEINFOCONDPARAM delegates to the inherited accessors with no added
            ''' logic.
            ''' </summary>
            <DisplayName("S564PKEY_VALUEINFOCONDPARAM")> Public Property S564PKEY_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).S564PKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).S564PKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' S564PKEY_VALUEQMODE ends the S564PKEY group.
            ''' </summary>
            <DisplayName("S564PKEY_VALUEQMODE")> Public Property S564PKEY_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).S564PKEY_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).S564PKEY_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The SCOPE group also has five properties: SCOPE_VALUE labelled SCOPE_DESC, and
            ''' SCOPE_VALUEDB labelled SCOPE.
            ''' </summary>
            <DisplayName("SCOPE_DESC")> Public Property SCOPE_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).SCOPE_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).SCOPE_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' SCOPE_VALUEDB carries the bare label SCOPE.
            ''' </summary>
            <DisplayName("SCOPE")> Public Property SCOPE_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).SCOPE_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).SCOPE_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' SCOPE_VALUEFIC keeps read and write on SCOPE_VALUEFICColumn.
            ''' </summary>
            <DisplayName("SCOPE_VALUEFIC")> Public Property SCOPE_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).SCOPE_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).SCOPE_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' SCOPE_VALUEINFOCONDPARAM passes its raw string to and from its column.
            ''' </summary>
            <DisplayName("SCOPE_VALUEINFOCONDPARAM")> Public Property SCOPE_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).SCOPE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).SCOPE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' SCOPE_VALUEQMODE closes the SCOPE group.
            ''' </summary>
            <DisplayName("SCOPE_VALUEQMODE")> Public Property SCOPE_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).SCOPE_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).SCOPE_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The STATE group has four properties in this file: STATE_VALUE labelled STATE_DESC,
            ''' STATE_VALUEDB labelled STATE, STATE_VALUEFIC and STATE_VALUEINFOCONDPARAM. There is
            ''' no STATE_VALUEQMODE, so code that builds property names from a prefix plus a suffix
            ''' list cannot rely on every suffix existing for STATE.
            ''' </summary>
            <DisplayName("STATE_DESC")> Public Property STATE_VALUE As String
                Get
                    ' STATE_VALUE reads through STATE_VALUEColumn with the same cast rules: wrong
                    ' container type or a non-string column throws InvalidCastException here.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).STATE_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).STATE_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' STATE_VALUEDB is shown as STATE, while STATE_VALUE shows as STATE_DESC.
            ''' </summary>
            <DisplayName("STATE")> Public Property STATE_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).STATE_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).STATE_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' STATE_VALUEFIC binds both accessors to STATE_VALUEFICColumn.
            ''' </summary>
            <DisplayName("STATE_VALUEFIC")> Public Property STATE_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).STATE_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).STATE_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' STATE_VALUEINFOCONDPARAM is the last property in the region and follows the same
            ''' two-cast delegation.
            ''' </summary>
            <DisplayName("STATE_VALUEINFOCONDPARAM")> Public Property STATE_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, XDOCView).STATE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set
                    ' Like every setter here, this one returns nothing of its own and leaves
                    ' storage, validation and any notification to the inherited [Set].
                    [Set](Of String)(DirectCast(DirectCast(_container, XDOCView).STATE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

#End Region

        End Class

    End Class

End Namespace
