' Exposes string fields of an RGPO row as typed properties, grouped under RGKO__VORAUSZHLMWSTSL,
' RGKO__ZIELLANDSL and RGKO__ZTABRFRMBR. Every getter and setter casts the row's _container to
' RGPOView and takes the matching column property from that view. It casts the column to
' ModelColumn(Of String) and passes it to the inherited Get or Set, so these properties keep no
' value of their own. The column objects come from the owning view, so a row must sit in an
' RGPOView before any of these properties is used. Option Strict On is why both casts are written
' out rather than left implicit.
Option Compare Binary
Option Explicit On
Option Infer Off
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Generic
Imports System.ComponentModel

Namespace BaseTypes.P6.RGPO

    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RGPORowView
            Inherits ModelRowView

#Region "Properties"
#Region "RGKO__VORAUSZHLMWSTSL"
#Region "Value"
            ''' <summary>
            ''' DisplayName equals the property name here, so anything reading the
            ''' System.ComponentModel attribute sees the same label that code uses.
            ''' </summary>
            <DisplayName("RGKO__VORAUSZHLMWSTSL_VALUEINFOCONDPARAM")> Public Property RGKO__VORAUSZHLMWSTSL_VALUEINFOCONDPARAM() As String
                Get
                    ' CType throws InvalidCastException if _container is some other view type; if
                    ' _container is Nothing, the cast yields Nothing and the member access then
                    ' throws NullReferenceException.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The value is handed on unchanged, Nothing included, so any checking of it
                    ' rests with the inherited Set.
                    Me.Set(CType(CType(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("RGKO__VORAUSZHLMWSTSL_VALUEQMODE")> Public Property RGKO__VORAUSZHLMWSTSL_VALUEQMODE() As String
                Get
                    ' The pattern is the same as the getter above, but it reads the QMODE column
                    ' of this group.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The column is looked up on the view again on every call rather than cached
                    ' in the row.
                    Me.Set(CType(CType(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region
#End Region
#Region "RGKO__ZIELLANDSL"
#Region "Value"
            'Zielland für MwSt-Befreiung
            <DisplayName("RGKO__ZIELLANDSL_DESC")> Public Property RGKO__ZIELLANDSL_VALUE() As String
                Get
                    ' The attribute says RGKO__ZIELLANDSL_DESC while the property is
                    ' RGKO__ZIELLANDSL_VALUE, so a lookup by display name and a lookup by property
                    ' name use different keys for this column.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            'Zielland für MwSt-Befreiung
            <DisplayName("RGKO__ZIELLANDSL_VALUE1")> Public Property RGKO__ZIELLANDSL_VALUE1() As String
                Get
                    ' VALUE1 and VALUE2 go through separate column properties of the view, unlike
                    ' the _VALUE property above.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property
            'Zielland für MwSt-Befreiung
            <DisplayName("RGKO__ZIELLANDSL_VALUE2")> Public Property RGKO__ZIELLANDSL_VALUE2() As String
                Get
                    ' The pattern matches VALUE1 but uses the VALUE2 column, so the getter returns
                    ' whatever Get yields for that column.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property
            'Zielland für MwSt-Befreiung
            <DisplayName("RGKO__ZIELLANDSL")> Public Property RGKO__ZIELLANDSL_VALUEDB() As String
                Get
                    ' The label is the bare group name RGKO__ZIELLANDSL, while the property
                    ' carries the _VALUEDB suffix, so a search by display label for the group name
                    ' lands on this property.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            'Zielland für MwSt-Befreiung
            <DisplayName("RGKO__ZIELLANDSL_VALUEFIC")> Public Property RGKO__ZIELLANDSL_VALUEFIC() As String
                Get
                    ' The FIC column is read the same way, and its DisplayName again matches the
                    ' property name.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            'Zielland für MwSt-Befreiung
            <DisplayName("RGKO__ZIELLANDSL_VALUEINFOCONDPARAM")> Public Property RGKO__ZIELLANDSL_VALUEINFOCONDPARAM() As String
                Get
                    ' The RGKO__VORAUSZHLMWSTSL group has the same INFOCONDPARAM and QMODE pair as
                    ' this group, but there it has no VALUE, VALUEDB or FIC properties.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            'Zielland für MwSt-Befreiung
            <DisplayName("RGKO__ZIELLANDSL_VALUEQMODE")> Public Property RGKO__ZIELLANDSL_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writing through this property goes only to the QMODE column that the view
                    ' supplies.
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZIELLANDSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region
#End Region
#Region "RGKO__ZTABRFRMBR"
#Region "Value"
            'Registergruppe: Positionen
            <DisplayName("RGKO__ZTABRFRMBR_DESC")> Public Property RGKO__ZTABRFRMBR_VALUE() As String
                Get
                    ' This group repeats the naming split: the property is _VALUE, but its
                    ' DisplayName ends in _DESC.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZTABRFRMBR_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZTABRFRMBR_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            'Registergruppe: Positionen
            <DisplayName("RGKO__ZTABRFRMBR")> Public Property RGKO__ZTABRFRMBR_VALUEDB() As String
                Get
                    ' As with ZIELLANDSL, the DisplayName is the plain group name while the
                    ' property ends in _VALUEDB.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZTABRFRMBR_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZTABRFRMBR_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            'Registergruppe: Positionen
            <DisplayName("RGKO__ZTABRFRMBR_VALUEFIC")> Public Property RGKO__ZTABRFRMBR_VALUEFIC() As String
                Get
                    ' Unlike RGKO__ZIELLANDSL, this group has no VALUE1 or VALUE2 properties, only
                    ' VALUE, VALUEDB, FIC, INFOCONDPARAM and QMODE.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZTABRFRMBR_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZTABRFRMBR_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            'Registergruppe: Positionen
            <DisplayName("RGKO__ZTABRFRMBR_VALUEINFOCONDPARAM")> Public Property RGKO__ZTABRFRMBR_VALUEINFOCONDPARAM() As String
                Get
                    ' Reading this property fails in the same way as the others if _container is
                    ' not an RGPOView.
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZTABRFRMBR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZTABRFRMBR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            'Registergruppe: Positionen
            <DisplayName("RGKO__ZTABRFRMBR_VALUEQMODE")> Public Property RGKO__ZTABRFRMBR_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(CType(_container, RGPOView).RGKO__ZTABRFRMBR_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Because _container is read on every call, the value goes to whichever
                    ' RGPOView the row is attached to when the setter runs.
                    Me.Set(CType(CType(_container, RGPOView).RGKO__ZTABRFRMBR_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region
#End Region
#End Region
        End Class

    End Class

End Namespace
