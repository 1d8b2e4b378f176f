' Gives each row of an RTYPView typed String properties that read and write single cells, one
' property per column. Every getter and setter takes the same path: cast the row's _container to
' RTYPView, take the matching column from it, and pass that column to the inherited generic Get or
' Set. All storage and change handling therefore stays in the base row class. The properties come
' in groups per prefix: BSTEXTRGKO, FORMBRIEF and RGSTATUS each have five suffixes, and BSTEXTNACH
' has two here. The DisplayName attributes set the labels that binding and property-grid code
' shows, and a row can use these accessors only once its container is an RTYPView.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports Lib04
Imports Lib04.ExternalCollections.ExternalDataTypes.ExternalFieldValues

Namespace BaseTypes.P6.RTYP
    Partial Public Class RTYPView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Property bound column accessors"
        Partial Public Class RTYPRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Binding and grid components read DisplayName through the type's property
            ''' descriptors. Changing this string changes the label those components show, but not
            ''' the property name that code and bindings refer to.
            ''' </summary>
            <DisplayName("BSTEXTNACH_VALUEINFOCONDPARAM")>
            Public Property BSTEXTNACH_VALUEINFOCONDPARAM As String
                Get
                    ' CType is a checked cast. If _container holds another ModelView type it
                    ' throws InvalidCastException; if it is Nothing, the cast yields Nothing and
                    ' reading the column property then throws NullReferenceException. The column
                    ' is looked up again on every access rather than stored in the row.
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXTNACH_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    ' The setter must pass the same column as the getter above it. If the two
                    ' differed, a value written through this property would be read back from a
                    ' different cell.
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXTNACH_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Of String type argument appears on both Get and Set. Changing it on only one
            ''' side would make the getter and setter disagree about the cell's type.
            ''' </summary>
            <DisplayName("BSTEXTNACH_VALUEQMODE")>
            Public Property BSTEXTNACH_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXTNACH_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXTNACH_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Here the display label differs from the property name. BSTEXTRGKO_VALUE is shown as
            ''' "BSTEXTRGKO_DESC", while the next property, BSTEXTRGKO_VALUEDB, is shown under the
            ''' bare "BSTEXTRGKO". Anything that matches columns by display label sees these labels,
            ''' not the property names.
            ''' </summary>
            <DisplayName("BSTEXTRGKO_DESC")>
            Public Property BSTEXTRGKO_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXTRGKO_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXTRGKO_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property is backed by BSTEXTRGKO_VALUEDBColumn, a separate column from
            ''' BSTEXTRGKO_VALUEColumn. Within this code, setting one of them does not change the
            ''' other.
            ''' </summary>
            <DisplayName("BSTEXTRGKO")>
            Public Property BSTEXTRGKO_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXTRGKO_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXTRGKO_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The FIC, INFOCONDPARAM and QMODE accessors keep display labels identical to their
            ''' property names, unlike the VALUE and VALUEDB pair above.
            ''' </summary>
            <DisplayName("BSTEXTRGKO_VALUEFIC")>
            Public Property BSTEXTRGKO_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXTRGKO_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXTRGKO_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("BSTEXTRGKO_VALUEINFOCONDPARAM")>
            Public Property BSTEXTRGKO_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXTRGKO_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXTRGKO_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("BSTEXTRGKO_VALUEQMODE")>
            Public Property BSTEXTRGKO_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXTRGKO_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXTRGKO_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' FORMBRIEF repeats the BSTEXTRGKO layout. VALUE is labelled "FORMBRIEF_DESC" and
            ''' VALUEDB is labelled "FORMBRIEF", followed by FIC, INFOCONDPARAM and QMODE under
            ''' their own names.
            ''' </summary>
            <DisplayName("FORMBRIEF_DESC")>
            Public Property FORMBRIEF_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).FORMBRIEF_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).FORMBRIEF_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As with BSTEXTRGKO, the bare prefix label "FORMBRIEF" belongs to the VALUEDB
            ''' property. A grid showing both "FORMBRIEF" and "FORMBRIEF_DESC" is showing two
            ''' distinct columns.
            ''' </summary>
            <DisplayName("FORMBRIEF")>
            Public Property FORMBRIEF_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).FORMBRIEF_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).FORMBRIEF_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("FORMBRIEF_VALUEFIC")>
            Public Property FORMBRIEF_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).FORMBRIEF_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).FORMBRIEF_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("FORMBRIEF_VALUEINFOCONDPARAM")>
            Public Property FORMBRIEF_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).FORMBRIEF_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).FORMBRIEF_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("FORMBRIEF_VALUEQMODE")>
            Public Property FORMBRIEF_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).FORMBRIEF_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).FORMBRIEF_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' RGSTATUS follows the same five-property layout with the same label swap. Each
            ''' accessor names its column as a member of RTYPView, so adding a group here without
            ''' the matching Column properties on the view fails to compile.
            ''' </summary>
            <DisplayName("RGSTATUS_DESC")>
            Public Property RGSTATUS_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RGSTATUS_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RGSTATUS_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled "RGSTATUS" while backed by RGSTATUS_VALUEDBColumn. The same pattern holds
            ''' for every VALUEDB property in this class.
            ''' </summary>
            <DisplayName("RGSTATUS")>
            Public Property RGSTATUS_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RGSTATUS_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RGSTATUS_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("RGSTATUS_VALUEFIC")>
            Public Property RGSTATUS_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RGSTATUS_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RGSTATUS_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("RGSTATUS_VALUEINFOCONDPARAM")>
            Public Property RGSTATUS_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RGSTATUS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RGSTATUS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("RGSTATUS_VALUEQMODE")>
            Public Property RGSTATUS_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RGSTATUS_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' This is the last accessor of the class. Any new column property added to
                    ' this group should copy the same cast, column and Get/Set pairing so it goes
                    ' through the base row's storage like the others.
                    Me.Set(Of String)(CType(_container, RTYPView).RGSTATUS_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
End Namespace
