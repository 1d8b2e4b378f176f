Namespace BaseTypes.PW.AKTEFHG

 Partial Public Class BV_SENIOAZBERView

#Region "View Row"
 
 Partial Public Class BV_SENIOAZBERRowView : Inherits ObroFen.Data.ModelRowView
  
      ''' <summary>
      ''' This property is labelled "SENIOAZBER_DESC", not by its own name. For every entry, the
      ''' VALUE property carries the _DESC label and the VALUEDB property carries the bare entry
      ''' name. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM show their own names. Grids and property
      ''' editors that honour DisplayName show these labels.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOAZBER_DESC")>
      Public Property SENIOAZBER_VALUE () As String
          Get
              ' Every access casts _container to BV_SENIOAZBERView, so a row view held by any
              ' other view type throws InvalidCastException here. The value comes through the view
              ' column that CreateColumns bound to the SENIOAZBER table's VALUE column.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAZBER_VALUEColumn)
          End Get
          Set (ByVal value As String)
              ' Writes VALUE only. Unlike the SENIOAZ setter on BV_SENIOAZBERRow, this leaves
              ' VALUEDB unchanged, so code and description can differ after an edit through the
              ' view.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAZBER_VALUEColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM pass straight through to their child columns.
      ''' Nothing in this file derives or checks them.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOAZBER_VALUEFIC")>
      Public Property SENIOAZBER_VALUEFIC () As String
          Get
              ' The cast is done again on every read and its result is not kept, so the view field
              ' SENIOAZBER_VALUEFICColumn is looked up fresh on each call. If _container is
              ' Nothing, CType gives Nothing and reading the field throws NullReferenceException
              ' before Get runs.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAZBER_VALUEFICColumn)
          End Get
          Set (ByVal value As String)
              ' The write uses the same view field as the getter above, so a read straight after
              ' this set goes to the same column for this row view. The type argument String ties
              ' Set to the property type; changing one means changing both calls.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAZBER_VALUEFICColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' DisplayNameAttribute changes only the heading that TypeDescriptor-based tools show.
      ''' Binding or reflection by property name still needs SENIOAZBER_VALUEQMODE, so editing this
      ''' label leaves name-based binding as it is.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOAZBER_VALUEQMODE")>
      Public Property SENIOAZBER_VALUEQMODE () As String
          Get
              ' The column comes from a field of the view, not of the row view, so every row view
              ' sharing one _container reads through the same column object. No field declared in
              ' this class holds a copy of the value.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAZBER_VALUEQMODEColumn)
          End Get
          Set (ByVal value As String)
              ' Any string, including Nothing, is handed to Set unchanged; no check or trimming
              ' happens in this property.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAZBER_VALUEQMODEColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' Here the label equals the property name. A grid that uses DisplayName and one that uses
      ''' raw property names therefore show the same heading for this column.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOAZBER_VALUEINFOCONDPARAM")>
      Public Property SENIOAZBER_VALUEINFOCONDPARAM () As String
          Get
              ' The getter has no fallback. Whatever Get(Of String) returns for this column is
              ' what callers see, with no default put in here.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAZBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set (ByVal value As String)
              ' This write touches only the INFOCONDPARAM column of this entry; the VALUE,
              ' VALUEDB, VALUEFIC and VALUEQMODE columns of SENIOAZBER keep their contents.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAZBER_VALUEINFOCONDPARAMColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' Labelled with the bare entry name "SENIOAZBER". A grid therefore shows the code column
      ''' under the entry name and the description column under "SENIOAZBER_DESC".
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOAZBER")>
      Public Property SENIOAZBER_VALUEDB () As String
          Get
              ' Reading the code column never touches VALUE, so the code and the description are
              ' read on their own and may hold unrelated strings.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAZBER_VALUEDBColumn)
          End Get
          Set (ByVal value As String)
              ' Writes VALUEDB only. Compare.String is not consulted, and VALUE is not updated,
              ' unlike the SENIOAZ setter on the group row.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAZBER_VALUEDBColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The SENIODTBER entry follows the same pattern: VALUE is labelled "SENIODTBER_DESC" and
      ''' VALUEDB is labelled "SENIODTBER".
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIODTBER_DESC")>
      Public Property SENIODTBER_VALUE () As String
          Get
              ' This reads SENIODTBER_VALUEColumn the same way the SENIOAZBER getters read theirs.
              ' All column fields live on the same view type, so a property pointed at another
              ' entry's field would still compile; each getter and setter pair must name the same
              ' field.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIODTBER_VALUEColumn)
          End Get
          Set (ByVal value As String)
              ' Writes VALUE only and leaves VALUEDB as it is.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIODTBER_VALUEColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The label matches the property name, as it does for the other VALUEFIC properties.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIODTBER_VALUEFIC")>
      Public Property SENIODTBER_VALUEFIC () As String
          Get
              ' Each read casts _container again. A row view whose container is replaced by
              ' another BV_SENIOAZBERView instance reads that instance's column field from then
              ' on.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIODTBER_VALUEFICColumn)
          End Get
          Set (ByVal value As String)
              ' The setter and getter name the same field, SENIODTBER_VALUEFICColumn, so a round
              ' trip of set then get reaches the same column.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIODTBER_VALUEFICColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIODTBER_VALUEQMODE")>
      Public Property SENIODTBER_VALUEQMODE () As String
          Get
              ' The QMODE column of this entry is reached only through the view field. Nothing
              ' here maps or checks the mode string.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIODTBER_VALUEQMODEColumn)
          End Get
          Set (ByVal value As String)
              ' Assigning one entry's QMODE leaves the QMODE columns of the other seven entries
              ' unchanged; each entry has its own column field on the view.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIODTBER_VALUEQMODEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIODTBER_VALUEINFOCONDPARAM")>
      Public Property SENIODTBER_VALUEINFOCONDPARAM () As String
          Get
              ' The read passes SENIODTBER_VALUEINFOCONDPARAMColumn, matching the setter below.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIODTBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set (ByVal value As String)
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIODTBER_VALUEINFOCONDPARAMColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' Only the DisplayName carries "SENIODTBER". A reflection lookup for a property named
      ''' SENIODTBER finds nothing; the property's own name is SENIODTBER_VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIODTBER")>
      Public Property SENIODTBER_VALUEDB () As String
          Get
              ' The code column of SENIODTBER is read without going near its VALUE column.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIODTBER_VALUEDBColumn)
          End Get
          Set (ByVal value As String)
              ' Writes VALUEDB only and does not copy it into VALUE.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIODTBER_VALUEDBColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The SENIOLDBER entry: VALUE is labelled "SENIOLDBER_DESC" and VALUEDB is labelled
      ''' "SENIOLDBER". Writes through here set a single column, with no code-to-description copy.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOLDBER_DESC")>
      Public Property SENIOLDBER_VALUE () As String
          Get
              ' As in the other entries, this is a plain read through the view field
              ' SENIOLDBER_VALUEColumn, cast from _container on each call.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOLDBER_VALUEColumn)
          End Get
          Set (ByVal value As String)
              ' Only the description column changes here. A caller that needs code and description
              ' to agree must set SENIOLDBER_VALUEDB as well.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOLDBER_VALUEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOLDBER_VALUEFIC")>
      Public Property SENIOLDBER_VALUEFIC () As String
          Get
              ' The getter and setter of SENIOLDBER_VALUEFIC both name SENIOLDBER_VALUEFICColumn,
              ' which keeps reads and writes on one column.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOLDBER_VALUEFICColumn)
          End Get
          Set (ByVal value As String)
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOLDBER_VALUEFICColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOLDBER_VALUEQMODE")>
      Public Property SENIOLDBER_VALUEQMODE () As String
          Get
              ' The mode is returned as the stored string; this property does no parsing or
              ' defaulting.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOLDBER_VALUEQMODEColumn)
          End Get
          Set (ByVal value As String)
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOLDBER_VALUEQMODEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOLDBER_VALUEINFOCONDPARAM")>
      Public Property SENIOLDBER_VALUEINFOCONDPARAM () As String
          Get
              ' This reads the INFOCONDPARAM column for SENIOLDBER through the same cast as every
              ' other property in this class.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOLDBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set (ByVal value As String)
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOLDBER_VALUEINFOCONDPARAMColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The label is the bare entry name, while the property name keeps the _VALUEDB suffix. Code
      ''' that binds by name must use SENIOLDBER_VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOLDBER")>
      Public Property SENIOLDBER_VALUEDB () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOLDBER_VALUEDBColumn)
          End Get
          Set (ByVal value As String)
              ' This writes the code column only. SENIOLDBER_VALUE keeps what it held before.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOLDBER_VALUEDBColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The SENIOTEILBER entry: VALUE is labelled "SENIOTEILBER_DESC" and VALUEDB is labelled
      ''' "SENIOTEILBER". Each setter writes its single column only.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOTEILBER_DESC")>
      Public Property SENIOTEILBER_VALUE () As String
          Get
              ' Each of the eight entries has this same read of a VALUE column. Here the field is
              ' SENIOTEILBER_VALUEColumn, and a mismatch with the setter below would split reads
              ' and writes across columns.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOTEILBER_VALUEColumn)
          End Get
          Set (ByVal value As String)
              ' A Nothing value is passed to Set as it is; the property does not turn it into an
              ' empty string.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOTEILBER_VALUEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOTEILBER_VALUEFIC")>
      Public Property SENIOTEILBER_VALUEFIC () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOTEILBER_VALUEFICColumn)
          End Get
          Set (ByVal value As String)
              ' The FIC setter of SENIOTEILBER writes only its own column, so the FIC columns of
              ' the other seven entries are unaffected.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOTEILBER_VALUEFICColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOTEILBER_VALUEQMODE")>
      Public Property SENIOTEILBER_VALUEQMODE () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOTEILBER_VALUEQMODEColumn)
          End Get
          Set (ByVal value As String)
              ' Setting the mode string here causes no other write in this class; any dependent
              ' column has to be set by the caller.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOTEILBER_VALUEQMODEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOTEILBER_VALUEINFOCONDPARAM")>
      Public Property SENIOTEILBER_VALUEINFOCONDPARAM () As String
          Get
              ' The read goes through SENIOTEILBER_VALUEINFOCONDPARAMColumn, the same field the
              ' setter below uses.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOTEILBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set (ByVal value As String)
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOTEILBER_VALUEINFOCONDPARAMColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The heading "SENIOTEILBER" is for display only. The bindable name stays
      ''' SENIOTEILBER_VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOTEILBER")>
      Public Property SENIOTEILBER_VALUEDB () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOTEILBER_VALUEDBColumn)
          End Get
          Set (ByVal value As String)
              ' The code is written alone, and SENIOTEILBER_VALUE is not derived from it here.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOTEILBER_VALUEDBColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The SENIOAUSWOBER entry: VALUE is labelled "SENIOAUSWOBER_DESC" and VALUEDB is labelled
      ''' "SENIOAUSWOBER". Each setter writes its single column only.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOAUSWOBER_DESC")>
      Public Property SENIOAUSWOBER_VALUE () As String
          Get
              ' SENIOAUSWOBER follows the same five-property layout as the entries above, in the
              ' order VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAUSWOBER_VALUEColumn)
          End Get
          Set (ByVal value As String)
              ' Only SENIOAUSWOBER_VALUEColumn changes; the entry's code column is left as it was.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAUSWOBER_VALUEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOAUSWOBER_VALUEFIC")>
      Public Property SENIOAUSWOBER_VALUEFIC () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAUSWOBER_VALUEFICColumn)
          End Get
          Set (ByVal value As String)
              ' The FIC string is stored exactly as given; no check happens between the property
              ' and Set.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAUSWOBER_VALUEFICColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOAUSWOBER_VALUEQMODE")>
      Public Property SENIOAUSWOBER_VALUEQMODE () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAUSWOBER_VALUEQMODEColumn)
          End Get
          Set (ByVal value As String)
              ' The QMODE write for this entry uses SENIOAUSWOBER_VALUEQMODEColumn, the field its
              ' getter reads.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAUSWOBER_VALUEQMODEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOAUSWOBER_VALUEINFOCONDPARAM")>
      Public Property SENIOAUSWOBER_VALUEINFOCONDPARAM () As String
          Get
              ' If _container is Nothing, this getter throws NullReferenceException, like every
              ' getter in the class.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAUSWOBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set (ByVal value As String)
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAUSWOBER_VALUEINFOCONDPARAMColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The label is the bare entry name; bind by SENIOAUSWOBER_VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOAUSWOBER")>
      Public Property SENIOAUSWOBER_VALUEDB () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAUSWOBER_VALUEDBColumn)
          End Get
          Set (ByVal value As String)
              ' This writes the code column of SENIOAUSWOBER and nothing else.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOAUSWOBER_VALUEDBColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The SENIOANMDTBER entry: VALUE is labelled "SENIOANMDTBER_DESC" and VALUEDB is labelled
      ''' "SENIOANMDTBER". Each setter writes its single column only.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOANMDTBER_DESC")>
      Public Property SENIOANMDTBER_VALUE () As String
          Get
              ' SENIOANMDTBER is read through its own view field, cast from _container on each
              ' access.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMDTBER_VALUEColumn)
          End Get
          Set (ByVal value As String)
              ' The description changes alone; SENIOANMDTBER_VALUEDB is not touched.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMDTBER_VALUEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOANMDTBER_VALUEFIC")>
      Public Property SENIOANMDTBER_VALUEFIC () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMDTBER_VALUEFICColumn)
          End Get
          Set (ByVal value As String)
              ' The FIC setter names the same field as its getter, SENIOANMDTBER_VALUEFICColumn.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMDTBER_VALUEFICColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOANMDTBER_VALUEQMODE")>
      Public Property SENIOANMDTBER_VALUEQMODE () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMDTBER_VALUEQMODEColumn)
          End Get
          Set (ByVal value As String)
              ' This writes the mode string for SENIOANMDTBER only, with no effect on the QMODE
              ' columns of other entries.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMDTBER_VALUEQMODEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOANMDTBER_VALUEINFOCONDPARAM")>
      Public Property SENIOANMDTBER_VALUEINFOCONDPARAM () As String
          Get
              ' The INFOCONDPARAM string comes back as stored, with nothing defaulted in this
              ' getter.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMDTBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set (ByVal value As String)
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMDTBER_VALUEINFOCONDPARAMColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The display heading is the bare entry name, while name-based access needs
      ''' SENIOANMDTBER_VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOANMDTBER")>
      Public Property SENIOANMDTBER_VALUEDB () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMDTBER_VALUEDBColumn)
          End Get
          Set (ByVal value As String)
              ' Only the code column is written; the description stays as it was.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMDTBER_VALUEDBColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The SENIOANMAZBER entry: VALUE is labelled "SENIOANMAZBER_DESC" and VALUEDB is labelled
      ''' "SENIOANMAZBER". Each setter writes its single column only.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOANMAZBER_DESC")>
      Public Property SENIOANMAZBER_VALUE () As String
          Get
              ' SENIOANMAZBER uses the same cast-and-read pattern as the other seven entries,
              ' against SENIOANMAZBER_VALUEColumn.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMAZBER_VALUEColumn)
          End Get
          Set (ByVal value As String)
              ' This write is separate from the code column, so the two can drift apart after an
              ' edit here.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMAZBER_VALUEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOANMAZBER_VALUEFIC")>
      Public Property SENIOANMAZBER_VALUEFIC () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMAZBER_VALUEFICColumn)
          End Get
          Set (ByVal value As String)
              ' The FIC column of SENIOANMAZBER is written as given, with no check in this class.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMAZBER_VALUEFICColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOANMAZBER_VALUEQMODE")>
      Public Property SENIOANMAZBER_VALUEQMODE () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMAZBER_VALUEQMODEColumn)
          End Get
          Set (ByVal value As String)
              ' The QMODE setter and getter of this entry both name
              ' SENIOANMAZBER_VALUEQMODEColumn.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMAZBER_VALUEQMODEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOANMAZBER_VALUEINFOCONDPARAM")>
      Public Property SENIOANMAZBER_VALUEINFOCONDPARAM () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMAZBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set (ByVal value As String)
              ' Only the INFOCONDPARAM column of SENIOANMAZBER changes here.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMAZBER_VALUEINFOCONDPARAMColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The label is the bare entry name; reflection and binding still use SENIOANMAZBER_VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOANMAZBER")>
      Public Property SENIOANMAZBER_VALUEDB () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMAZBER_VALUEDBColumn)
          End Get
          Set (ByVal value As String)
              ' This writes the code alone and does not update SENIOANMAZBER_VALUE.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOANMAZBER_VALUEDBColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The SENIOPRIDTBER entry: VALUE is labelled "SENIOPRIDTBER_DESC" and VALUEDB is labelled
      ''' "SENIOPRIDTBER". Each setter writes its single column only.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOPRIDTBER_DESC")>
      Public Property SENIOPRIDTBER_VALUE () As String
          Get
              ' SENIOPRIDTBER is the eighth and last entry, read in the same way through
              ' SENIOPRIDTBER_VALUEColumn.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOPRIDTBER_VALUEColumn)
          End Get
          Set (ByVal value As String)
              ' The description is written without touching SENIOPRIDTBER_VALUEDB.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOPRIDTBER_VALUEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOPRIDTBER_VALUEFIC")>
      Public Property SENIOPRIDTBER_VALUEFIC () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOPRIDTBER_VALUEFICColumn)
          End Get
          Set (ByVal value As String)
              ' The FIC string goes to Set unchanged.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOPRIDTBER_VALUEFICColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOPRIDTBER_VALUEQMODE")>
      Public Property SENIOPRIDTBER_VALUEQMODE () As String
          Get
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOPRIDTBER_VALUEQMODEColumn)
          End Get
          Set (ByVal value As String)
              ' The mode write is limited to SENIOPRIDTBER_VALUEQMODEColumn.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOPRIDTBER_VALUEQMODEColumn , value)
          End Set
      End Property
      <System.ComponentModel.DisplayName("SENIOPRIDTBER_VALUEINFOCONDPARAM")>
      Public Property SENIOPRIDTBER_VALUEINFOCONDPARAM () As String
          Get
              ' The getter reads SENIOPRIDTBER_VALUEINFOCONDPARAMColumn, the same field its setter
              ' writes.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOPRIDTBER_VALUEINFOCONDPARAMColumn)
          End Get
          Set (ByVal value As String)
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOPRIDTBER_VALUEINFOCONDPARAMColumn , value)
          End Set
      End Property
      ''' <summary>
      ''' The last property of the row view. All forty properties depend on the view fields that
      ''' CreateColumns sets, so they fail if used before that method has run.
      ''' </summary>
      <System.ComponentModel.DisplayName("SENIOPRIDTBER")>
      Public Property SENIOPRIDTBER_VALUEDB () As String
          Get
              ' The final getter casts _container like all the others, so a Nothing container
              ' throws NullReferenceException here too.
              Return Me.Get(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOPRIDTBER_VALUEDBColumn)
          End Get
          Set (ByVal value As String)
              ' This writes the SENIOPRIDTBER code column alone. Like every setter in this class,
              ' it writes exactly one column.
              Me.Set(Of String)(CType(_container , PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView).SENIOPRIDTBER_VALUEDBColumn , value)
          End Set
      End Property
 End Class
 
#End Region

 End Class
 
End Namespace
