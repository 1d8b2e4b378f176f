' Exposes columns of the enclosing AKTEView as String properties on each AKTERowView, so callers
' and data-bound UI can read and write row values by name. None of these properties stores a value
' itself. Each getter and setter fetches the matching column object from the row's container,
' narrows it to ModelColumn(Of String), and passes it to the inherited Get or Set. The properties
' fall into four families, STATUSTX, VGART, VGARTGEBZAHLER and VORGUNTERBEZ, and in each family
' the _VALUEDB member is labelled with the bare family name. Every access needs the container to
' be an AKTEView.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel

Namespace BaseTypes.PO.AKTE
Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class AKTERowView
        Inherits ModelRowView

#Region "Static ColumnNames"

#Region "STATUSTX_DESC - STATUSTX_VALUE"

        ''' <summary>
        ''' DisplayName from System.ComponentModel is the label that property grids and bound views
        ''' show. This property therefore appears as STATUSTX_DESC rather than STATUSTX_VALUE in any
        ''' view that titles members by DisplayName.
        ''' </summary>
        <DisplayName("STATUSTX_DESC")>
        Public Property STATUSTX_VALUE() As String
            Get
                ' The column is looked up from _container on every read, so the row always uses
                ' whichever column object the view exposes at that moment. CType on a reference
                ' throws InvalidCastException if _container is not an AKTEView. A Nothing
                ' container passes the cast and then throws NullReferenceException at the member
                ' access.
                Return Me.Get(CType(CType(Me._container, AKTEView).STATUSTX_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The value is forwarded unchanged, including Nothing and empty strings, with no
                ' check here. Any validation or change tracking is left to the inherited Set.
                ' Getter and setter name the same column, so both sides of the property work on
                ' one field.
                Me.Set(CType(CType(Me._container, AKTEView).STATUSTX_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "STATUSTX_DESC1 - STATUSTX_VALUE1"

        ''' <summary>
        ''' Unlike STATUSTX_VALUE, this label matches the property name. The region title mentions
        ''' STATUSTX_DESC1, but the accessors use only STATUSTX_VALUE1Column.
        ''' </summary>
        <DisplayName("STATUSTX_VALUE1")>
        Public Property STATUSTX_VALUE1() As String
            Get
                ' The inner CType narrows the view's column to a String-typed ModelColumn, so the
                ' Get call matches the property's String type.
                Return Me.Get(CType(CType(Me._container, AKTEView).STATUSTX_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' A write here goes to STATUSTX_VALUE1Column only. It does not touch
                ' STATUSTX_VALUE or any other member of the family.
                Me.Set(CType(CType(Me._container, AKTEView).STATUSTX_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "STATUSTX_DESC2 - STATUSTX_VALUE2"

        ''' <summary>
        ''' Label and property name agree. Reads and writes go through the container's
        ''' STATUSTX_VALUE2Column.
        ''' </summary>
        <DisplayName("STATUSTX_VALUE2")>
        Public Property STATUSTX_VALUE2() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).STATUSTX_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).STATUSTX_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "STATUSTX_VALUEDB - STATUSTX"

        ''' <summary>
        ''' This _VALUEDB member carries the bare name STATUSTX as its label. A view that titles
        ''' columns by DisplayName shows this value under STATUSTX, not STATUSTX_VALUEDB.
        ''' </summary>
        <DisplayName("STATUSTX")>
        Public Property STATUSTX_VALUEDB() As String
            Get
                ' Same lookup as the other getters: the container is cast, then its column is
                ' narrowed before the inherited Get receives it.
                Return Me.Get(CType(CType(Me._container, AKTEView).STATUSTX_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).STATUSTX_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "STATUSTX_VALUEFIC - STATUSTX_VALUEFIC"

        ''' <summary>
        ''' The FIC, INFOCONDPARAM and QMODE members keep labels equal to their property names, and
        ''' each binds to its own column on the container.
        ''' </summary>
        <DisplayName("STATUSTX_VALUEFIC")>
        Public Property STATUSTX_VALUEFIC() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).STATUSTX_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).STATUSTX_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "STATUSTX_VALUEINFOCONDPARAM - STATUSTX_VALUEINFOCONDPARAM"

        ''' <summary>
        ''' Adding a member to this class needs a matching column property on AKTEView, because the
        ''' accessors reference it by name at compile time.
        ''' </summary>
        <DisplayName("STATUSTX_VALUEINFOCONDPARAM")>
        Public Property STATUSTX_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).STATUSTX_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' As with every setter here, the value goes to the inherited Set without
                ' conversion or trimming.
                Me.Set(CType(CType(Me._container, AKTEView).STATUSTX_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "STATUSTX_VALUEQMODE - STATUSTX_VALUEQMODE"

        ''' <summary>
        ''' The last STATUSTX member reads and writes STATUSTX_VALUEQMODEColumn through the
        ''' inherited Get and Set.
        ''' </summary>
        <DisplayName("STATUSTX_VALUEQMODE")>
        Public Property STATUSTX_VALUEQMODE() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).STATUSTX_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).STATUSTX_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGART - VGART_DESC"

        ''' <summary>
        ''' The VGART family begins with the same label shift as STATUSTX_VALUE: the property is
        ''' VGART_VALUE, but bound views show VGART_DESC.
        ''' </summary>
        <DisplayName("VGART_DESC")>
        Public Property VGART_VALUE() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGART_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGART_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGART_DESC1 - VGART_VALUE1"

        ''' <summary>
        ''' The label equals the property name, VGART_VALUE1.
        ''' </summary>
        <DisplayName("VGART_VALUE1")>
        Public Property VGART_VALUE1() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGART_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGART_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGART_DESC2 - VGART_VALUE2"

        ''' <summary>
        ''' The label equals the property name. The column used is VGART_VALUE2Column.
        ''' </summary>
        <DisplayName("VGART_VALUE2")>
        Public Property VGART_VALUE2() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGART_VALUE2Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGART_VALUE2Column, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGART_DESC3 - VGART_VALUE3"

        ''' <summary>
        ''' Here three names differ: the region says VGART_DESC3, the label says VGART_VALUE3, and
        ''' the property and column are VGART_SHOWORIGIN. Code that finds the property by reflection
        ''' must use VGART_SHOWORIGIN, while views keyed on DisplayName show VGART_VALUE3.
        ''' </summary>
        <DisplayName("VGART_VALUE3")>
        Public Property VGART_SHOWORIGIN() As String
            Get
                ' The getter uses VGART_SHOWORIGINColumn, matching the property name rather than
                ' the label.
                Return Me.Get(CType(CType(Me._container, AKTEView).VGART_SHOWORIGINColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGART_SHOWORIGINColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGART_DESC4 - VGART_VALUE4"

        ''' <summary>
        ''' Same split as VGART_SHOWORIGIN: bound views label this VGART_VALUE4, code names it
        ''' VGART_SHOWVORGUNTERBEZ, and it uses VGART_SHOWVORGUNTERBEZColumn.
        ''' </summary>
        <DisplayName("VGART_VALUE4")>
        Public Property VGART_SHOWVORGUNTERBEZ() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGART_SHOWVORGUNTERBEZColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGART_SHOWVORGUNTERBEZColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGART_DESC5 - VGART_VALUE5"

        ''' <summary>
        ''' Bound views label this VGART_VALUE5, while code reaches it as VGART_SHOWBEZEICHNUNG
        ''' through VGART_SHOWBEZEICHNUNGColumn.
        ''' </summary>
        <DisplayName("VGART_VALUE5")>
        Public Property VGART_SHOWBEZEICHNUNG() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGART_SHOWBEZEICHNUNGColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGART_SHOWBEZEICHNUNGColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGART_VALUE6 - VGART_VALUEDB"

        ''' <summary>
        ''' Like STATUSTX_VALUEDB, this _VALUEDB member is labelled with the bare family name VGART.
        ''' The region title says VGART_VALUE6, which neither the label nor the property uses.
        ''' </summary>
        <DisplayName("VGART")>
        Public Property VGART_VALUEDB() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGART_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGART_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGART_VALUEFIC - VGART_VALUEFIC"

        ''' <summary>
        ''' The label equals the property name. The column used is VGART_VALUEFICColumn.
        ''' </summary>
        <DisplayName("VGART_VALUEFIC")>
        Public Property VGART_VALUEFIC() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGART_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGART_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGART_VALUEINFOCONDPARAM - VGART_VALUEINFOCONDPARAM"

        ''' <summary>
        ''' Bound to VGART_VALUEINFOCONDPARAMColumn, with a label equal to its name.
        ''' </summary>
        <DisplayName("VGART_VALUEINFOCONDPARAM")>
        Public Property VGART_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGART_VALUEQMODE - VGART_VALUEQMODE"

        ''' <summary>
        ''' The last VGART member binds to VGART_VALUEQMODEColumn.
        ''' </summary>
        <DisplayName("VGART_VALUEQMODE")>
        Public Property VGART_VALUEQMODE() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGART_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGART_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGARTGEBZAHLER - VGARTGEBZAHLER_DESC"

        ''' <summary>
        ''' The VGARTGEBZAHLER family has fewer numbered members: only _VALUE and _VALUE1 come
        ''' before _VALUEDB. As in the other families, _VALUE is labelled with the _DESC name, here
        ''' VGARTGEBZAHLER_DESC.
        ''' </summary>
        <DisplayName("VGARTGEBZAHLER_DESC")>
        Public Property VGARTGEBZAHLER_VALUE() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGARTGEBZAHLER_DESC1 - VGARTGEBZAHLER_VALUE1"

        ''' <summary>
        ''' The label equals the property name, VGARTGEBZAHLER_VALUE1.
        ''' </summary>
        <DisplayName("VGARTGEBZAHLER_VALUE1")>
        Public Property VGARTGEBZAHLER_VALUE1() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGARTGEBZAHLER_VALUEDB - VGARTGEBZAHLER"

        ''' <summary>
        ''' This _VALUEDB member is labelled with the bare family name VGARTGEBZAHLER.
        ''' </summary>
        <DisplayName("VGARTGEBZAHLER")>
        Public Property VGARTGEBZAHLER_VALUEDB() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGARTGEBZAHLER_VALUEFIC - VGARTGEBZAHLER_VALUEFIC"

        ''' <summary>
        ''' The label equals the property name. The column used is VGARTGEBZAHLER_VALUEFICColumn.
        ''' </summary>
        <DisplayName("VGARTGEBZAHLER_VALUEFIC")>
        Public Property VGARTGEBZAHLER_VALUEFIC() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGARTGEBZAHLER_VALUEINFOCONDPARAM - VGARTGEBZAHLER_VALUEINFOCONDPARAM"

        ''' <summary>
        ''' Bound to VGARTGEBZAHLER_VALUEINFOCONDPARAMColumn, with a label equal to its name.
        ''' </summary>
        <DisplayName("VGARTGEBZAHLER_VALUEINFOCONDPARAM")>
        Public Property VGARTGEBZAHLER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VGARTGEBZAHLER_VALUEQMODE - VGARTGEBZAHLER_VALUEQMODE"

        ''' <summary>
        ''' The last VGARTGEBZAHLER member binds to VGARTGEBZAHLER_VALUEQMODEColumn.
        ''' </summary>
        <DisplayName("VGARTGEBZAHLER_VALUEQMODE")>
        Public Property VGARTGEBZAHLER_VALUEQMODE() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VGARTGEBZAHLER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VORGUNTERBEZ - VORGUNTERBEZ_DESC"

        ''' <summary>
        ''' VORGUNTERBEZ has a single _VALUE member and no numbered ones. It is labelled
        ''' VORGUNTERBEZ_DESC, like the other _VALUE members.
        ''' </summary>
        <DisplayName("VORGUNTERBEZ_DESC")>
        Public Property VORGUNTERBEZ_VALUE() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VORGUNTERBEZ_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VORGUNTERBEZ_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VORGUNTERBEZ_VALUEDB - VORGUNTERBEZ"

        ''' <summary>
        ''' This _VALUEDB member is labelled with the bare family name VORGUNTERBEZ.
        ''' </summary>
        <DisplayName("VORGUNTERBEZ")>
        Public Property VORGUNTERBEZ_VALUEDB() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VORGUNTERBEZ_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VORGUNTERBEZ_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VORGUNTERBEZ_VALUEFIC - VORGUNTERBEZ_VALUEFIC"

        ''' <summary>
        ''' The label equals the property name. The column used is VORGUNTERBEZ_VALUEFICColumn.
        ''' </summary>
        <DisplayName("VORGUNTERBEZ_VALUEFIC")>
        Public Property VORGUNTERBEZ_VALUEFIC() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VORGUNTERBEZ_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VORGUNTERBEZ_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VORGUNTERBEZ_VALUEINFOCONDPARAM - VORGUNTERBEZ_VALUEINFOCONDPARAM"

        ''' <summary>
        ''' Bound to VORGUNTERBEZ_VALUEINFOCONDPARAMColumn, with a label equal to its name.
        ''' </summary>
        <DisplayName("VORGUNTERBEZ_VALUEINFOCONDPARAM")>
        Public Property VORGUNTERBEZ_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VORGUNTERBEZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(CType(CType(Me._container, AKTEView).VORGUNTERBEZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region
#Region "VORGUNTERBEZ_VALUEQMODE - VORGUNTERBEZ_VALUEQMODE"

        ''' <summary>
        ''' The last member of the class binds to VORGUNTERBEZ_VALUEQMODEColumn, with the same cast
        ''' chain as every other accessor.
        ''' </summary>
        <DisplayName("VORGUNTERBEZ_VALUEQMODE")>
        Public Property VORGUNTERBEZ_VALUEQMODE() As String
            Get
                Return Me.Get(CType(CType(Me._container, AKTEView).VORGUNTERBEZ_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' A Nothing or non-AKTEView container fails here in the same way as in the
                ' getters, before Set is reached.
                Me.Set(CType(CType(Me._container, AKTEView).VORGUNTERBEZ_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
#End Region

#End Region

    End Class

End Class
End Namespace
