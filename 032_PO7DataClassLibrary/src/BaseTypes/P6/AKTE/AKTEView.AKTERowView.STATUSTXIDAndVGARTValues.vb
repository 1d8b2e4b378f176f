' Exposes two groups of AKTE row fields, the STATUSTXID set and the VGART set, as typed properties
' on AKTERowView, the row class nested in the AKTEView model view. No property stores a value of
' its own. Each getter and setter casts the row's _container to AKTEView, takes the matching
' column object from it, casts that to ModelColumn(Of T), and passes it to the inherited Get(Of T)
' or Set(Of T). Every access therefore needs a container that is an AKTEView and already exposes
' each named column; any other container type makes the access throw an InvalidCastException. The
' DisplayName attributes set the labels that property grids and TypeDescriptor-based binding show.
Imports System.ComponentModel
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.P6
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class AKTERowView
            Inherits ModelRowView

#Region "AKTE"

#Region "STATUSTXID_VALUE"

            ''' <summary>
            ''' The display name is STATUSTXID_DESC rather than the property's own name, so bound
            ''' grids label this column with the _DESC name; VGART_VALUE uses the same pattern.
            ''' </summary>
            <DisplayName("STATUSTXID_DESC")>
            Public Property STATUSTXID_VALUE As String
                Get
                    ' Both casts run again on every read. The inner CType to ModelColumn(Of
                    ' String) must match the column's declared element type, or the read throws at
                    ' run time instead of yielding a default.
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The setter uses the same column lookup as the getter, so a value written
                    ' here is read back through the identical column. A value of Nothing is passed
                    ' to Set(Of String) unchanged.
                    Me.Set(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STATUSTXID_VALUE1")>
            Public Property STATUSTXID_VALUE1 As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STATUSTXID_VALUE2")>
            Public Property STATUSTXID_VALUE2 As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' This property is labelled with the bare name STATUSTXID, which is not its own name.
            ''' Code that locates properties by display name must therefore search for STATUSTXID,
            ''' not STATUSTXID_VALUEDB.
            ''' </summary>
            <DisplayName("STATUSTXID")>
            Public Property STATUSTXID_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STATUSTXID_VALUEFIC")>
            Public Property STATUSTXID_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STATUSTXID_VALUEINFOCONDPARAM")>
            Public Property STATUSTXID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STATUSTXID_VALUEQMODE")>
            Public Property STATUSTXID_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, AKTEView).STATUSTXID_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

#End Region

#Region "VGART_VALUE"

            <DisplayName("VGART_DESC")>
            Public Property VGART_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).VGART_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, AKTEView).VGART_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VGART_VALUE1")>
            Public Property VGART_VALUE1 As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).VGART_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, AKTEView).VGART_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Unlike STATUSTXID_VALUE2, this member is a Double in both accessors and in the
            ''' ModelColumn(Of Double) casts. Changing its type means changing all of these together
            ''' with the declared type of VGART_VALUE2Column on AKTEView.
            ''' </summary>
            <DisplayName("VGART_VALUE2")>
            Public Property VGART_VALUE2 As Double
                Get
                    ' Double is a value type, so a read never returns Nothing. What comes back for
                    ' an unset cell is decided inside Get(Of Double), not here.
                    Return Me.Get(Of Double)(CType(CType(_container, AKTEView).VGART_VALUE2Column, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(CType(CType(_container, AKTEView).VGART_VALUE2Column, ModelColumn(Of Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' As with STATUSTXID_VALUEDB, the display name is the bare field name VGART rather
            ''' than the property name.
            ''' </summary>
            <DisplayName("VGART")>
            Public Property VGART_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).VGART_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, AKTEView).VGART_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VGART_VALUEFIC")>
            Public Property VGART_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).VGART_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, AKTEView).VGART_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VGART_VALUEINFOCONDPARAM")>
            Public Property VGART_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).VGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(CType(_container, AKTEView).VGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VGART_VALUEQMODE")>
            Public Property VGART_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(CType(_container, AKTEView).VGART_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' A field added to either group needs a matching column property on AKTEView
                    ' and the same pair of casts in both accessors. Without the column property,
                    ' the accessors do not compile.
                    Me.Set(Of String)(CType(CType(_container, AKTEView).VGART_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region

#End Region

        End Class

    End Class

End Namespace
