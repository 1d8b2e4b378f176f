' Exposes 59 string properties on AKTERowView, each tied to one column member of the enclosing
' AKTEView. Every getter casts the row's _container to AKTEView, takes that view's member named
' after the property plus a Column suffix, and passes it to the row's generic [Get](Of String).
' Every setter passes the same column and the incoming value to [Set](Of String). No property has
' a backing field, so the values live wherever Get and Set keep them for the container's columns.
' The properties come in groups sharing a prefix, and in most groups the _VALUE property carries a
' _DESC display label while _VALUEDB carries the bare prefix.
Imports ObroFen.Data

Namespace BaseTypes.PO.AKTE
  Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView


    Partial Public Class AKTERowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' DisplayNameAttribute gives the label that TypeDescriptor-based consumers such as property
      ''' grids and data binding show in place of the property name. Here the label and the name are
      ''' the same. The ERFVIELZW4HEAD group in this list has three properties: FIC, INFOCONDPARAM
      ''' and QMODE.
      ''' </summary>
      <System.ComponentModel.DisplayName("ERFVIELZW4HEAD_VALUEFIC")>
      Public Property ERFVIELZW4HEAD_VALUEFIC As String
        Get
          ' Get and Set are Visual Basic keywords, so the brackets are needed to call methods with
          ' those names. If _container holds an object that is not an AKTEView, CType throws
          ' InvalidCastException. If _container is Nothing, CType gives Nothing and reading the
          ' Column member throws NullReferenceException. The column is fetched from the view on
          ' every call and is not cached in the row.
          Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUEFICColumn)
        End Get
        Set(value As String)
          ' The setter forwards value unchanged, with no trimming, length check or Nothing check.
          ' Nothing or an empty string therefore reaches [Set] as given, and whatever rules apply
          ' to stored values come from Set, not from this property.
          [Set](Of String)(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The column member is always the property name with Column appended; for example,
      ''' ERFVIELZW4HEAD_VALUEINFOCONDPARAM uses ERFVIELZW4HEAD_VALUEINFOCONDPARAMColumn. Keep that
      ''' pairing when adding or copying a property. If two properties pointed at one column, they
      ''' would read and write the same value.
      ''' </summary>
      <System.ComponentModel.DisplayName("ERFVIELZW4HEAD_VALUEINFOCONDPARAM")>
      Public Property ERFVIELZW4HEAD_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This is the last property of the ERFVIELZW4HEAD group in this list. The ERFVIELZW5HEAD
      ''' group follows.
      ''' </summary>
      <System.ComponentModel.DisplayName("ERFVIELZW4HEAD_VALUEQMODE")>
      Public Property ERFVIELZW4HEAD_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ERFVIELZW4HEAD_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label ERFVIELZW5HEAD_DESC differs from the property name ERFVIELZW5HEAD_VALUE.
      ''' Reflection by name returns ERFVIELZW5HEAD_VALUE, while a TypeDescriptor lookup of the
      ''' display name returns ERFVIELZW5HEAD_DESC. Code that matches properties by label and code
      ''' that matches by name therefore see different strings for the same value.
      ''' </summary>
      <System.ComponentModel.DisplayName("ERFVIELZW5HEAD_DESC")>
      Public Property ERFVIELZW5HEAD_VALUE As String
        Get
          ' The getter follows the property name, not the label, so it reads
          ' ERFVIELZW5HEAD_VALUEColumn. No member called ERFVIELZW5HEAD_DESCColumn takes part.
          Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 to VALUE3 are separate properties, each with its own column. The numbers exist only
      ''' in the names; nothing here indexes them or loops over them. A fourth value would need its
      ''' own property and its own AKTEView column member.
      ''' </summary>
      <System.ComponentModel.DisplayName("ERFVIELZW5HEAD_VALUE1")>
      Public Property ERFVIELZW5HEAD_VALUE1 As String
        Get
          ' VALUE1 reads a column distinct from ERFVIELZW5HEAD_VALUE. Writing one of them through
          ' these accessors leaves the other untouched.
          Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUE1Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ERFVIELZW5HEAD_VALUE2")>
      Public Property ERFVIELZW5HEAD_VALUE2 As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUE2Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ERFVIELZW5HEAD_VALUE3")>
      Public Property ERFVIELZW5HEAD_VALUE3 As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUE3Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUE3Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The label here is the bare prefix ERFVIELZW5HEAD, while the property is
      ''' ERFVIELZW5HEAD_VALUEDB. For this group, a grid therefore shows ERFVIELZW5HEAD_DESC for the
      ''' _VALUE property and ERFVIELZW5HEAD for this one.
      ''' </summary>
      <System.ComponentModel.DisplayName("ERFVIELZW5HEAD")>
      Public Property ERFVIELZW5HEAD_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUEDBColumn)
        End Get
        Set(value As String)
          ' The setter writes only ERFVIELZW5HEAD_VALUEDBColumn. Nothing here copies the value
          ' into ERFVIELZW5HEAD_VALUE or keeps the two in step.
          [Set](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The FIC, INFOCONDPARAM and QMODE properties keep labels equal to their names in every
      ''' group shown here, so only the _VALUE and _VALUEDB properties are relabelled.
      ''' </summary>
      <System.ComponentModel.DisplayName("ERFVIELZW5HEAD_VALUEFIC")>
      Public Property ERFVIELZW5HEAD_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ERFVIELZW5HEAD_VALUEINFOCONDPARAM")>
      Public Property ERFVIELZW5HEAD_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ERFVIELZW5HEAD_VALUEQMODE")>
      Public Property ERFVIELZW5HEAD_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ERFVIELZW5HEAD_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' GEBZAHLER starts the five-property layout that repeats for LAGORT, LAND, ORIGIN, STANDORT,
      ''' STATUSAKT and STATUSSACH. The layout is _VALUE labelled _DESC, _VALUEDB labelled with the
      ''' bare prefix, then FIC, INFOCONDPARAM and QMODE under their own names.
      ''' </summary>
      <System.ComponentModel.DisplayName("GEBZAHLER_DESC")>
      Public Property GEBZAHLER_VALUE As String
        Get
          ' The Of String type argument fixes the read to String. Changing this property's type
          ' means changing the property declaration, this argument and the setter's argument
          ' together, or the three will disagree.
          Return [Get](Of String)(CType(_container, AKTEView).GEBZAHLER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).GEBZAHLER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled GEBZAHLER rather than GEBZAHLER_VALUEDB. A consumer that lists display names
      ''' would show GEBZAHLER_DESC and GEBZAHLER side by side for this group's first two
      ''' properties.
      ''' </summary>
      <System.ComponentModel.DisplayName("GEBZAHLER")>
      Public Property GEBZAHLER_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).GEBZAHLER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).GEBZAHLER_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("GEBZAHLER_VALUEFIC")>
      Public Property GEBZAHLER_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).GEBZAHLER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).GEBZAHLER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("GEBZAHLER_VALUEINFOCONDPARAM")>
      Public Property GEBZAHLER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).GEBZAHLER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).GEBZAHLER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("GEBZAHLER_VALUEQMODE")>
      Public Property GEBZAHLER_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).GEBZAHLER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).GEBZAHLER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The LAGORT group follows the same five-property layout as GEBZAHLER, each property bound
      ''' to a LAGORT_ column of its own.
      ''' </summary>
      <System.ComponentModel.DisplayName("LAGORT_DESC")>
      Public Property LAGORT_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).LAGORT_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).LAGORT_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled with the bare prefix LAGORT while the property name keeps the _VALUEDB suffix.
      ''' </summary>
      <System.ComponentModel.DisplayName("LAGORT")>
      Public Property LAGORT_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).LAGORT_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).LAGORT_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LAGORT_VALUEFIC")>
      Public Property LAGORT_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).LAGORT_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).LAGORT_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Like the other INFOCONDPARAM properties, this one holds a plain string. Any structure
      ''' inside the value is not parsed or checked by this accessor.
      ''' </summary>
      <System.ComponentModel.DisplayName("LAGORT_VALUEINFOCONDPARAM")>
      Public Property LAGORT_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).LAGORT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).LAGORT_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LAGORT_VALUEQMODE")>
      Public Property LAGORT_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).LAGORT_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).LAGORT_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The LAND group uses the same layout. LAND_VALUE is shown as LAND_DESC, and its getter
      ''' reads LAND_VALUEColumn.
      ''' </summary>
      <System.ComponentModel.DisplayName("LAND_DESC")>
      Public Property LAND_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).LAND_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).LAND_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' LAND_VALUEDB appears under the label LAND. This is the label to expect when looking for it
      ''' by display name.
      ''' </summary>
      <System.ComponentModel.DisplayName("LAND")>
      Public Property LAND_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).LAND_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).LAND_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LAND_VALUEFIC")>
      Public Property LAND_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).LAND_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).LAND_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LAND_VALUEINFOCONDPARAM")>
      Public Property LAND_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).LAND_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).LAND_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' QMODE values pass through as strings. No mode list or allowed range is enforced in this
      ''' getter or setter.
      ''' </summary>
      <System.ComponentModel.DisplayName("LAND_VALUEQMODE")>
      Public Property LAND_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).LAND_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).LAND_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' NAMEAGANID is the largest group, with 13 properties: VALUE, VALUE1 to VALUE8, VALUEDB,
      ''' FIC, INFOCONDPARAM and QMODE. NAMEAGANID_VALUE is labelled NAMEAGANID_DESC, following the
      ''' other groups.
      ''' </summary>
      <System.ComponentModel.DisplayName("NAMEAGANID_DESC")>
      Public Property NAMEAGANID_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 through VALUE8 each read and write their own NAMEAGANID_VALUEnColumn. For example,
      ''' setting NAMEAGANID_VALUE3 changes only NAMEAGANID_VALUE3Column and leaves VALUE2 and
      ''' VALUE4 as they were.
      ''' </summary>
      <System.ComponentModel.DisplayName("NAMEAGANID_VALUE1")>
      Public Property NAMEAGANID_VALUE1 As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE1Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("NAMEAGANID_VALUE2")>
      Public Property NAMEAGANID_VALUE2 As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE2Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("NAMEAGANID_VALUE3")>
      Public Property NAMEAGANID_VALUE3 As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE3Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("NAMEAGANID_VALUE4")>
      Public Property NAMEAGANID_VALUE4 As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE4Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE4Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("NAMEAGANID_VALUE5")>
      Public Property NAMEAGANID_VALUE5 As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE5Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE5Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("NAMEAGANID_VALUE6")>
      Public Property NAMEAGANID_VALUE6 As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE6Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE6Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("NAMEAGANID_VALUE7")>
      Public Property NAMEAGANID_VALUE7 As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE7Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE7Column, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE8 is the highest numbered NAMEAGANID value property. Nothing in these accessors ties
      ''' the count of eight to any other value.
      ''' </summary>
      <System.ComponentModel.DisplayName("NAMEAGANID_VALUE8")>
      Public Property NAMEAGANID_VALUE8 As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE8Column)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUE8Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Unlike every other _VALUEDB property in this list, this one is labelled with its own full
      ''' name, NAMEAGANID_VALUEDB, instead of the bare prefix. A lookup by the label NAMEAGANID
      ''' therefore matches no property here.
      ''' </summary>
      <System.ComponentModel.DisplayName("NAMEAGANID_VALUEDB")>
      Public Property NAMEAGANID_VALUEDB As String
        Get
          ' Apart from the label, the accessor has the same shape as its siblings and reads
          ' NAMEAGANID_VALUEDBColumn.
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("NAMEAGANID_VALUEFIC")>
      Public Property NAMEAGANID_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("NAMEAGANID_VALUEINFOCONDPARAM")>
      Public Property NAMEAGANID_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("NAMEAGANID_VALUEQMODE")>
      Public Property NAMEAGANID_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ORIGIN returns to the five-property layout. ORIGIN_VALUE is shown as ORIGIN_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("ORIGIN_DESC")>
      Public Property ORIGIN_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ORIGIN_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ORIGIN_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ORIGIN_VALUEDB is labelled ORIGIN. Its column is separate from ORIGIN_VALUEColumn, so the
      ''' two values can differ.
      ''' </summary>
      <System.ComponentModel.DisplayName("ORIGIN")>
      Public Property ORIGIN_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ORIGIN_VALUEDBColumn)
        End Get
        Set(value As String)
          ' The value goes straight to [Set] for ORIGIN_VALUEDBColumn. Any change tracking or
          ' notification is left to Set itself.
          [Set](Of String)(CType(_container, AKTEView).ORIGIN_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ORIGIN_VALUEFIC")>
      Public Property ORIGIN_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ORIGIN_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ORIGIN_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ORIGIN_VALUEINFOCONDPARAM")>
      Public Property ORIGIN_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ORIGIN_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ORIGIN_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ORIGIN_VALUEQMODE")>
      Public Property ORIGIN_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).ORIGIN_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).ORIGIN_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' STANDORT follows the same layout. STANDORT_VALUE is shown as STANDORT_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("STANDORT_DESC")>
      Public Property STANDORT_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STANDORT_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STANDORT_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' STANDORT_VALUEDB is shown as STANDORT. The getter still reads STANDORT_VALUEDBColumn,
      ''' named after the property rather than the label.
      ''' </summary>
      <System.ComponentModel.DisplayName("STANDORT")>
      Public Property STANDORT_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STANDORT_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STANDORT_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STANDORT_VALUEFIC")>
      Public Property STANDORT_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STANDORT_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STANDORT_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STANDORT_VALUEINFOCONDPARAM")>
      Public Property STANDORT_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STANDORT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STANDORT_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STANDORT_VALUEQMODE")>
      Public Property STANDORT_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STANDORT_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STANDORT_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' STATUSAKT uses the same five properties. STATUSAKT_VALUE carries the label STATUSAKT_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("STATUSAKT_DESC")>
      Public Property STATUSAKT_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' STATUSAKT_VALUEDB appears as STATUSAKT. Like every property here, it is a String even
      ''' though the name suggests a status.
      ''' </summary>
      <System.ComponentModel.DisplayName("STATUSAKT")>
      Public Property STATUSAKT_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STATUSAKT_VALUEFIC")>
      Public Property STATUSAKT_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STATUSAKT_VALUEINFOCONDPARAM")>
      Public Property STATUSAKT_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STATUSAKT_VALUEQMODE")>
      Public Property STATUSAKT_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' STATUSSACH is the last group in this list and has the same five-property layout.
      ''' STATUSSACH_VALUE is labelled STATUSSACH_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("STATUSSACH_DESC")>
      Public Property STATUSSACH_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' STATUSSACH_VALUEDB appears under the bare label STATUSSACH. Its getter and setter use
      ''' STATUSSACH_VALUEDBColumn only.
      ''' </summary>
      <System.ComponentModel.DisplayName("STATUSSACH")>
      Public Property STATUSSACH_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STATUSSACH_VALUEFIC")>
      Public Property STATUSSACH_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("STATUSSACH_VALUEINFOCONDPARAM")>
      Public Property STATUSSACH_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This is the final property in this list. Its label matches its name, as for the other
      ''' QMODE properties.
      ''' </summary>
      <System.ComponentModel.DisplayName("STATUSSACH_VALUEQMODE")>
      Public Property STATUSSACH_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEQMODEColumn)
        End Get
        Set(value As String)
          ' Like every setter here, the cast to AKTEView runs before [Set] is called. A _container
          ' of the wrong type therefore fails with InvalidCastException before anything is
          ' written.
          [Set](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
