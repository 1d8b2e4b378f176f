' Exposes columns of an RGPOView as String properties on its nested RGPORowView, so one row can be
' read and written member by member. Each getter and setter casts the row's _container to
' RGPOView, takes the matching column object from it, and passes that column to the inherited
' generic [Get] or [Set]. The row view therefore keeps no values of its own, and storage lies with
' the base ModelRowView and the container. Properties come in families per field stem: _VALUE,
' _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE, with _VALUE1 on the AMTQUIUID and
' AMTZHLUID stems and an _ID family on the two USERDAT stems. A row must be attached to an
' RGPOView before any property is touched, because every accessor depends on that cast.
Namespace BaseTypes.P6.RGPO

  Partial Public Class RGPOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RGPORowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' DisplayName sets the label that property grids and other PropertyDescriptor-based
      ''' consumers show. Here it matches the property name, but the _VALUE and _VALUEDB members
      ''' further down carry labels that differ from their names.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTID_VALUEFIC")>
      Public Property MAGE__AMTID_VALUEFIC() As String
        Get
          ' The column is resolved on every call by casting _container. If the container is not an
          ' RGPOView, DirectCast throws InvalidCastException; if it is Nothing, the column lookup
          ' throws NullReferenceException. A detached row cannot be read.
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          ' The new string and the column go to the inherited [Set] unchanged, so any validation,
          ' change tracking or null handling belongs to the base ModelRowView and not to this
          ' class.
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTID_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' INFOCONDPARAM members are plain string pass-throughs like the other suffixes, and this
      ''' class neither parses their text nor gives it any structure.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTID_VALUEINFOCONDPARAM")>
      Public Property MAGE__AMTID_VALUEINFOCONDPARAM() As String
        Get
          ' The (Of String) argument fixes the type, so the column's content must be something
          ' [Get](Of String) can return as a String. To change a property's type, change the
          ' signature and the type argument in both the getter and the setter together.
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Each QMODE member is a separate column, and writing it leaves the _VALUE and _VALUEDB
      ''' columns of the same stem unchanged. Callers that keep these in step must set each one.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTID_VALUEQMODE")>
      Public Property MAGE__AMTID_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          ' Nothing in this class raises an event on a write, so any change notification depends
          ' entirely on the base [Set].
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTID_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The property is MAGE__AMTQUIUID_VALUE, but its DisplayName is MAGE__AMTQUIUID_DESC. A grid
      ''' header shows the _DESC text, while binding by property name must use _VALUE. Every _VALUE
      ''' property in this class follows this pairing.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTQUIUID_DESC")>
      Public Property MAGE__AMTQUIUID_VALUE() As String
        Get
          ' The property name, the column member name on RGPOView and the DisplayName text are
          ' three separate strings, and renaming one does not rename the others.
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' _VALUE1 is its own column beside _VALUE, so reading one tells nothing about the other.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTQUIUID_VALUE1")>
      Public Property MAGE__AMTQUIUID_VALUE1() As String
        Get
          ' Both _VALUE1 accessors name MAGE__AMTQUIUID_VALUE1Column, which keeps reads and writes
          ' on the same column.
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Here the label drops the suffix: MAGE__AMTQUIUID_VALUEDB is shown as plain
      ''' MAGE__AMTQUIUID. Every _VALUEDB property in this class follows this pattern, so searching
      ''' by the bare stem label finds the DB column.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTQUIUID")>
      Public Property MAGE__AMTQUIUID_VALUEDB() As String
        Get
          ' DirectCast only checks the type and returns the same reference. Repeated reads pay
          ' that check each time, but the column object is never rebuilt.
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' FIC members get no special handling here and are read and written exactly like the _VALUE
      ''' and _VALUEDB columns of the same stem.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTQUIUID_VALUEFIC")>
      Public Property MAGE__AMTQUIUID_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          ' A _VALUEFIC value is stored as given, with no trimming or case change in this class.
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUEFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This value is stored and returned as one string, so any structure inside it is the concern
      ''' of the code that reads it.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTQUIUID_VALUEINFOCONDPARAM")>
      Public Property MAGE__AMTQUIUID_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Each stem's QMODE accessors reach only their own column, so setting the AMTQUIUID QMODE
      ''' leaves the AMTID QMODE unchanged.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTQUIUID_VALUEQMODE")>
      Public Property MAGE__AMTQUIUID_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTQUIUID_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The AMTZHLART family repeats the same layout. _VALUE is labelled _DESC and _VALUEDB
      ''' carries the bare stem, while FIC, INFOCONDPARAM and QMODE keep their own names. Because
      ''' column access is early-bound, a new member needs a matching column on RGPOView or the code
      ''' will not compile.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTZHLART_DESC")>
      Public Property MAGE__AMTZHLART_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLART_VALUEColumn)
        End Get
        Set(ByVal value As String)
          ' Assigning Nothing passes straight to [Set], and the base class decides what gets
          ' stored. Code that tests for an unset field should read it back through the getter
          ' instead of assuming a result.
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLART_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The bare label MAGE__AMTZHLART belongs to _VALUEDB, not _VALUE, so a lookup by display
      ''' label lands on the DB column.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTZHLART")>
      Public Property MAGE__AMTZHLART_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLART_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLART_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The getter returns whatever [Get](Of String) yields for the column, and this class
      ''' substitutes no default.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTZHLART_VALUEFIC")>
      Public Property MAGE__AMTZHLART_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLART_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLART_VALUEFICColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__AMTZHLART_VALUEINFOCONDPARAM")>
      Public Property MAGE__AMTZHLART_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLART_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLART_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__AMTZHLART_VALUEQMODE")>
      Public Property MAGE__AMTZHLART_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLART_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLART_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The AMTZHLFREIGABE family uses the same five-member layout and labelling as AMTZHLART,
      ''' with no _VALUE1 member.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTZHLFREIGABE_DESC")>
      Public Property MAGE__AMTZHLFREIGABE_VALUE() As String
        Get
          ' The property labelled _DESC reads MAGE__AMTZHLFREIGABE_VALUEColumn, so the label and
          ' the column share the stem but not the suffix.
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLFREIGABE_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLFREIGABE_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' As with the other stems, _VALUEDB is shown under the bare name MAGE__AMTZHLFREIGABE.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTZHLFREIGABE")>
      Public Property MAGE__AMTZHLFREIGABE_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLFREIGABE_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLFREIGABE_VALUEDBColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__AMTZHLFREIGABE_VALUEFIC")>
      Public Property MAGE__AMTZHLFREIGABE_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLFREIGABE_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLFREIGABE_VALUEFICColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__AMTZHLFREIGABE_VALUEINFOCONDPARAM")>
      Public Property MAGE__AMTZHLFREIGABE_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__AMTZHLFREIGABE_VALUEQMODE")>
      Public Property MAGE__AMTZHLFREIGABE_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLFREIGABE_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLFREIGABE_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Together with AMTQUIUID, AMTZHLUID is one of the two stems here that also carry a _VALUE1
      ''' column between _VALUE and _VALUEDB.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTZHLUID_DESC")>
      Public Property MAGE__AMTZHLUID_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' _VALUE1 keeps its own name as its label, so in a grid the pair shows as _DESC and _VALUE1.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTZHLUID_VALUE1")>
      Public Property MAGE__AMTZHLUID_VALUE1() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The bare label MAGE__AMTZHLUID marks the _VALUEDB column again, not _VALUE or _VALUE1.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__AMTZHLUID")>
      Public Property MAGE__AMTZHLUID_VALUEDB() As String
        Get
          ' A getter and its setter must name the same column. If one pointed at a sibling such as
          ' _VALUEFIC, a value written through this property would read back from a different
          ' field.
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUEDBColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__AMTZHLUID_VALUEFIC")>
      Public Property MAGE__AMTZHLUID_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUEFICColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__AMTZHLUID_VALUEINFOCONDPARAM")>
      Public Property MAGE__AMTZHLUID_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__AMTZHLUID_VALUEQMODE")>
      Public Property MAGE__AMTZHLUID_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__AMTZHLUID_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' GEPABRSTUFE, and REGABRSTUFE below it, use the five-member layout without _VALUE1.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__GEPABRSTUFE_DESC")>
      Public Property MAGE__GEPABRSTUFE_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__GEPABRSTUFE_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__GEPABRSTUFE_VALUEColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__GEPABRSTUFE")>
      Public Property MAGE__GEPABRSTUFE_VALUEDB() As String
        Get
          ' This getter goes through the same container cast as every other member, so a row held
          ' by a container of another view type fails here with InvalidCastException.
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__GEPABRSTUFE_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__GEPABRSTUFE_VALUEDBColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__GEPABRSTUFE_VALUEFIC")>
      Public Property MAGE__GEPABRSTUFE_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__GEPABRSTUFE_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__GEPABRSTUFE_VALUEFICColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__GEPABRSTUFE_VALUEINFOCONDPARAM")>
      Public Property MAGE__GEPABRSTUFE_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__GEPABRSTUFE_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__GEPABRSTUFE_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__GEPABRSTUFE_VALUEQMODE")>
      Public Property MAGE__GEPABRSTUFE_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__GEPABRSTUFE_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__GEPABRSTUFE_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The REGABRSTUFE family keeps the same label rules: _VALUE is labelled _DESC and _VALUEDB
      ''' carries the bare stem.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__REGABRSTUFE_DESC")>
      Public Property MAGE__REGABRSTUFE_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__REGABRSTUFE_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__REGABRSTUFE_VALUEColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__REGABRSTUFE")>
      Public Property MAGE__REGABRSTUFE_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__REGABRSTUFE_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' The two stems have identical layouts but separate columns, so writing REGABRSTUFE
          ' _VALUEDB leaves the GEPABRSTUFE columns unchanged.
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__REGABRSTUFE_VALUEDBColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__REGABRSTUFE_VALUEFIC")>
      Public Property MAGE__REGABRSTUFE_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__REGABRSTUFE_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__REGABRSTUFE_VALUEFICColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__REGABRSTUFE_VALUEINFOCONDPARAM")>
      Public Property MAGE__REGABRSTUFE_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__REGABRSTUFE_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__REGABRSTUFE_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__REGABRSTUFE_VALUEQMODE")>
      Public Property MAGE__REGABRSTUFE_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__REGABRSTUFE_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__REGABRSTUFE_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' USERDATAENIDBER carries two families: an _ID set (ID, IDDB, IDFIC, IDINFOCONDPARAM,
      ''' IDQMODE) labelled with its own names, and a _VALUE set that follows the _DESC and
      ''' bare-stem labelling. The _ID columns are separate from the _VALUE columns, so setting one
      ''' does not update the other.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__USERDATAENIDBER_ID")>
      Public Property MAGE__USERDATAENIDBER_ID() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_IDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The IDDB label keeps its full name, unlike _VALUEDB, whose label shrinks to the stem.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__USERDATAENIDBER_IDDB")>
      Public Property MAGE__USERDATAENIDBER_IDDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_IDDBColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__USERDATAENIDBER_IDFIC")>
      Public Property MAGE__USERDATAENIDBER_IDFIC() As String
        Get
          ' The IDFIC getter reads a column separate from the _VALUEFIC of the same stem.
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_IDFICColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDINFOCONDPARAM and IDQMODE parallel _VALUEINFOCONDPARAM and _VALUEQMODE below, but they
      ''' store different columns.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__USERDATAENIDBER_IDINFOCONDPARAM")>
      Public Property MAGE__USERDATAENIDBER_IDINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__USERDATAENIDBER_IDQMODE")>
      Public Property MAGE__USERDATAENIDBER_IDQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_IDQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' In this stem, _VALUE is labelled MAGE__USERDATAENIDBER_DESC, so in a grid it and the
      ''' MAGE__USERDATAENIDBER_ID label look like two unrelated fields.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__USERDATAENIDBER_DESC")>
      Public Property MAGE__USERDATAENIDBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' _VALUEDB is shown as bare MAGE__USERDATAENIDBER, while the DB column of the _ID family
      ''' shows as MAGE__USERDATAENIDBER_IDDB, so the two DB columns are easy to confuse by label.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__USERDATAENIDBER")>
      Public Property MAGE__USERDATAENIDBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' Writing _VALUEDB leaves IDDB unchanged, and callers that keep both in step must set
          ' each one.
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_VALUEDBColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__USERDATAENIDBER_VALUEFIC")>
      Public Property MAGE__USERDATAENIDBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__USERDATAENIDBER_VALUEINFOCONDPARAM")>
      Public Property MAGE__USERDATAENIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__USERDATAENIDBER_VALUEQMODE")>
      Public Property MAGE__USERDATAENIDBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATAENIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' USERDATZUIDBER repeats the USERDATAENIDBER layout in this class: the _ID family first,
      ''' then _VALUE, _VALUEDB and _VALUEFIC.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__USERDATZUIDBER_ID")>
      Public Property MAGE__USERDATZUIDBER_ID() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_IDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' For USERDATZUIDBER too, the IDDB label keeps the full name while the _VALUEDB label
      ''' shrinks to the stem.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__USERDATZUIDBER_IDDB")>
      Public Property MAGE__USERDATZUIDBER_IDDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_IDDBColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__USERDATZUIDBER_IDFIC")>
      Public Property MAGE__USERDATZUIDBER_IDFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_IDFICColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__USERDATZUIDBER_IDINFOCONDPARAM")>
      Public Property MAGE__USERDATZUIDBER_IDINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <ComponentModel.DisplayName("MAGE__USERDATZUIDBER_IDQMODE")>
      Public Property MAGE__USERDATZUIDBER_IDQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_IDQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The USERDATZUIDBER _VALUE property is labelled _DESC, continuing the pattern used for
      ''' every _VALUE property in the class.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__USERDATZUIDBER_DESC")>
      Public Property MAGE__USERDATZUIDBER_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' _VALUEDB is shown as bare MAGE__USERDATZUIDBER, separate from the column labelled
      ''' MAGE__USERDATZUIDBER_IDDB.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__USERDATZUIDBER")>
      Public Property MAGE__USERDATZUIDBER_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Like the other FIC members, the USERDATZUIDBER _VALUEFIC is labelled with its own name.
      ''' </summary>
      <ComponentModel.DisplayName("MAGE__USERDATZUIDBER_VALUEFIC")>
      Public Property MAGE__USERDATZUIDBER_VALUEFIC() As String
        Get
          ' The read passes through the same cast and column lookup as every accessor above, so it
          ' has the same failure cases when the container is missing or of another type.
          Return [Get](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          ' Like every other setter, this one writes through the container cast, so the row must
          ' still be attached to an RGPOView when the value is set.
          [Set](Of String)(DirectCast(_container, RGPOView).MAGE__USERDATZUIDBER_VALUEFICColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
