' Exposes one row of the MAGE view as typed properties. Each property is a pair of accessors that
' forward to the row's inherited Get and Set methods, passing a column object looked up on the
' owning MAGEView. No property keeps state of its own, so a read after a write goes back through
' the same column object. The cast of _container to MAGEView happens on every access, so the row
' must belong to a MAGEView before any property is touched. DisplayName attributes supply the
' labels that tooling reads from property descriptors, and several of those labels differ from the
' property names.
Imports PO7DataClassLibrary.BaseTypes.P6.MAGE
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports System.ComponentModel
Imports PatConstants
Imports PO7DataClassLibrary.Calculations

Namespace BaseTypes.P6.MAGE

    Partial Public Class MAGEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class MAGERowView
            Inherits ModelRowView


#Region "Properties"

            ''' <summary>
            ''' This is the only Date property in the file; every other one is a String. If a caller
            ''' assigns Nothing, VB turns it into Date's default value before Set receives it, so no
            ''' null reaches the column through this setter.
            ''' </summary>
            <DisplayName("SQLFLLDAT")>
            Public Property MAGE_SQLFLLDAT() As Date
                Get
                    ' CType here is a reference conversion. If _container holds some other type,
                    ' the cast throws InvalidCastException. If _container is Nothing, the cast
                    ' yields Nothing and the column access then throws NullReferenceException.
                    Return Me.Get(CType(_container, MAGEView).MAGE_SQLFLLDATColumn)
                End Get
                Set(ByVal value As Date)
                    ' The accessor does no checking of its own. Any validation, conversion or
                    ' change notification for the column is left entirely to the inherited Set.
                    Me.Set(CType(_container, MAGEView).MAGE_SQLFLLDATColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' For every MAGE_ property in this file, the display label is the property name
            ''' without its MAGE_ prefix. Here, TAXKY labels MAGE_TAXKY.
            ''' </summary>
            <DisplayName("TAXKY")>
            Public Property MAGE_TAXKY() As String
                Get
                    ' The column reference is fetched from the container again on every call. If
                    ' the container replaces its column object, the next read picks up the new
                    ' one.
                    Return Me.Get(CType(_container, MAGEView).MAGE_TAXKYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).MAGE_TAXKYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Several identifiers contain non-ASCII letters such as Ä. VB accepts them, but the
            ''' source must stay in an encoding that preserves them, or these names will no longer
            ''' match the MAGEView column members they refer to.
            ''' </summary>
            <DisplayName("USERÄN1")>
            Public Property MAGE_USERÄN1() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).MAGE_USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).MAGE_USERÄN1Column, value)
                End Set
            End Property

            <DisplayName("USERÄN2")>
            Public Property MAGE_USERÄN2() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).MAGE_USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    ' String setters hand Nothing or an empty string straight to Set unchanged.
                    ' What either one becomes in the stored row is decided there, not in this
                    ' accessor.
                    Me.Set(CType(_container, MAGEView).MAGE_USERÄN2Column, value)
                End Set
            End Property

            <DisplayName("USERÄN3")>
            Public Property MAGE_USERÄN3() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).MAGE_USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).MAGE_USERÄN3Column, value)
                End Set
            End Property

            <DisplayName("USERZU")>
            Public Property MAGE_USERZU() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).MAGE_USERZUColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).MAGE_USERZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Each property names its column member directly. Renaming a property or a MAGEView
            ''' column member on one side only breaks the build, not just the binding.
            ''' </summary>
            <DisplayName("WÄHRSL")>
            Public Property MAGE_WÄHRSL() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).MAGE_WÄHRSLColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).MAGE_WÄHRSLColumn, value)
                End Set
            End Property

            <DisplayName("ZHLLISTNR")>
            Public Property MAGE_ZHLLISTNR() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).MAGE_ZHLLISTNRColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).MAGE_ZHLLISTNRColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' From here on, properties come in families that share one field name, each with
            ''' _VALUE, _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE members. AMTQUIUID
            ''' and AMTZHLUID add a sixth, _VALUE1. Each member maps to its own column, and nothing
            ''' in these accessors copies a value from one member of a family to another.
            ''' </summary>
            <DisplayName("AMTID_DESC")>
            Public Property AMTID_VALUE() As String
                Get
                    ' AMTID_VALUE reads AMTID_VALUEColumn, not AMTID_VALUEDBColumn. The two
                    ' properties can therefore return different strings for the same row.
                    Return Me.Get(CType(_container, MAGEView).AMTID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The bare label AMTID sits on AMTID_VALUEDB, while AMTID_VALUE is labelled
            ''' AMTID_DESC. Code that finds a property by its display text must search for the bare
            ''' name to reach the DB member.
            ''' </summary>
            <DisplayName("AMTID")>
            Public Property AMTID_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Within a family, the FIC, INFOCONDPARAM, QMODE and VALUE1 members keep their
            ''' property names as labels. Only the _VALUE member (shown as _DESC) and the _VALUEDB
            ''' member (shown as the bare field name) are relabelled.
            ''' </summary>
            <DisplayName("AMTID_VALUEFIC")>
            Public Property AMTID_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("AMTID_VALUEINFOCONDPARAM")>
            Public Property AMTID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The accessors of a family differ only in the column member they name. When copying a
            ''' block to add a field, change the column reference in both the getter and the setter.
            ''' If one is missed, the code still compiles but reads one column and writes another.
            ''' </summary>
            <DisplayName("AMTID_VALUEQMODE")>
            Public Property AMTID_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTID_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Example: a grid that takes headers from DisplayName shows AMTQUIUID_DESC for this
            ''' property, and AMTQUIUID for AMTQUIUID_VALUEDB further down.
            ''' </summary>
            <DisplayName("AMTQUIUID_DESC")>
            Public Property AMTQUIUID_VALUE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTQUIUID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTQUIUID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Only the AMTQUIUID and AMTZHLUID families have a VALUE1 member. Its column is
            ''' separate from both the _VALUE and the _VALUEDB columns.
            ''' </summary>
            <DisplayName("AMTQUIUID_VALUE1")>
            Public Property AMTQUIUID_VALUE1() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTQUIUID_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTQUIUID_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("AMTQUIUID")>
            Public Property AMTQUIUID_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTQUIUID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTQUIUID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("AMTQUIUID_VALUEFIC")>
            Public Property AMTQUIUID_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTQUIUID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTQUIUID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("AMTQUIUID_VALUEINFOCONDPARAM")>
            Public Property AMTQUIUID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTQUIUID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTQUIUID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("AMTQUIUID_VALUEQMODE")>
            Public Property AMTQUIUID_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTQUIUID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTQUIUID_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Binding by member name must use AMTZHLART_VALUE, the property name. The
            ''' AMTZHLART_DESC text is only a label and does not resolve to a property.
            ''' </summary>
            <DisplayName("AMTZHLART_DESC")>
            Public Property AMTZHLART_VALUE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLART_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLART_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLART")>
            Public Property AMTZHLART_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLART_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLART_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLART_VALUEFIC")>
            Public Property AMTZHLART_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLART_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLART_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLART_VALUEINFOCONDPARAM")>
            Public Property AMTZHLART_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLART_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLART_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLART_VALUEQMODE")>
            Public Property AMTZHLART_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLART_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLART_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' To add a family, MAGEView also needs the matching column member for every new
            ''' accessor. Each accessor references its column by name, so the build fails until
            ''' those members exist.
            ''' </summary>
            <DisplayName("AMTZHLFREIGABE_DESC")>
            Public Property AMTZHLFREIGABE_VALUE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLFREIGABE_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLFREIGABE_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLFREIGABE")>
            Public Property AMTZHLFREIGABE_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLFREIGABE_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLFREIGABE_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLFREIGABE_VALUEFIC")>
            Public Property AMTZHLFREIGABE_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLFREIGABE_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLFREIGABE_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLFREIGABE_VALUEINFOCONDPARAM")>
            Public Property AMTZHLFREIGABE_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLFREIGABE_VALUEQMODE")>
            Public Property AMTZHLFREIGABE_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLFREIGABE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLFREIGABE_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This family mirrors AMTQUIUID with six members. Their labels are AMTZHLUID_DESC,
            ''' AMTZHLUID_VALUE1 and AMTZHLUID, plus the three suffixed names that equal their
            ''' property names.
            ''' </summary>
            <DisplayName("AMTZHLUID_DESC")>
            Public Property AMTZHLUID_VALUE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLUID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLUID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLUID_VALUE1")>
            Public Property AMTZHLUID_VALUE1() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLUID_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLUID_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("AMTZHLUID")>
            Public Property AMTZHLUID_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLUID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLUID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLUID_VALUEFIC")>
            Public Property AMTZHLUID_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLUID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLUID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLUID_VALUEINFOCONDPARAM")>
            Public Property AMTZHLUID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLUID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLUID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("AMTZHLUID_VALUEQMODE")>
            Public Property AMTZHLUID_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).AMTZHLUID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).AMTZHLUID_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' GEPABRSTUFE and REGABRSTUFE follow the five-member pattern with no VALUE1. Each has
            ''' the same _DESC and bare-name relabelling on its _VALUE and _VALUEDB members.
            ''' </summary>
            <DisplayName("GEPABRSTUFE_DESC")>
            Public Property GEPABRSTUFE_VALUE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).GEPABRSTUFE_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).GEPABRSTUFE_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("GEPABRSTUFE")>
            Public Property GEPABRSTUFE_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).GEPABRSTUFE_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).GEPABRSTUFE_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("GEPABRSTUFE_VALUEFIC")>
            Public Property GEPABRSTUFE_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).GEPABRSTUFE_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).GEPABRSTUFE_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("GEPABRSTUFE_VALUEINFOCONDPARAM")>
            Public Property GEPABRSTUFE_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).GEPABRSTUFE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).GEPABRSTUFE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("GEPABRSTUFE_VALUEQMODE")>
            Public Property GEPABRSTUFE_VALUEQMODE() As String
                Get
                    ' Every access repeats the cast and the column lookup. Reading many properties
                    ' across many rows does that work once per property per row.
                    Return Me.Get(CType(_container, MAGEView).GEPABRSTUFE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).GEPABRSTUFE_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("REGABRSTUFE_DESC")>
            Public Property REGABRSTUFE_VALUE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).REGABRSTUFE_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).REGABRSTUFE_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("REGABRSTUFE")>
            Public Property REGABRSTUFE_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).REGABRSTUFE_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).REGABRSTUFE_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("REGABRSTUFE_VALUEFIC")>
            Public Property REGABRSTUFE_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).REGABRSTUFE_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).REGABRSTUFE_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("REGABRSTUFE_VALUEINFOCONDPARAM")>
            Public Property REGABRSTUFE_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).REGABRSTUFE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, MAGEView).REGABRSTUFE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the last accessor of the region, and its label equals its property name like
            ''' the other QMODE members.
            ''' </summary>
            <DisplayName("REGABRSTUFE_VALUEQMODE")>
            Public Property REGABRSTUFE_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, MAGEView).REGABRSTUFE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    ' As with every setter here, the value goes to Set together with the column
                    ' object the container returns at the moment of the call.
                    Me.Set(CType(_container, MAGEView).REGABRSTUFE_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region

        End Class
    End Class

End Namespace
