Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOView
  Inherits ModelView

  ''' <summary>
  ''' Every property in this view has the same shape: a getter with no setter that returns a stored
  ''' ModelColumn field, with no computation, check or side effect. Reading a property is cheap, and
  ''' repeated reads return whatever the field holds at that moment. If a field has never been
  ''' assigned, the getter returns Nothing rather than raising an error, so callers must allow for
  ''' that. Because there is no setter, callers can use the column but cannot replace it through
  ''' this view. Columns are grouped by field name with the suffixes VALUE, VALUEDB, VALUEFIC,
  ''' VALUEINFOCONDPARAM and VALUEQMODE. Adding or renaming a field means touching every suffix in
  ''' its group, so lookups that go from one suffix to its sibling still resolve.
  ''' </summary>
  Public ReadOnly Property RGKO__MWSTSL_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      ' The return type spells out ObroFen.Data.Generic in full, so it resolves no matter what the
      ' Imports line at the top brings in, and that line imports only ObroFen.Data.Specialized.
      ' Both type arguments are String, as they are for every column in this view except
      ' RGKO__VORAUSZHLMWSTSL_VALUE1Column.
      Return _RGKO__MWSTSL_VALUEFICColumn
    End Get
  End Property

  ''' <summary>
  ''' Members are sorted first by group name and then by suffix, with digits placed ahead of
  ''' letters. Adding a new member at its sorted place keeps each group in one unbroken run, which
  ''' makes a missing or extra sibling easy to spot.
  ''' </summary>
  Public ReadOnly Property RGKO__MWSTSL_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__MWSTSL_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  ''' <summary>
  ''' A property name is built from RGKO, two underscores, the group name, one underscore, the
  ''' suffix and then Column. Here that gives group MWSTSL with suffix VALUEQMODE. The single
  ''' underscore after the group name is what separates the two parts when reading a name.
  ''' </summary>
  Public ReadOnly Property RGKO__MWSTSL_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__MWSTSL_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' Each group pairs a property name with a backing field of the same name plus a leading
  ''' underscore. If the property is renamed without renaming the field, or the reverse, the getter
  ''' no longer compiles.
  ''' </summary>
  Public ReadOnly Property RGKO__RGTYP_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      ' RGTYP has exactly the five standard suffixes and no numbered VALUE columns, so it shows
      ' the plain pattern. UIDBEABER, VORAUSZHLMWSTSL and ZIELLANDSL further down extend that
      ' pattern with VALUE1, and ZIELLANDSL also adds VALUE2.
      Return _RGKO__RGTYP_VALUEColumn
    End Get
  End Property

  ''' <summary>
  ''' The empty parentheses declare a property that takes no parameters. Visual Basic lets callers
  ''' write the name with or without them, and both spellings run this same getter.
  ''' </summary>
  Public ReadOnly Property RGKO__RGTYP_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__RGTYP_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Any statement that assigns to a ReadOnly property is rejected at compile time, inside the
  ''' class as well as outside it. To change which column object the view hands out, code must
  ''' assign the backing field _RGKO__RGTYP_VALUEFICColumn, and the next read then returns the new
  ''' value.
  ''' </summary>
  Public ReadOnly Property RGKO__RGTYP_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__RGTYP_VALUEFICColumn
    End Get
  End Property

  ''' <summary>
  ''' Every getter here has the same ModelColumn(Of String, String) type as its neighbours.
  ''' Returning a sibling's field by mistake, such as _RGKO__RGTYP_VALUEQMODEColumn from this
  ''' getter, therefore compiles without a warning, and only the matching names show that the right
  ''' field is returned.
  ''' </summary>
  Public ReadOnly Property RGKO__RGTYP_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__RGTYP_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__RGTYP_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__RGTYP_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' Each getter is a single Return with nothing before it, so the getter itself cannot throw. When
  ''' the field is Nothing, code such as RGKO__SEKTIONBER_VALUEColumn followed by a member access
  ''' raises NullReferenceException in the caller, not here.
  ''' </summary>
  Public ReadOnly Property RGKO__SEKTIONBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SEKTIONBER_VALUEColumn
    End Get
  End Property

  ''' <summary>
  ''' These properties are not Overridable, so a class derived from RGPOView cannot override them.
  ''' It can only hide one with Shadows, and code that holds an RGPOView reference still calls the
  ''' getter declared here.
  ''' </summary>
  Public ReadOnly Property RGKO__SEKTIONBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SEKTIONBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' The properties are instance members rather than Shared, so every call needs an RGPOView object
  ''' to be made on.
  ''' </summary>
  Public ReadOnly Property RGKO__SEKTIONBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SEKTIONBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__SEKTIONBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SEKTIONBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__SEKTIONBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SEKTIONBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__SPRSL_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SPRSL_VALUEColumn
    End Get
  End Property

  ''' <summary>
  ''' A name assembled from parts, as in "RGKO__" &amp; "SPRSL" &amp; "_" &amp; "VALUEDB" &amp;
  ''' "Column", equals this property's name exactly. Any lookup that builds names this way depends
  ''' on the double underscore, the single underscore and the trailing Column staying unchanged.
  ''' </summary>
  Public ReadOnly Property RGKO__SPRSL_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SPRSL_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__SPRSL_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SPRSL_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__SPRSL_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SPRSL_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__SPRSL_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SPRSL_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__SRECNR_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SRECNR_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__SRECNR_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SRECNR_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__SRECNR_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SRECNR_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__SRECNR_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SRECNR_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__SRECNR_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__SRECNR_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' STANDORT sorts before STATUS because N comes before T at the fourth letter, which is why its
  ''' five getters come first. Both groups carry only the standard suffixes.
  ''' </summary>
  Public ReadOnly Property RGKO__STANDORT_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__STANDORT_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__STANDORT_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__STANDORT_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__STANDORT_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__STANDORT_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__STANDORT_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__STANDORT_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__STANDORT_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__STANDORT_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__STATUS_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__STATUS_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__STATUS_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__STATUS_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__STATUS_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__STATUS_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__STATUS_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__STATUS_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__STATUS_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__STATUS_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' All columns in the TAXKY group use String for both type arguments. A different type on one
  ''' member would break callers that read the group as text.
  ''' </summary>
  Public ReadOnly Property RGKO__TAXKY_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__TAXKY_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__TAXKY_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__TAXKY_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__TAXKY_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__TAXKY_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__TAXKY_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__TAXKY_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__TAXKY_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__TAXKY_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__UIDBEABER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      ' UIDBEABER_VALUE sorts ahead of UIDBEABER_VALUE1 because VALUE is a prefix of VALUE1.
      ' VALUE1 in turn sorts ahead of VALUEDB because the digit 1 comes before the letter D, and
      ' the VORAUSZHLMWSTSL and ZIELLANDSL groups follow the same order.
      Return _RGKO__UIDBEABER_VALUEColumn
    End Get
  End Property

  ''' <summary>
  ''' UIDBEABER carries an extra VALUE1 column beside its five suffixed ones. Like the base column,
  ''' it is typed String.
  ''' </summary>
  Public ReadOnly Property RGKO__UIDBEABER_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__UIDBEABER_VALUE1Column
    End Get
  End Property

  Public ReadOnly Property RGKO__UIDBEABER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__UIDBEABER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__UIDBEABER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__UIDBEABER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__UIDBEABER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__UIDBEABER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__UIDBEABER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__UIDBEABER_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' USERDATAENIDBER has two five-column groups, one under _ID and one under _VALUE. USERDATZUIDBER
  ''' and VARFLDIDBER follow the same split, so a change to one group usually needs the matching
  ''' change in the other.
  ''' </summary>
  Public ReadOnly Property RGKO__USERDATAENIDBER_IDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATAENIDBER_IDColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATAENIDBER_IDDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATAENIDBER_IDDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATAENIDBER_IDFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATAENIDBER_IDFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATAENIDBER_IDINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATAENIDBER_IDINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATAENIDBER_IDQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATAENIDBER_IDQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' The VALUE half mirrors the ID half suffix for suffix. For QMODE, for example, both
  ''' RGKO__USERDATAENIDBER_IDQMODEColumn and RGKO__USERDATAENIDBER_VALUEQMODEColumn exist, and the
  ''' same pairing holds for DB, FIC and INFOCONDPARAM.
  ''' </summary>
  Public ReadOnly Property RGKO__USERDATAENIDBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATAENIDBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATAENIDBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATAENIDBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATAENIDBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATAENIDBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATAENIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATAENIDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATAENIDBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATAENIDBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATZUIDBER_IDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATZUIDBER_IDColumn
    End Get
  End Property

  ''' <summary>
  ''' USERDATZUIDBER and USERDATAENIDBER match up to USERDAT, so their getters look alike. Every one
  ''' returns the same column type, so a getter copied from the other group with only one of its two
  ''' names changed still compiles. Both the property name and the returned field therefore need
  ''' checking by eye.
  ''' </summary>
  Public ReadOnly Property RGKO__USERDATZUIDBER_IDDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATZUIDBER_IDDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATZUIDBER_IDFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATZUIDBER_IDFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATZUIDBER_IDINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATZUIDBER_IDINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATZUIDBER_IDQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATZUIDBER_IDQMODEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATZUIDBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATZUIDBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATZUIDBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATZUIDBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATZUIDBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATZUIDBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATZUIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATZUIDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__USERDATZUIDBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__USERDATZUIDBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__UZ_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      ' UZ comes after USERDATZUIDBER because S sorts before Z at the second letter. That places
      ' this short group between the split groups rather than at the start of the U names.
      Return _RGKO__UZ_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__UZ_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__UZ_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__UZ_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__UZ_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__UZ_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__UZ_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__UZ_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__UZ_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' VARFLDIDBER is the last group split into ID and VALUE halves, each with the five standard
  ''' endings, which gives ten getters under one group name.
  ''' </summary>
  Public ReadOnly Property RGKO__VARFLDIDBER_IDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VARFLDIDBER_IDColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VARFLDIDBER_IDDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VARFLDIDBER_IDDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VARFLDIDBER_IDFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VARFLDIDBER_IDFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VARFLDIDBER_IDINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VARFLDIDBER_IDINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VARFLDIDBER_IDQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VARFLDIDBER_IDQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' This getter starts the VALUE half of VARFLDIDBER. The ID columns are typed String on both
  ''' sides just like the VALUE columns, so a caller cannot tell an ID column from a VALUE column by
  ''' its type alone.
  ''' </summary>
  Public ReadOnly Property RGKO__VARFLDIDBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VARFLDIDBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VARFLDIDBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VARFLDIDBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VARFLDIDBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VARFLDIDBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VARFLDIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VARFLDIDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VARFLDIDBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VARFLDIDBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VGART_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VGART_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VGART_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VGART_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VGART_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VGART_VALUEFICColumn
    End Get
  End Property

  ''' <summary>
  ''' The casing stored for a field in compiled metadata comes from its declaration, not from this
  ''' reference to it. Reflection matches names case-sensitively unless BindingFlags.IgnoreCase is
  ''' given, so a reflection lookup of this field must use the declared spelling.
  ''' </summary>
  Public ReadOnly Property RGKO__VGART_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      ' Visual Basic identifiers are case-insensitive, so this mixed-case field name binds to the
      ' same field an all-caps spelling would. A second field whose name differs only by case
      ' cannot be declared next to it.
      Return _RGKO__VGART_VALUEInfoCondParamColumn
    End Get
  End Property

  ''' <summary>
  ''' The property names in this group stay all-caps, as VALUEINFOCONDPARAM and VALUEQMODE, so
  ''' callers see the same spelling as in every other group. Only the field references inside the
  ''' getters differ in case.
  ''' </summary>
  Public ReadOnly Property RGKO__VGART_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      ' As above, the QMode casing resolves to the one field the all-caps spelling would name, so
      ' changing the case here changes nothing at runtime.
      Return _RGKO__VGART_VALUEQModeColumn
    End Get
  End Property

  ''' <summary>
  ''' This group has six columns: VALUE1 sits beside the usual VALUE, VALUEDB, VALUEFIC,
  ''' VALUEINFOCONDPARAM and VALUEQMODE, and only VALUE1 has a different value type.
  ''' </summary>
  Public ReadOnly Property RGKO__VORAUSZHLMWSTSL_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VORAUSZHLMWSTSL_VALUEColumn
    End Get
  End Property

  ''' <summary>
  ''' Unlike its siblings, this column uses Double for both type arguments, while every other
  ''' VORAUSZHLMWSTSL_VALUE column uses String. Code that walks this group generically must handle
  ''' both a numeric and a text column.
  ''' </summary>
  Public ReadOnly Property RGKO__VORAUSZHLMWSTSL_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
    Get
      ' ModelColumn(Of Double, Double) and ModelColumn(Of String, String) are separate constructed
      ' types. This value therefore cannot go into a List(Of ModelColumn(Of String, String)) that
      ' holds the other columns of its group, and a collection mixing them needs Object or another
      ' type both share.
      Return _RGKO__VORAUSZHLMWSTSL_VALUE1Column
    End Get
  End Property

  Public ReadOnly Property RGKO__VORAUSZHLMWSTSL_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VORAUSZHLMWSTSL_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VORAUSZHLMWSTSL_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VORAUSZHLMWSTSL_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__VORAUSZHLMWSTSL_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__VORAUSZHLMWSTSL_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__ZIELLANDSL_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      ' This getter opens the only group in the view with two numbered columns, VALUE1 and VALUE2,
      ' and all of its columns are String on both sides.
      Return _RGKO__ZIELLANDSL_VALUEColumn
    End Get
  End Property

  ''' <summary>
  ''' VALUE1 and VALUE2 both sit beside the usual five suffixes for ZIELLANDSL, so this group has
  ''' seven String columns. Renaming the field means updating all seven getters and their backing
  ''' fields together.
  ''' </summary>
  Public ReadOnly Property RGKO__ZIELLANDSL_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__ZIELLANDSL_VALUE1Column
    End Get
  End Property

  Public ReadOnly Property RGKO__ZIELLANDSL_VALUE2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      ' VALUE2 sorts after VALUE1 and before VALUEDB, because 2 follows 1 and digits come before
      ' letters.
      Return _RGKO__ZIELLANDSL_VALUE2Column
    End Get
  End Property

  Public ReadOnly Property RGKO__ZIELLANDSL_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__ZIELLANDSL_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__ZIELLANDSL_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__ZIELLANDSL_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__ZIELLANDSL_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__ZIELLANDSL_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__ZIELLANDSL_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__ZIELLANDSL_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__ZTABRFRMBR_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      ' ZTABRFRMBR is the last group in sorted order because ZT sorts after ZI, so a group whose
      ' name sorts later would go below this one.
      Return _RGKO__ZTABRFRMBR_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__ZTABRFRMBR_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__ZTABRFRMBR_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__ZTABRFRMBR_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__ZTABRFRMBR_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__ZTABRFRMBR_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _RGKO__ZTABRFRMBR_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property RGKO__ZTABRFRMBR_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      ' Like every getter here, this one has no side effects. Reading the five ZTABRFRMBR columns
      ' in any order gives the same results, and no call must come before another.
      Return _RGKO__ZTABRFRMBR_VALUEQMODEColumn
    End Get
  End Property

End Class
End Namespace
