' Typed table and row classes, nested in RGPOView, for two views whose rows share eight fields: a
' string key, a string reference key, an integer index and five string values. MAGE__AMTIDTable
' creates its column objects in either constructor, adds them to the base Columns collection in a
' fixed order and then calls InitClass. NewRow builds a typed row and passes it through InitRow,
' which gives the new row a key taken from its RowIdentifier. Each typed row property reads or
' writes its field by casting the row's _container to the owning table type and using that table's
' column object, so _container must be that table type.
Option Strict Off
Option Explicit On
Option Infer Off


Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.RGPO
  Partial Public Class RGPOView
    Inherits ObroFen.Data.Specialized.ModelView


    Partial Public Class MAGE__AMTFAKTORBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Creates a new row
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The new row goes through InitRow before it is returned, so whatever setup InitRow does
        ' is finished before any caller sees the row.
        Return InitRow(New MAGE__AMTFAKTORBERRow(Me))
      End Function

      ''' <summary>
      ''' Return the type of the row class
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(MAGE__AMTFAKTORBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Returns the kind of table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.TypedView
        End Get
      End Property


      ''' <summary>
      ''' Typed row for MAGE__AMTFAKTORBERTable. It holds no fields of its own, and every property
      ''' goes through the inherited Get and Set, keyed by a column object of the owning table.
      ''' </summary>
      Public Class MAGE__AMTFAKTORBERRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' Only a MAGE__AMTFAKTORBERTable can be passed here, which matches the cast to that type
        ''' that every property makes on _container.
        ''' </summary>
        Sub New(ByVal table As MAGE__AMTFAKTORBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As System.String
          Get
            ' Reading casts _container to MAGE__AMTFAKTORBERTable and fetches the String stored
            ' under its PKEYColumn. If _container held any other type, CType would throw
            ' InvalidCastException.
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).PKEYColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As System.String
          Get
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).REFPKEYColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As System.Int32
          Get
            ' IDX is the only Int32 field in this row. The other seven properties use the same Get
            ' and Set pattern with String.
            Return CType(Me.[Get](Of System.Int32)(CType(_container, MAGE__AMTFAKTORBERTable).IDXColumn), System.Int32)
          End Get
          Set(ByVal value As System.Int32)
            Me.[Set](Of System.Int32)(CType(_container, MAGE__AMTFAKTORBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As System.String
          Get
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).VALUEColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As System.String
          Get
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).VALUEFICColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As System.String
          Get
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).VALUEQMODEColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As System.String
          Get
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).VALUEINFOCONDPARAMColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As System.String
          Get
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).VALUEDBColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTFAKTORBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class


    End Class


    ''' <summary>
    ''' Table definition for the MAGE__AMTID view. It owns the column objects and creates the
    ''' MAGE__AMTIDRow instances that read and write through them.
    ''' </summary>
    Public Class MAGE__AMTIDTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' These column objects are ReadOnly and set once in a constructor. The row properties use
      ''' them as keys to find each value, so the same instances must be the ones added to Columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)


      ''' <summary>
      ''' Parameterless constructor used by Clone. It builds the same columns as the public
      ''' constructor but calls the base constructor without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("MAGE__AMTID")

        ' String columns are created with Nothing as their default. PKEY is the only column marked
        ' IsPKey.
        Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True

        Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY", Nothing)

        ' CType(Nothing, Int32) evaluates to 0, so IDX is given a default of zero rather than
        ' Nothing.
        Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX", CType(Nothing, Global.System.Int32))

        Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE", Nothing)

        Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC", Nothing)

        Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)

        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)

        Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB", Nothing)

        ' Columns are added only after all eight objects exist, and InitClass is called last,
        ' after they are added.
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Public constructor that ties the table to a MAGE__MAGETable parent. Its column setup
      ''' repeats the protected constructor step for step, so clones and parented tables share one
      ''' column layout; change both together.
      ''' </summary>
      Public Sub New(ByVal parentTable As MAGE__MAGETable)
        MyBase.New("MAGE__AMTID", parentTable)

        Me.PKEYColumn = New ModelColumn(Of System.String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True

        Me.REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY", Nothing)

        Me.IDXColumn = New ModelColumn(Of System.Int32)("IDX", CType(Nothing, Global.System.Int32))

        Me.VALUEColumn = New ModelColumn(Of System.String)("VALUE", Nothing)

        Me.VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC", Nothing)

        Me.VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)

        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)

        Me.VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB", Nothing)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Generate a clone of the table (Table definition, no data)
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy is built through the parameterless constructor, so it gets the same eight
        ' columns without the parent table argument before InitClone receives it.
        Return InitClone(New MAGE__AMTIDTable())
      End Function

      ''' <summary>
      ''' Adds the columns in a fixed order: PKEY, REFPKEY, IDX, then VALUE, VALUEFIC, VALUEQMODE,
      ''' VALUEINFOCONDPARAM and VALUEDB. Reordering these calls changes the order in which the
      ''' columns appear in Columns.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.REFPKEYColumn)
        MyBase.Columns.Add(Me.IDXColumn)
        MyBase.Columns.Add(Me.VALUEColumn)
        MyBase.Columns.Add(Me.VALUEFICColumn)
        MyBase.Columns.Add(Me.VALUEQMODEColumn)
        MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Writes the row's RowIdentifier into the table's PrimaryKeyColumn, so a row from NewRow
      ''' already carries a key value before any caller sets PKEY. The returned object is the same
      ''' row that was passed in.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        'Initialize PrimaryKey
        result(PrimaryKeyColumn) = result.RowIdentifier


        Return (result)
      End Function


      'Creates a new row
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Every row created this way passes through the InitRow override above, so each one starts
        ' with its key value already set.
        Return InitRow(New MAGE__AMTIDRow(Me))
      End Function

      ''' <summary>
      ''' Return the type of the row class
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(MAGE__AMTIDRow)
        End Get
      End Property


      ''' <summary>
      ''' Returns the kind of table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          ' Reports TypedView, the same kind that MAGE__AMTFAKTORBERTable returns.
          Return enumTableKind.TypedView
        End Get
      End Property


      ''' <summary>
      ''' Typed row for MAGE__AMTIDTable. Its properties mirror MAGE__AMTFAKTORBERRow, but they cast
      ''' _container to MAGE__AMTIDTable and use that table's ReadOnly column fields.
      ''' </summary>
      Public Class MAGE__AMTIDRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' The constructor accepts only a MAGE__AMTIDTable, which matches the cast that every
        ''' property below makes on _container.
        ''' </summary>
        Sub New(ByVal table As MAGE__AMTIDTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As System.String
          Get
            ' The getter resolves PKEYColumn on the owning table at each call. The row stores no
            ' column reference of its own, so an InvalidCastException here means _container is not
            ' a MAGE__AMTIDTable.
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTIDTable).PKEYColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As System.String
          Get
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTIDTable).REFPKEYColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As System.Int32
          Get
            ' The value is read through the Int32 column, whose default from the constructor is 0,
            ' and CType keeps the result typed as Int32.
            Return CType(Me.[Get](Of System.Int32)(CType(_container, MAGE__AMTIDTable).IDXColumn), System.Int32)
          End Get
          Set(ByVal value As System.Int32)
            Me.[Set](Of System.Int32)(CType(_container, MAGE__AMTIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As System.String
          Get
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTIDTable).VALUEColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As System.String
          Get
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTIDTable).VALUEFICColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As System.String
          Get
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTIDTable).VALUEQMODEColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As System.String
          Get
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTIDTable).VALUEINFOCONDPARAMColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As System.String
          Get
            ' VALUEDB is the last of the eight fields and matches the last column added in
            ' AddColumns. A new field needs a column field, creation in both constructors, an
            ' AddColumns entry and a property here.
            Return CType(Me.[Get](Of System.String)(CType(_container, MAGE__AMTIDTable).VALUEDBColumn), System.String)
          End Get
          Set(ByVal value As System.String)
            Me.[Set](Of System.String)(CType(_container, MAGE__AMTIDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class RGKO__RGKOTable
      Inherits ObroFen.Data.Specialized.ModelTable


    End Class

  End Class

End Namespace
