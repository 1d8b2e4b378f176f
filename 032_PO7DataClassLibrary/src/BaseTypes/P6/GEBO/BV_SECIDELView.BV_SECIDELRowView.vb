' Exposes each column of the enclosing BV_SECIDELView as a String property on its row view, so
' binding or UI code can read and write a row's cells by property name. Every getter and setter
' follows one path: it casts the row's _container to BV_SECIDELView, takes that view's matching
' column object, casts it to ModelColumn(Of String) and passes it to the inherited [Get] or [Set].
' The row holds no cell values in these properties. The view supplies the column objects, and the
' row only routes each access through them. Properties come in groups of five per field prefix,
' with a sixth for UIDBEABER, and their DisplayName attributes set the captions that
' descriptor-based binding shows.
Option Explicit On
Option Infer On
Option Strict On


Imports System.ComponentModel

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.GEBO

    Partial Public Class BV_SECIDELView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "BV_SECIDELRowView"
        Partial Public Class BV_SECIDELRowView
            Inherits ModelRowView

#Region "WÄHREL_VALUE"
            ''' <summary>
            ''' DisplayName from System.ComponentModel sets the name that TypeDescriptor-based
            ''' consumers such as grids and property editors show. In every group the plain _VALUE
            ''' property is captioned with the _DESC name and the _VALUEDB property with the bare
            ''' prefix, while the other members reuse their own property name. Editing one of these
            ''' strings changes only the visible caption, not which column is read.
            ''' </summary>
            <DisplayName("WÄHREL_DESC")>
            Public Property WÄHREL_VALUE As String
                Get
                    ' CObj first widens _container to Object, so the DirectCast to BV_SECIDELView
                    ' compiles under Option Strict On whatever _container's declared type is. At
                    ' runtime that DirectCast throws InvalidCastException if the row belongs to
                    ' another kind of view. The column is then cast to ModelColumn(Of String) so
                    ' the generic [Get] returns a String without late binding.
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).WÄHREL_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    ' The setter mirrors the getter with the same two casts and hands the value to
                    ' the inherited [Set]. Whatever handling a write receives comes from [Set], so
                    ' adding logic here would affect only writes made through this property.
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).WÄHREL_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "WÄHREL_VALUEFIC"
            ''' <summary>
            ''' The FIC, QMODE and INFOCONDPARAM companions each reach their own column on the view,
            ''' here WÄHREL_VALUEFICColumn. Writing WÄHREL_VALUE therefore leaves WÄHREL_VALUEFIC
            ''' untouched in this code.
            ''' </summary>
            <DisplayName("WÄHREL_VALUEFIC")>
            Public Property WÄHREL_VALUEFIC As String
                Get
                    ' If _container is Nothing, DirectCast yields Nothing and reading the column
                    ' property throws NullReferenceException. A row must therefore be attached to
                    ' its view before any of these properties is used.
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).WÄHREL_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    ' A Nothing value is passed through unchanged, so how an empty cell is stored
                    ' is decided by [Set].
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).WÄHREL_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "WÄHREL_VALUEQMODE"
            ''' <summary>
            ''' The QMODE member of each group is wired exactly like the others, and its caption is
            ''' its own property name.
            ''' </summary>
            <DisplayName("WÄHREL_VALUEQMODE")>
            Public Property WÄHREL_VALUEQMODE As String
                Get
                    ' The column is looked up on the view at every call rather than kept in the
                    ' row, so the getter always uses whatever column object the view currently
                    ' returns.
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).WÄHREL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    ' The getter and setter of one property must name the same view column. A
                    ' mismatch would still compile and would silently send writes to a different
                    ' cell than reads come from.
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).WÄHREL_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "WÄHREL_VALUEINFOCONDPARAM"
            ''' <summary>
            ''' INFOCONDPARAM members are ordinary String cells here, and nothing in this code
            ''' parses or checks their content.
            ''' </summary>
            <DisplayName("WÄHREL_VALUEINFOCONDPARAM")>
            Public Property WÄHREL_VALUEINFOCONDPARAM As String
                Get
                    ' Reads go through [Get] with the typed column, so the returned String is
                    ' whatever [Get] yields for this row and WÄHREL_VALUEINFOCONDPARAMColumn.
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).WÄHREL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).WÄHREL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "WÄHREL_VALUEDB"
            ''' <summary>
            ''' The _VALUEDB member carries the bare prefix as its caption, here "WÄHREL". It is the
            ''' only member of the group whose caption has no suffix.
            ''' </summary>
            <DisplayName("WÄHREL")>
            Public Property WÄHREL_VALUEDB As String
                Get
                    ' WÄHREL_VALUEDBColumn must be a property of BV_SECIDELView whose object is a
                    ' ModelColumn(Of String). Otherwise this line fails to compile or throws
                    ' InvalidCastException on first access.
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).WÄHREL_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).WÄHREL_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "UIDBEABER_VALUE"
            ''' <summary>
            ''' The UIDBEABER group follows the WÄHREL pattern. For example, setting
            ''' r.UIDBEABER_VALUE = "x" on a row r becomes [Set](view.UIDBEABER_VALUEColumn, "x"),
            ''' and a later read calls [Get] on that same column.
            ''' </summary>
            <DisplayName("UIDBEABER_DESC")>
            Public Property UIDBEABER_VALUE As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "UIDBEABER_VALUEFIC"
            ''' <summary>
            ''' Caption and column both use the full property name UIDBEABER_VALUEFIC.
            ''' </summary>
            <DisplayName("UIDBEABER_VALUEFIC")>
            Public Property UIDBEABER_VALUEFIC As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "UIDBEABER_VALUEQMODE"
            ''' <summary>
            ''' Wired like the other QMODE members, against UIDBEABER_VALUEQMODEColumn.
            ''' </summary>
            <DisplayName("UIDBEABER_VALUEQMODE")>
            Public Property UIDBEABER_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "UIDBEABER_VALUEINFOCONDPARAM"
            ''' <summary>
            ''' Reads and writes go through UIDBEABER_VALUEINFOCONDPARAMColumn only.
            ''' </summary>
            <DisplayName("UIDBEABER_VALUEINFOCONDPARAM")>
            Public Property UIDBEABER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "UIDBEABER_VALUEDB"
            ''' <summary>
            ''' The caption is the bare prefix "UIDBEABER", matching the _VALUEDB rule of every
            ''' group.
            ''' </summary>
            <DisplayName("UIDBEABER")>
            Public Property UIDBEABER_VALUEDB As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "UIDBEABER_VALUE1"
            ''' <summary>
            ''' UIDBEABER_VALUE1 is the only property outside the five-member pattern. Unlike
            ''' UIDBEABER_VALUE it is captioned with its own name, and it reads a separate
            ''' UIDBEABER_VALUE1Column.
            ''' </summary>
            <DisplayName("UIDBEABER_VALUE1")>
            Public Property UIDBEABER_VALUE1 As String
                Get
                    ' It goes through the same cast chain, so the same InvalidCastException and
                    ' NullReferenceException cases apply as for the other members.
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).UIDBEABER_VALUE1Column, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "ABRCDEL_VALUE"
            ''' <summary>
            ''' The ABRCDEL group starts here and again pairs a _DESC caption with the plain _VALUE
            ''' property.
            ''' </summary>
            <DisplayName("ABRCDEL_DESC")>
            Public Property ABRCDEL_VALUE As String
                Get
                    ' Adding another field in this style requires a matching column property on
                    ' BV_SECIDELView plus both the cast chain and a DisplayName here. A property
                    ' without the attribute would fall back to its own name as the caption.
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).ABRCDEL_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).ABRCDEL_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "ABRCDEL_VALUEFIC"
            <DisplayName("ABRCDEL_VALUEFIC")>
            Public Property ABRCDEL_VALUEFIC As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).ABRCDEL_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).ABRCDEL_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "ABRCDEL_VALUEQMODE"
            ''' <summary>
            ''' This is the QMODE member for ABRCDEL, bound to ABRCDEL_VALUEQMODEColumn.
            ''' </summary>
            <DisplayName("ABRCDEL_VALUEQMODE")>
            Public Property ABRCDEL_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).ABRCDEL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).ABRCDEL_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "ABRCDEL_VALUEINFOCONDPARAM"
            <DisplayName("ABRCDEL_VALUEINFOCONDPARAM")>
            Public Property ABRCDEL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).ABRCDEL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).ABRCDEL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "ABRCDEL_VALUEDB"
            ''' <summary>
            ''' The caption is the bare prefix "ABRCDEL" for the _VALUEDB member.
            ''' </summary>
            <DisplayName("ABRCDEL")>
            Public Property ABRCDEL_VALUEDB As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).ABRCDEL_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    ' The write lands on ABRCDEL_VALUEDBColumn, so the DB member and the plain
                    ' _VALUE member of a group are separate cells with separate values.
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).ABRCDEL_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "TAXANLEL_VALUE"
            ''' <summary>
            ''' The TAXANLEL group repeats the same five-member layout and caption rule.
            ''' </summary>
            <DisplayName("TAXANLEL_DESC")>
            Public Property TAXANLEL_VALUE As String
                Get
                    ' The DirectCast to ModelColumn(Of String) is needed because Option Strict On
                    ' forbids passing the view's column through an implicit narrowing conversion.
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).TAXANLEL_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).TAXANLEL_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "TAXANLEL_VALUEFIC"
            <DisplayName("TAXANLEL_VALUEFIC")>
            Public Property TAXANLEL_VALUEFIC As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).TAXANLEL_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).TAXANLEL_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "TAXANLEL_VALUEQMODE"
            <DisplayName("TAXANLEL_VALUEQMODE")>
            Public Property TAXANLEL_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).TAXANLEL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).TAXANLEL_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "TAXANLEL_VALUEINFOCONDPARAM"
            ''' <summary>
            ''' The INFOCONDPARAM member for TAXANLEL uses its own property name as its caption.
            ''' </summary>
            <DisplayName("TAXANLEL_VALUEINFOCONDPARAM")>
            Public Property TAXANLEL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).TAXANLEL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).TAXANLEL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "TAXANLEL_VALUEDB"
            ''' <summary>
            ''' The caption is the bare prefix "TAXANLEL".
            ''' </summary>
            <DisplayName("TAXANLEL")>
            Public Property TAXANLEL_VALUEDB As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).TAXANLEL_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).TAXANLEL_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "KNDCODEBER_VALUE"
            ''' <summary>
            ''' The KNDCODEBER group again maps its plain _VALUE property to a _DESC caption.
            ''' </summary>
            <DisplayName("KNDCODEBER_DESC")>
            Public Property KNDCODEBER_VALUE As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDCODEBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDCODEBER_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "KNDCODEBER_VALUEFIC"
            <DisplayName("KNDCODEBER_VALUEFIC")>
            Public Property KNDCODEBER_VALUEFIC As String
                Get
                    ' Reading the FIC member calls [Get] with KNDCODEBER_VALUEFICColumn only, and
                    ' no other cell of the row is consulted.
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDCODEBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDCODEBER_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "KNDCODEBER_VALUEQMODE"
            <DisplayName("KNDCODEBER_VALUEQMODE")>
            Public Property KNDCODEBER_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDCODEBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDCODEBER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "KNDCODEBER_VALUEINFOCONDPARAM"
            <DisplayName("KNDCODEBER_VALUEINFOCONDPARAM")>
            Public Property KNDCODEBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDCODEBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDCODEBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "KNDCODEBER_VALUEDB"
            ''' <summary>
            ''' The caption is the bare prefix "KNDCODEBER".
            ''' </summary>
            <DisplayName("KNDCODEBER")>
            Public Property KNDCODEBER_VALUEDB As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDCODEBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDCODEBER_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "KNDAKTIVCDBER_VALUE"
            ''' <summary>
            ''' The KNDAKTIVCDBER group is the last one and keeps the same layout. Any binding keyed
            ''' on its captions must use KNDAKTIVCDBER_DESC for the _VALUE member.
            ''' </summary>
            <DisplayName("KNDAKTIVCDBER_DESC")>
            Public Property KNDAKTIVCDBER_VALUE As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDAKTIVCDBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDAKTIVCDBER_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "KNDAKTIVCDBER_VALUEFIC"
            <DisplayName("KNDAKTIVCDBER_VALUEFIC")>
            Public Property KNDAKTIVCDBER_VALUEFIC As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDAKTIVCDBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDAKTIVCDBER_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "KNDAKTIVCDBER_VALUEQMODE"
            <DisplayName("KNDAKTIVCDBER_VALUEQMODE")>
            Public Property KNDAKTIVCDBER_VALUEQMODE As String
                Get
                    ' Every getter here accepts whatever [Get] returns, including Nothing, without
                    ' substituting a default.
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDAKTIVCDBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDAKTIVCDBER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "KNDAKTIVCDBER_VALUEINFOCONDPARAM"
            <DisplayName("KNDAKTIVCDBER_VALUEINFOCONDPARAM")>
            Public Property KNDAKTIVCDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDAKTIVCDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDAKTIVCDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

#Region "KNDAKTIVCDBER_VALUEDB"
            ''' <summary>
            ''' The caption is the bare prefix "KNDAKTIVCDBER" for the last _VALUEDB member.
            ''' </summary>
            <DisplayName("KNDAKTIVCDBER")>
            Public Property KNDAKTIVCDBER_VALUEDB As String
                Get
                    Return [Get](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDAKTIVCDBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(Value As String)
                    ' The final setter completes the mapping. Each of the 31 properties has
                    ' exactly one getter and one setter that both use the same view column.
                    [Set](DirectCast(DirectCast(CObj(_container), BV_SECIDELView).KNDAKTIVCDBER_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property
#End Region

        End Class
#End Region

    End Class

End Namespace
