' Gives each row of an RGKOView one typed property per column, so callers read and write row
' values by name instead of by column object. Every getter and setter takes the same path: cast
' the row's _container to RGKOView, take that view's matching column, cast it to ModelColumn(Of
' T), and pass it to the inherited Get(Of T) or Set(Of T). The row keeps no column references of
' its own, so the container and the column are looked up again on every access. Properties are
' sorted by name and grouped by prefix, and every prefix except AUFBREGSL has both a _VALUE and a
' _VALUEDB property.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.ColumnType
Imports System
Imports System.Data.SqlClient

Imports PO7DataClassLibrary.Enums.PO7GlobalEnums

Namespace BaseTypes.P6.RGKO
  Partial Public Class RGKOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RGKORowView
      Inherits ModelRowView

      ''' <summary>
      ''' AUFBREGSL has only this one qualifier column in this class. Unlike the _VALUE and _VALUEDB
      ''' members below, its DisplayName matches the property name exactly.
      ''' </summary>
      <DisplayName("AUFBREGSL_VALUEQMODE")>
      Public Property AUFBREGSL_VALUEQMODE() As String
        Get
          ' Option Strict On rules out late binding, so DirectCast is what gives access to the
          ' RGKOView column properties. The cast succeeds only when _container is an RGKOView or a
          ' subclass of it, and any other type throws InvalidCastException. A Nothing container
          ' passes DirectCast and then fails with NullReferenceException when the column member is
          ' read.
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).AUFBREGSL_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' The type argument of Set, the ModelColumn(Of T) inside CType and the property's own
          ' type must all be the same T. If one is changed without the others, the code either
          ' stops compiling or throws InvalidCastException at CType. Arguments are evaluated
          ' first, so that failure happens before Set is ever called.
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).AUFBREGSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Components that honor DisplayNameAttribute, such as PropertyGrid or TypeDescriptor-based
      ''' binding, show this property as BERSL_DESC, not BERSL_VALUE. Every _VALUE property in this
      ''' class follows the same _VALUE-to-_DESC display rule.
      ''' </summary>
      <DisplayName("BERSL_DESC")>
      Public Property BERSL_VALUE() As String
        Get
          ' No trimming, defaulting or conversion happens in this class, so the string returned is
          ' exactly what Get(Of String) produces for this column.
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BERSL_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BERSL_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The bare prefix BERSL is the display name of the _VALUEDB property, not of BERSL_VALUE.
      ''' Anything that looks a property up by the display text "BERSL" therefore lands on this one.
      ''' Every _VALUEDB member below follows the same bare-prefix rule.
      ''' </summary>
      <DisplayName("BERSL")>
      Public Property BERSL_VALUEDB() As String
        Get
          ' This property is keyed by BERSL_VALUEDBColumn, not BERSL_VALUEColumn. Only the column
          ' member named in the getter and setter decides which column a property reads, so a
          ' copied property block whose column name is left unchanged binds two properties to the
          ' same column.
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BERSL_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BERSL_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE members keep their own names as display
      ''' names. _VALUEFIC appears for every prefix that has a _VALUEDB, including SPRSL.
      ''' </summary>
      <DisplayName("BERSL_VALUEFIC")>
      Public Property BERSL_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BERSL_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BERSL_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' _VALUEINFOCONDPARAM exists for each prefix from BERSL through RGTYP, but not for AUFBREGSL
      ''' or SPRSL. Code that builds these property names from a prefix must allow for those two
      ''' gaps.
      ''' </summary>
      <DisplayName("BERSL_VALUEINFOCONDPARAM")>
      Public Property BERSL_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BERSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BERSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' _VALUEQMODE exists for AUFBREGSL and for each prefix from BERSL through RGTYP. SPRSL has
      ''' none.
      ''' </summary>
      <DisplayName("BERSL_VALUEQMODE")>
      Public Property BERSL_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BERSL_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BERSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' BEZFAKTNR has the widest set in this class: _VALUE, thirteen numbered values, _VALUEDB and
      ''' three qualifiers, eighteen properties in all.
      ''' </summary>
      <DisplayName("BEZFAKTNR_DESC")>
      Public Property BEZFAKTNR_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Numbered members sort as text, so VALUE1 is followed by VALUE10 through VALUE13 and only
      ''' then by VALUE2. Find a member by its number, not by its position in this list.
      ''' </summary>
      <DisplayName("BEZFAKTNR_VALUE1")>
      Public Property BEZFAKTNR_VALUE1() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUE10")>
      Public Property BEZFAKTNR_VALUE10() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE10Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE10Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE11 is Double, unlike its String neighbours. Among the thirteen numbered BEZFAKTNR
      ''' values only VALUE9 and VALUE11 are Double, so assigning a String to either needs an
      ''' explicit conversion under Option Strict.
      ''' </summary>
      <DisplayName("BEZFAKTNR_VALUE11")>
      Public Property BEZFAKTNR_VALUE11() As Double
        Get
          ' Double is a value type, so this getter cannot return Nothing. A 0.0 read here carries
          ' no marker of whether the column was ever set; any null handling lies inside Get(Of
          ' Double).
          Return Me.Get(Of Double)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE11Column, ModelColumn(Of Double)))
        End Get
        Set(ByVal value As Double)
          ' Example: row.BEZFAKTNR_VALUE11 = 2.5 reads DirectCast(_container,
          ' RGKOView).BEZFAKTNR_VALUE11Column, casts it to ModelColumn(Of Double) and calls Set(Of
          ' Double)(column, 2.5). Reading the property later takes the same path through Get(Of
          ' Double).
          Me.Set(Of Double)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE11Column, ModelColumn(Of Double)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUE12")>
      Public Property BEZFAKTNR_VALUE12() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE12Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE12Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUE13")>
      Public Property BEZFAKTNR_VALUE13() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE13Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE13Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE2 through VALUE8, together with VALUE10, VALUE12 and VALUE13, are String. Only the
      ''' declared type and the type argument tell them apart from the Double members, so check
      ''' these before assuming a value is numeric.
      ''' </summary>
      <DisplayName("BEZFAKTNR_VALUE2")>
      Public Property BEZFAKTNR_VALUE2() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE2Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE2Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUE3")>
      Public Property BEZFAKTNR_VALUE3() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE3Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE3Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUE4")>
      Public Property BEZFAKTNR_VALUE4() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE4Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE4Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUE5")>
      Public Property BEZFAKTNR_VALUE5() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE5Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE5Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUE6")>
      Public Property BEZFAKTNR_VALUE6() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE6Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE6Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUE7")>
      Public Property BEZFAKTNR_VALUE7() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE7Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE7Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUE8")>
      Public Property BEZFAKTNR_VALUE8() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE8Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE8Column, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE9 is the other Double in the BEZFAKTNR run. Its property type, its ModelColumn(Of
      ''' Double) casts and its Double type arguments must stay in step, just as they do for the
      ''' String members.
      ''' </summary>
      <DisplayName("BEZFAKTNR_VALUE9")>
      Public Property BEZFAKTNR_VALUE9() As Double
        Get
          Return Me.Get(Of Double)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE9Column, ModelColumn(Of Double)))
        End Get
        Set(ByVal value As Double)
          Me.Set(Of Double)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUE9Column, ModelColumn(Of Double)), value)
        End Set
      End Property

      ''' <summary>
      ''' BEZFAKTNR_VALUEDB shows as BEZFAKTNR, while BEZFAKTNR_VALUE shows as BEZFAKTNR_DESC.
      ''' Swapping the two attributes would change what bound views display without changing which
      ''' column either property reads.
      ''' </summary>
      <DisplayName("BEZFAKTNR")>
      Public Property BEZFAKTNR_VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUEFIC")>
      Public Property BEZFAKTNR_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUEINFOCONDPARAM")>
      Public Property BEZFAKTNR_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BEZFAKTNR_VALUEQMODE")>
      Public Property BEZFAKTNR_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BEZFAKTNR_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' BUTYP has four numbered values, all String, plus _VALUE, _VALUEDB and the three
      ''' qualifiers, nine properties in all.
      ''' </summary>
      <DisplayName("BUTYP_DESC")>
      Public Property BUTYP_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BUTYP_VALUE1")>
      Public Property BUTYP_VALUE1() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BUTYP_VALUE2")>
      Public Property BUTYP_VALUE2() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUE2Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUE2Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BUTYP_VALUE3")>
      Public Property BUTYP_VALUE3() As String
        Get
          ' The container cast is repeated on every access and no column object is cached on the
          ' row. A row therefore always reads through whatever view its _container refers to at
          ' that moment.
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUE3Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUE3Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BUTYP_VALUE4")>
      Public Property BUTYP_VALUE4() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUE4Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUE4Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BUTYP")>
      Public Property BUTYP_VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' Writing this property changes only the BUTYP_VALUEDB column. Nothing in this class
          ' copies the value into BUTYP_VALUE or the numbered BUTYP columns.
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BUTYP_VALUEFIC")>
      Public Property BUTYP_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BUTYP_VALUEINFOCONDPARAM")>
      Public Property BUTYP_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("BUTYP_VALUEQMODE")>
      Public Property BUTYP_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).BUTYP_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' CONTEXT has two numbered String values plus _VALUE, _VALUEDB and the three qualifiers,
      ''' seven properties in all.
      ''' </summary>
      <DisplayName("CONTEXT_DESC")>
      Public Property CONTEXT_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("CONTEXT_VALUE1")>
      Public Property CONTEXT_VALUE1() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("CONTEXT_VALUE2")>
      Public Property CONTEXT_VALUE2() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUE2Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUE2Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("CONTEXT")>
      Public Property CONTEXT_VALUEDB() As String
        Get
          ' This getter has no side effects of its own, like every getter in this class. It only
          ' evaluates the cast chain and returns what Get(Of String) hands back.
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("CONTEXT_VALUEFIC")>
      Public Property CONTEXT_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("CONTEXT_VALUEINFOCONDPARAM")>
      Public Property CONTEXT_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("CONTEXT_VALUEQMODE")>
      Public Property CONTEXT_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).CONTEXT_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' EMPFLANDSL has the same seven-property layout as CONTEXT, with String numbered values 1
      ''' and 2 and all three qualifiers.
      ''' </summary>
      <DisplayName("EMPFLANDSL_DESC")>
      Public Property EMPFLANDSL_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFLANDSL_VALUE1")>
      Public Property EMPFLANDSL_VALUE1() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFLANDSL_VALUE2")>
      Public Property EMPFLANDSL_VALUE2() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUE2Column, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUE2Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFLANDSL")>
      Public Property EMPFLANDSL_VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFLANDSL_VALUEFIC")>
      Public Property EMPFLANDSL_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFLANDSL_VALUEINFOCONDPARAM")>
      Public Property EMPFLANDSL_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMPFLANDSL_VALUEQMODE")>
      Public Property EMPFLANDSL_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).EMPFLANDSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' MWSTSL has a single numbered value, and it is Double rather than String. Its _VALUE,
      ''' _VALUEDB and qualifier properties stay String.
      ''' </summary>
      <DisplayName("MWSTSL_DESC")>
      Public Property MWSTSL_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("MWSTSL_VALUE1")>
      Public Property MWSTSL_VALUE1() As Double
        Get
          ' Because the property is Double, assigning an Integer such as 19 widens to 19.0 even
          ' under Option Strict. Assigning a String such as "19" does not compile without an
          ' explicit conversion like CDbl.
          Return Me.Get(Of Double)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUE1Column, ModelColumn(Of Double)))
        End Get
        Set(ByVal value As Double)
          Me.Set(Of Double)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUE1Column, ModelColumn(Of Double)), value)
        End Set
      End Property

      <DisplayName("MWSTSL")>
      Public Property MWSTSL_VALUEDB() As String
        Get
          ' MWSTSL_VALUEDB stays String even though MWSTSL_VALUE1 is Double. They are separate
          ' columns, and nothing here converts a value between them.
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("MWSTSL_VALUEFIC")>
      Public Property MWSTSL_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("MWSTSL_VALUEINFOCONDPARAM")>
      Public Property MWSTSL_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("MWSTSL_VALUEQMODE")>
      Public Property MWSTSL_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).MWSTSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' RGTYP has no numbered values, only _VALUE, _VALUEDB and the three qualifiers, five
      ''' properties in all.
      ''' </summary>
      <DisplayName("RGTYP_DESC")>
      Public Property RGTYP_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).RGTYP_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).RGTYP_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("RGTYP")>
      Public Property RGTYP_VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).RGTYP_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).RGTYP_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("RGTYP_VALUEFIC")>
      Public Property RGTYP_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).RGTYP_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).RGTYP_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("RGTYP_VALUEINFOCONDPARAM")>
      Public Property RGTYP_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).RGTYP_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          ' The setter passes value through exactly as given, including Nothing. No validation
          ' happens before the inherited Set(Of String) is called.
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).RGTYP_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("RGTYP_VALUEQMODE")>
      Public Property RGTYP_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).RGTYP_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).RGTYP_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' SPRSL is the smallest group that has a _VALUE and a _VALUEDB: three properties and no
      ''' INFOCONDPARAM or QMODE qualifier. It cannot be handled like the other prefixes when names
      ''' are built by pattern.
      ''' </summary>
      <DisplayName("SPRSL_DESC")>
      Public Property SPRSL_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).SPRSL_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).SPRSL_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("SPRSL")>
      Public Property SPRSL_VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).SPRSL_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).SPRSL_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("SPRSL_VALUEFIC")>
      Public Property SPRSL_VALUEFIC() As String
        Get
          ' SPRSL_VALUEFIC ends the alphabetical run in this class. A new column property fits at
          ' its sorted position and needs a DisplayName, the same container and column casts, and
          ' a type argument that matches its column.
          Return Me.Get(Of String)(CType(DirectCast(_container, RGKOView).SPRSL_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(DirectCast(_container, RGKOView).SPRSL_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class
  End Class
End Namespace
