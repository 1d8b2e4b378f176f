' Exposes the cells of one RGPOView row as typed, named properties, so binding code and callers
' can read and write a row by property instead of by column object. Each property finds its column
' through the row's _container, which must be an RGPOView, casts that column to ModelColumn(Of T)
' with T matching the property's own type, and passes it to the inherited Get or Set of
' ModelRowView. The row view keeps no values of its own; every read and write goes through Get and
' Set with a column taken from the container. This means the row view must be attached to its
' RGPOView before any property is touched. The DisplayName attributes set the labels that
' TypeDescriptor-based consumers such as property grids and data binding show, and for several
' column families those labels differ from the property names.
Imports C = PO7DataClassLibrary.Constants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Interfaces
Imports ObroFen.Data.Specialized

Namespace BaseTypes
  Namespace P6
    Namespace RGPO

      Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RGPORowView
          Inherits ModelRowView

          ''' <summary>
          ''' Every property below has the same shape: cast _container to RGPOView, read the
          ''' matching column property from it, cast that column to ModelColumn(Of T), then call Get
          ''' or Set. What links a property to its column is the column name inside the getter and
          ''' setter, not the property name. Renaming a property leaves its column unchanged, and
          ''' retargeting it means editing both accessors together. Here the display name is the
          ''' bare family name RGKO__TAXKY, not the property name.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__TAXKY")> Public Property RGKO__TAXKY_VALUEDB() As String
            Get
              ' DirectCast does no conversion. If _container is some type other than RGPOView,
              ' this throws InvalidCastException. If _container is Nothing, the cast yields
              ' Nothing and reading the column property on it throws NullReferenceException.
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__TAXKY_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              ' Set is a VB keyword, so it is written as Me.[Set]; the brackets make the call
              ' reach the inherited method rather than this property's own Set block. The value is
              ' forwarded unchanged, Nothing and empty strings included, with no checks in this
              ' class.
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__TAXKY_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' The FIC, INFOCONDPARAM and QMODE properties of a family are independent passthroughs
          ''' to their own columns. Nothing in this class keeps them consistent with the DB
          ''' property, so writing one never changes its siblings here.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__TAXKY_VALUEFIC")> Public Property RGKO__TAXKY_VALUEFIC() As String
            Get
              ' The inner cast to ModelColumn(Of String) matches the String type of this property.
              ' If the column object had another type argument, DirectCast would throw
              ' InvalidCastException rather than convert the value.
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__TAXKY_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              ' The column is read from the container on each call and is not cached in the row
              ' view. So the row always writes through whatever column object its RGPOView exposes
              ' at that moment.
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__TAXKY_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' As with every property here, the display name is a plain string in the attribute and
          ''' is not derived from the property. Renaming either one leaves the other as it was.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__TAXKY_VALUEINFOCONDPARAM")> Public Property RGKO__TAXKY_VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__TAXKY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__TAXKY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' Reads and writes of QMODE columns take the same path as any other string column. No
          ''' value is interpreted or checked at this level.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__TAXKY_VALUEQMODE")> Public Property RGKO__TAXKY_VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__TAXKY_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__TAXKY_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' From this family on, each _VALUE property shows a display name with _DESC in place of
          ''' _VALUE, and each _VALUEDB property shows the bare family name. For example, a grid
          ''' lists RGKO__UIDBEABER_VALUE as RGKO__UIDBEABER_DESC and RGKO__UIDBEABER_VALUEDB as
          ''' RGKO__UIDBEABER. Code that looks properties up by DisplayName must use those labels,
          ''' while reflection by name must use the property names.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__UIDBEABER_DESC")> Public Property RGKO__UIDBEABER_VALUE() As String
            Get
              ' The getter returns whatever Get yields for this column. This class adds no
              ' default, so an unset cell comes back exactly as Get reports it.
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' Here VALUE1 is typed String and keeps its own name as its display name. The same
          ''' suffix in the VORAUSZHLMWSTSL family is typed Double, so the suffix alone does not
          ''' decide the type.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__UIDBEABER_VALUE1")> Public Property RGKO__UIDBEABER_VALUE1() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
              ' Changing this property's type to anything but String also requires changing this
              ' cast and the getter's cast. Otherwise DirectCast throws InvalidCastException on
              ' first access.
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUE1Column, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' The display name RGKO__UIDBEABER has no suffix, so in a property grid this DB column
          ''' is the one shown under the family's plain name.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__UIDBEABER")> Public Property RGKO__UIDBEABER_VALUEDB() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' This and the next two properties complete the UIDBEABER family. Together with the
          ''' three above, the family has six properties, each mapped to its own column of the
          ''' container.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__UIDBEABER_VALUEFIC")> Public Property RGKO__UIDBEABER_VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__UIDBEABER_VALUEINFOCONDPARAM")> Public Property RGKO__UIDBEABER_VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' The cast goes on the container's column object, not on the value. So a mismatch
          ''' between the column's declared type and String fails at the cast, before Get is
          ''' reached.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__UIDBEABER_VALUEQMODE")> Public Property RGKO__UIDBEABER_VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__UIDBEABER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' The USERDATAENIDBER family has ten properties: five prefixed ID and five prefixed
          ''' VALUE, each pairing with the same suffixes, such as ID with VALUE and IDDB with
          ''' VALUEDB. The ID and IDDB display names equal their property names, unlike the VALUE
          ''' and VALUEDB pair further down, which show _DESC and the bare family name.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__USERDATAENIDBER_ID")> Public Property RGKO__USERDATAENIDBER_ID() As String
            Get
              ' Like every getter here, this one depends on _container being set. A detached row
              ' view fails on read as well as on write.
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_IDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_IDColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' IDDB shows RGKO__USERDATAENIDBER_IDDB, while VALUEDB in the same family shows
          ''' RGKO__USERDATAENIDBER. Consumers that group columns by display name will not see the
          ''' two DB columns under matching labels.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__USERDATAENIDBER_IDDB")> Public Property RGKO__USERDATAENIDBER_IDDB() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_IDDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_IDDBColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' The ID-side FIC, INFOCONDPARAM and QMODE columns are separate from the VALUE-side ones
          ''' below. Setting IDFIC leaves VALUEFIC untouched.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__USERDATAENIDBER_IDFIC")> Public Property RGKO__USERDATAENIDBER_IDFIC() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_IDFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_IDFICColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__USERDATAENIDBER_IDINFOCONDPARAM")> Public Property RGKO__USERDATAENIDBER_IDINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__USERDATAENIDBER_IDQMODE")> Public Property RGKO__USERDATAENIDBER_IDQMODE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_IDQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_IDQMODEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' The display name follows the _DESC rule for _VALUE properties, so
          ''' RGKO__USERDATAENIDBER_VALUE is listed as RGKO__USERDATAENIDBER_DESC.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__USERDATAENIDBER_DESC")> Public Property RGKO__USERDATAENIDBER_VALUE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              ' The setter forwards the value as is. Any change tracking, validation or
              ' notification happens only if the inherited Set performs it.
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' As a _VALUEDB property, this one shows the bare family name RGKO__USERDATAENIDBER as
          ''' its label.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__USERDATAENIDBER")> Public Property RGKO__USERDATAENIDBER_VALUEDB() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__USERDATAENIDBER_VALUEFIC")> Public Property RGKO__USERDATAENIDBER_VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__USERDATAENIDBER_VALUEINFOCONDPARAM")> Public Property RGKO__USERDATAENIDBER_VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__USERDATAENIDBER_VALUEQMODE")> Public Property RGKO__USERDATAENIDBER_VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATAENIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' USERDATZUIDBER repeats the ten-property layout of USERDATAENIDBER exactly, including
          ''' its display-name rules. The two families reach different columns of the container,
          ''' though, so edits to one never affect the other.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__USERDATZUIDBER_ID")> Public Property RGKO__USERDATZUIDBER_ID() As String
            Get
              ' The column property named here differs from its USERDATAENIDBER counterpart only
              ' in the family part. When copying accessors between families, check that both casts
              ' name the same column.
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_IDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_IDColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__USERDATZUIDBER_IDDB")> Public Property RGKO__USERDATZUIDBER_IDDB() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_IDDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_IDDBColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__USERDATZUIDBER_IDFIC")> Public Property RGKO__USERDATZUIDBER_IDFIC() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_IDFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_IDFICColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__USERDATZUIDBER_IDINFOCONDPARAM")> Public Property RGKO__USERDATZUIDBER_IDINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__USERDATZUIDBER_IDQMODE")> Public Property RGKO__USERDATZUIDBER_IDQMODE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_IDQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_IDQMODEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' Shown as RGKO__USERDATZUIDBER_DESC under the _DESC rule for _VALUE properties.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__USERDATZUIDBER_DESC")> Public Property RGKO__USERDATZUIDBER_VALUE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' Shown under the bare family name RGKO__USERDATZUIDBER.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__USERDATZUIDBER")> Public Property RGKO__USERDATZUIDBER_VALUEDB() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__USERDATZUIDBER_VALUEFIC")> Public Property RGKO__USERDATZUIDBER_VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__USERDATZUIDBER_VALUEINFOCONDPARAM")> Public Property RGKO__USERDATZUIDBER_VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' This is the last of the ten USERDATZUIDBER properties; its getter and setter name the
          ''' same QMODE column.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__USERDATZUIDBER_VALUEQMODE")> Public Property RGKO__USERDATZUIDBER_VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__USERDATZUIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' The UZ family has five properties: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
          ''' VALUEQMODE. It has no ID-prefixed or VALUE1 members. VALUE shows as RGKO__UZ_DESC and
          ''' VALUEDB as RGKO__UZ.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__UZ_DESC")> Public Property RGKO__UZ_VALUE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__UZ_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              ' Writing Nothing passes Nothing to Set. What a cleared cell reads back as depends
              ' entirely on Get and Set.
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__UZ_VALUEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' Bare-name display label, following the rule for _VALUEDB properties.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__UZ")> Public Property RGKO__UZ_VALUEDB() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__UZ_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__UZ_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__UZ_VALUEFIC")> Public Property RGKO__UZ_VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__UZ_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__UZ_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__UZ_VALUEINFOCONDPARAM")> Public Property RGKO__UZ_VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__UZ_VALUEQMODE")> Public Property RGKO__UZ_VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__UZ_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__UZ_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' VARFLDIDBER has the same ten-property ID and VALUE layout as the two USERDAT families.
          ''' Its ID and IDDB display names equal their property names.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__VARFLDIDBER_ID")> Public Property RGKO__VARFLDIDBER_ID() As String
            Get
              ' Every access performs two casts and one column lookup. Code reading many cells in
              ' a loop pays this cost once per property read.
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_IDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_IDColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__VARFLDIDBER_IDDB")> Public Property RGKO__VARFLDIDBER_IDDB() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_IDDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_IDDBColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__VARFLDIDBER_IDFIC")> Public Property RGKO__VARFLDIDBER_IDFIC() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_IDFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_IDFICColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__VARFLDIDBER_IDINFOCONDPARAM")> Public Property RGKO__VARFLDIDBER_IDINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__VARFLDIDBER_IDQMODE")> Public Property RGKO__VARFLDIDBER_IDQMODE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_IDQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_IDQMODEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' Listed as RGKO__VARFLDIDBER_DESC under the _DESC rule.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__VARFLDIDBER_DESC")> Public Property RGKO__VARFLDIDBER_VALUE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' Listed under the bare family name RGKO__VARFLDIDBER.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__VARFLDIDBER")> Public Property RGKO__VARFLDIDBER_VALUEDB() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__VARFLDIDBER_VALUEFIC")> Public Property RGKO__VARFLDIDBER_VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__VARFLDIDBER_VALUEINFOCONDPARAM")> Public Property RGKO__VARFLDIDBER_VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__VARFLDIDBER_VALUEQMODE")> Public Property RGKO__VARFLDIDBER_VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VARFLDIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' VGART has the same five-property layout as UZ. VALUE shows as RGKO__VGART_DESC and
          ''' VALUEDB as RGKO__VGART.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__VGART_DESC")> Public Property RGKO__VGART_VALUE() As String
            Get
              ' The getter reads the VALUE column, not the VALUEDB one. The two are separate cells
              ' and can hold different strings for the same row.
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VGART_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VGART_VALUEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' Bare-name display label RGKO__VGART, as for every _VALUEDB property here.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__VGART")> Public Property RGKO__VGART_VALUEDB() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VGART_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VGART_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__VGART_VALUEFIC")> Public Property RGKO__VGART_VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VGART_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VGART_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__VGART_VALUEINFOCONDPARAM")> Public Property RGKO__VGART_VALUEINFOCONDPARAM() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VGART_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          <System.ComponentModel.DisplayName("RGKO__VGART_VALUEQMODE")> Public Property RGKO__VGART_VALUEQMODE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VGART_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VGART_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' VORAUSZHLMWSTSL has four properties: VALUE, VALUE1, VALUEDB and VALUEFIC. It is the
          ''' only family here with a Double member. VALUE shows as RGKO__VORAUSZHLMWSTSL_DESC.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__VORAUSZHLMWSTSL_DESC")> Public Property RGKO__VORAUSZHLMWSTSL_VALUE() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUEColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' This is the only Double property in the class. Because Double cannot hold Nothing, VB
          ''' turns an assignment of Nothing into 0.0 before the setter runs. Through this property,
          ''' a cleared value therefore cannot be told apart from zero.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__VORAUSZHLMWSTSL_VALUE1")> Public Property RGKO__VORAUSZHLMWSTSL_VALUE1() As Double
            Get
              ' The column is cast to ModelColumn(Of Double), not ModelColumn(Of String). Changing
              ' the property type without changing both casts and the column's own type makes
              ' DirectCast throw InvalidCastException on first access.
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUE1Column, ModelColumn(Of Double)))
            End Get
            Set(value As Double)
              ' The Double value goes to Set unrounded and unchecked, so NaN and infinities reach
              ' the column just as any other number does.
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUE1Column, ModelColumn(Of Double)), value)
            End Set
          End Property

          ''' <summary>
          ''' Although VALUE1 in this family is Double, VALUEDB stays String and shows the bare
          ''' family name RGKO__VORAUSZHLMWSTSL. The two cells are independent and are not converted
          ''' into each other here.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__VORAUSZHLMWSTSL")> Public Property RGKO__VORAUSZHLMWSTSL_VALUEDB() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
          End Property

          ''' <summary>
          ''' This is the last property of the class. Its getter and setter both name the VALUEFIC
          ''' column, so the family's four properties each reach a distinct column of the container.
          ''' </summary>
          <System.ComponentModel.DisplayName("RGKO__VORAUSZHLMWSTSL_VALUEFIC")> Public Property RGKO__VORAUSZHLMWSTSL_VALUEFIC() As String
            Get
              Return Me.Get(DirectCast(DirectCast(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
              Me.[Set](DirectCast(DirectCast(_container, RGPOView).RGKO__VORAUSZHLMWSTSL_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
          End Property

        End Class

      End Class

    End Namespace
  End Namespace
End Namespace
