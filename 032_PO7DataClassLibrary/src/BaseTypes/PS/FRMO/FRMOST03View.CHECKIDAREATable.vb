' Extends FRMOST03View in two partial pieces: one adds members to FRMOST03Row, the other defines
' CHECKIDAREATable and its row type. On FRMOST03Row, the added members find the DCSIGNKOMUPATTERN
' child row whose REFPKEY equals the parent's PKEY, creating and attaching one when none exists.
' They then read and write that child row's VALUEDB and VALUE. CHECKIDAREATable declares a PKEY, a
' REFPKEY, an integer IDX and string VALUE columns. Both of its constructors build these columns,
' register them through AddColumns and then call InitClass, in that order. CHECKIDAREARow reads
' and writes each column by casting its container back to CHECKIDAREATable.
Namespace BaseTypes.PS.FRMO
  Partial Public Class FRMOST03View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class FRMOST03Table
      Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class FRMOST03Row
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Returns the single DCSIGNKOMUPATTERN row for this parent, creating it if needed, so even
        ''' a plain read can add a row to the child table. The DCSIGNKOMUPATTERN and
        ''' DCSIGNKOMUPATTERN_DESC properties both go through this getter and share the same child
        ''' row.
        ''' </summary>
        Public ReadOnly Property DCSIGNKOMUPATTERN_Row() As FRMOST03View.DCSIGNKOMUPATTERNTable.DCSIGNKOMUPATTERNRow
          Get
            ' Fetches the child table by name and casts it to its typed class. The lookup that
            ' follows uses the index on REFPKEYColumn, keyed by this row's PKEY, to collect the
            ' rows linked to this parent.
            Dim dependentTable As FRMOST03View.DCSIGNKOMUPATTERNTable = CType(MyBase.GetSafeChildTableProperties("DCSIGNKOMUPATTERN"), FRMOST03View.DCSIGNKOMUPATTERNTable)
            'relation is 1:N
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = dependentTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {dependentTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

            'if there is no existing object, always create and attach a new one.
            If rows.Count = 0 Then
              ' No linked row exists yet, so a new row is built from the child table's own NewRow
              ' before the key fields are set.
              Dim result = CType (dependentTable.NewRow(), FRMOST03View.DCSIGNKOMUPATTERNTable.DCSIGNKOMUPATTERNRow)
              ' Gives the new row a fresh primary key: a GUID in "N" format, which is 32 hex
              ' digits with no hyphens or braces.
              result.PKEY = Guid.NewGuid().ToString("N")
              ' Links the child to this parent. This REFPKEY value is what the lookup above
              ' matches on, so later calls find this row instead of creating another.
              result.REFPKEY = Me.PKEY

              ' The row must be attached to the table. If it stayed detached, the next call would
              ' not find it through the lookup and would build another row, and values written to
              ' the detached row would be lost with it.
              dependentTable.AddRow (result)
              Return result
            End If
            ' The relation is 1:N, but only the first matching row is used. If several rows share
            ' this REFPKEY, the others are never read or written through these properties.
            Return CType (rows(0), FRMOST03View.DCSIGNKOMUPATTERNTable.DCSIGNKOMUPATTERNRow)
          End Get
        End Property

        ''' <summary>
        ''' Exposes the child row's VALUEDB as a plain string on the parent. Reading it calls
        ''' DCSIGNKOMUPATTERN_Row, so the child row is created on first access even when nothing is
        ''' written.
        ''' </summary>
        Public Property DCSIGNKOMUPATTERN() As String
          Get
            Return Me.DCSIGNKOMUPATTERN_Row.VALUEDB
          End Get
          Set (ByVal Value As String)
            ' The With block calls the DCSIGNKOMUPATTERN_Row getter once, so the comparison and
            ' both writes act on the same row object.
            With Me.DCSIGNKOMUPATTERN_Row
              ' Writes only when the comparison reports a difference, so setting the value it
              ' already holds leaves the row untouched.
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then
                ' VALUEDB and VALUE receive the same raw string. Right after a set,
                ' DCSIGNKOMUPATTERN and DCSIGNKOMUPATTERN_DESC therefore return equal values, for
                ' example both "X" after setting "X".
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Read-only view of the child row's VALUE column. It can differ from DCSIGNKOMUPATTERN
        ''' when VALUE is written directly on the row rather than through the setter above.
        ''' </summary>
        Public ReadOnly Property DCSIGNKOMUPATTERN_DESC() As String
          Get
            Return Me.DCSIGNKOMUPATTERN_Row.VALUE
          End Get
        End Property

      End Class

    End Class

  End Class

  Partial Public Class FRMOST03View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class CHECKIDAREATable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Typed column objects for CHECKIDAREA, one per stored field. They are ReadOnly, so only the
      ''' constructors can assign them, and row accessors and callers reach the columns through
      ''' these fields.
      ''' </summary>
      Public Readonly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public Readonly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE8Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE9Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE10Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE11Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE12Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE13Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE14Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE15Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE16Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE17Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE18Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE19Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE20Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE21Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE22Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public Readonly VALUE23Column As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor with no parent table; Clone uses it to create the empty copy it
      ''' passes to InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CHECKIDAREA")

        ' PKEY is the only column marked IsPKey. String columns default to Nothing.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ' IDX is the only non-string column and defaults to 0 instead of Nothing.
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing)
        VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE8", Nothing)
        VALUE9Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE9", Nothing)
        VALUE10Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE10", Nothing)
        VALUE11Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE11", Nothing)
        VALUE12Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE12", Nothing)
        VALUE13Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE13", Nothing)
        VALUE14Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE14", Nothing)
        VALUE15Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE15", Nothing)
        VALUE16Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE16", Nothing)
        VALUE17Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE17", Nothing)
        VALUE18Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE18", Nothing)
        VALUE19Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE19", Nothing)
        VALUE20Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE20", Nothing)
        VALUE21Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE21", Nothing)
        VALUE22Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE22", Nothing)
        VALUE23Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE23", Nothing)
        ' Must run after every column field is assigned, because AddColumns passes these fields to
        ' Columns.Add. Moved earlier, it would add Nothing entries. InitClass runs last, once the
        ' columns are registered.
        Me.AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the table as a child of a FRMOST03Table. The column list is repeated here, so any
      ''' column added or renamed must change in both constructors and in AddColumns.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRMOST03View.FRMOST03Table)
        MyBase.New("CHECKIDAREA", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing)
        VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE8", Nothing)
        VALUE9Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE9", Nothing)
        VALUE10Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE10", Nothing)
        VALUE11Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE11", Nothing)
        VALUE12Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE12", Nothing)
        VALUE13Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE13", Nothing)
        VALUE14Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE14", Nothing)
        VALUE15Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE15", Nothing)
        VALUE16Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE16", Nothing)
        VALUE17Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE17", Nothing)
        VALUE18Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE18", Nothing)
        VALUE19Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE19", Nothing)
        VALUE20Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE20", Nothing)
        VALUE21Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE21", Nothing)
        VALUE22Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE22", Nothing)
        VALUE23Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE23", Nothing)
        Me.AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates an empty table with the protected constructor, so the copy has its own new column
      ''' objects, and hands it to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New CHECKIDAREATable())
      End Function

      ''' <summary>
      ''' Registers the columns in a fixed order: PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
      ''' VALUEINFOCONDPARAM, VALUEDB, then VALUE1 to VALUE23. Each numbered column gets a
      ''' ColFunction extended property right after it is added.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add (Me.PKEYColumn)
        MyBase.Columns.Add (Me.REFPKEYColumn)
        MyBase.Columns.Add (Me.IDXColumn)
        MyBase.Columns.Add (Me.VALUEColumn)
        MyBase.Columns.Add (Me.VALUEFICColumn)
        MyBase.Columns.Add (Me.VALUEQMODEColumn)
        MyBase.Columns.Add (Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add (Me.VALUEDBColumn)
        MyBase.Columns.Add (Me.VALUE1Column)
        ' The ColFunction tag is stored per column object, so it travels with the column rather
        ' than with its position. Each numbered column carries a different tag.
        Me.VALUE1Column.ExtendedProperties ("ColFunction") = "NULLALLOWED"
        MyBase.Columns.Add (Me.VALUE2Column)
        Me.VALUE2Column.ExtendedProperties ("ColFunction") = "INSTEADOFNULL"
        MyBase.Columns.Add (Me.VALUE3Column)
        Me.VALUE3Column.ExtendedProperties ("ColFunction") = "GALBETO"
        MyBase.Columns.Add (Me.VALUE4Column)
        Me.VALUE4Column.ExtendedProperties ("ColFunction") = "SQMODE"
        MyBase.Columns.Add (Me.VALUE5Column)
        Me.VALUE5Column.ExtendedProperties ("ColFunction") = "LKEY"
        MyBase.Columns.Add (Me.VALUE6Column)
        Me.VALUE6Column.ExtendedProperties ("ColFunction") = "VFCNTX"
        MyBase.Columns.Add (Me.VALUE7Column)
        Me.VALUE7Column.ExtendedProperties ("ColFunction") = "VFMODE"
        MyBase.Columns.Add (Me.VALUE8Column)
        Me.VALUE8Column.ExtendedProperties ("ColFunction") = "WITHDATE"
        MyBase.Columns.Add (Me.VALUE9Column)
        Me.VALUE9Column.ExtendedProperties ("ColFunction") = "WITHREFERENCE"
        MyBase.Columns.Add (Me.VALUE10Column)
        ' Tagging continues in step with the adds, one ColFunction string for each numbered
        ' column, through VALUE23.
        Me.VALUE10Column.ExtendedProperties ("ColFunction") = "PROTECT"
        MyBase.Columns.Add (Me.VALUE11Column)
        Me.VALUE11Column.ExtendedProperties ("ColFunction") = "ATRTYPE"
        MyBase.Columns.Add (Me.VALUE12Column)
        Me.VALUE12Column.ExtendedProperties ("ColFunction") = "UNITID"
        MyBase.Columns.Add (Me.VALUE13Column)
        Me.VALUE13Column.ExtendedProperties ("ColFunction") = "UNITDECIMAL"
        MyBase.Columns.Add (Me.VALUE14Column)
        Me.VALUE14Column.ExtendedProperties ("ColFunction") = "UNITMIN"
        MyBase.Columns.Add (Me.VALUE15Column)
        Me.VALUE15Column.ExtendedProperties ("ColFunction") = "UNITMAX"
        MyBase.Columns.Add (Me.VALUE16Column)
        Me.VALUE16Column.ExtendedProperties ("ColFunction") = "USEUNITMIN"
        MyBase.Columns.Add (Me.VALUE17Column)
        Me.VALUE17Column.ExtendedProperties ("ColFunction") = "USEUNITMAX"
        MyBase.Columns.Add (Me.VALUE18Column)
        Me.VALUE18Column.ExtendedProperties ("ColFunction") = "CURRENCYID"
        MyBase.Columns.Add (Me.VALUE19Column)
        Me.VALUE19Column.ExtendedProperties ("ColFunction") = "ISATTRIBUTE"
        MyBase.Columns.Add (Me.VALUE20Column)
        Me.VALUE20Column.ExtendedProperties ("ColFunction") = "COLORGRADIENT"
        MyBase.Columns.Add (Me.VALUE21Column)
        Me.VALUE21Column.ExtendedProperties ("ColFunction") = "UNITIDVALUE"
        MyBase.Columns.Add (Me.VALUE22Column)
        Me.VALUE22Column.ExtendedProperties ("ColFunction") = "WITHCOLORSCALE"
        MyBase.Columns.Add (Me.VALUE23Column)
        ' VALUE23 is the last column added and tagged; no column is added after it.
        Me.VALUE23Column.ExtendedProperties ("ColFunction") = "ONLYONCE"

      End Sub

      ''' <summary>
      ''' Writes the row's RowIdentifier into the table's primary key column, so every row made
      ''' through NewRow starts with a key and never with the Nothing default. Callers may overwrite
      ''' it afterwards, as the DCSIGNKOMUPATTERN_Row getter does on its own table.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Each new row is bound to this table and then passed through InitRow before it is returned.
      ''' The row is not added to the table here; the caller must add it.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New CHECKIDAREARow(Me))
      End Function

      ''' <summary>
      ''' Reports CHECKIDAREARow as the row class, matching the instances NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(CHECKIDAREARow)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table as a SubDataTable, in line with the constructor that takes a parent
      ''' FRMOST03Table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubDataTable
        End Get
      End Property

      Partial Public Class CHECKIDAREARow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Binds the row to its owning table. The typed accessors below cast that container back to
        ''' CHECKIDAREATable, so a row held by another kind of table would fail the cast on its
        ''' first property access.
        ''' </summary>
        Public Sub New(table As CHECKIDAREATable)

          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Typed accessors read and write through the table's column fields. If no value has been
        ''' set, the column's default applies: Nothing for strings.
        ''' </summary>
        Public Property PKEY() As String
          Get
            ' The column is resolved on every access through _container, so each call uses the
            ' column object of the table that currently holds the row.
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).PKEYColumn)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the parent row's PKEY and is what ties this row to its FRMOST03Row.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).REFPKEYColumn)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Integer accessor; a row whose IDX was never set reads the column default of 0.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get (Of Integer)(CType (Me._container, CHECKIDAREATable).IDXColumn)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is stored separately from VALUEDB; each accessor reads and writes only its own
        ''' column.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUEColumn)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUEFICColumn)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUEQMODEColumn)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is independent of VALUE here. Keeping the two in step happens only in setters
        ''' such as DCSIGNKOMUPATTERN on FRMOST03Row.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUEDBColumn)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The numbered accessors map one-to-one onto the columns tagged in AddColumns. VALUE1, for
        ''' example, reads the column tagged NULLALLOWED.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUE1Column)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUE2Column)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUE3Column)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUE4Column)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUE5Column)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUE6Column)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUE7Column)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUE7Column, value)
          End Set
        End Property

        Public Property VALUE8() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUE8Column)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUE8Column, value)
          End Set
        End Property

        Public Property VALUE9() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUE9Column)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUE9Column, value)
          End Set
        End Property

        Public Property VALUE10() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUE10Column)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUE10Column, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE11 reads and writes the column tagged ATRTYPE in AddColumns.
        ''' </summary>
        Public Property VALUE11() As String
          Get
            Return Me.Get (Of String)(CType (Me._container, CHECKIDAREATable).VALUE11Column)
          End Get
          Set
            Me.Set (CType (Me._container, CHECKIDAREATable).VALUE11Column, value)
          End Set
        End Property

      End Class

    End Class

  End Class

End Namespace
