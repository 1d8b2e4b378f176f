' Defines three typed table schemas nested in P5AKTEView. Each is a ModelTable subclass with a
' nested ModelRow subclass that gives typed property access to its cells. Every constructor
' follows the same order: it creates ModelColumn instances into fields, AddColumns registers them
' in Columns, and then InitClass runs. NewRow builds a typed row and passes it through InitRow,
' which seeds the primary key column with the row's RowIdentifier. Row properties read and write
' by casting the row's _container back to the owning table and using that table's column objects,
' so a row works only with the table type it was created for.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.PW.AKTE

  Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class AKTEEX01ST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Ties this table to an AKTEEX01Table parent through the base constructor and fixes its
      ''' table name as "AKTEEX01ST01".
      ''' </summary>
      Sub New(ByVal parentTable As AKTEEX01Table)
        MyBase.New("AKTEEX01ST01", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
        ' IDX is typed Integer and DATUM is typed Date, and the row accessors below use the same
        ' generic types. Changing a column's type here means changing the matching property's
        ' Get(Of T) and Set(Of T) too.
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
        DATUMColumn = New ModelColumn(Of Date)("DATUM", Nothing, New ModelColumnFilter() {})
        NOTIZColumn = New ModelColumn(Of String)("NOTIZ", Nothing, New ModelColumnFilter() {})

        ' Columns are registered first and InitClass runs afterwards, so InitClass sees the full
        ' column set.
        AddColumns()
        InitClass()
      End Sub

#Region "Properties"

      ''' <summary>
      ''' Names the nested row class this table produces. It must stay in step with the type that
      ''' NewRow constructs.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(AKTEEX01ST01Row)
        End Get
      End Property

      ''' <summary>
      ''' Returns the enumTableKind member whose underlying value is 2. All three tables in this
      ''' view return the same value.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return CType(2, enumTableKind)
        End Get
      End Property

#End Region

#Region "Indexer"

#End Region

#Region "Methods"

      ''' <summary>
      ''' Builds a fresh table without a parent argument and carries over only Expressions and
      ''' ExtendedProperties. This method copies no rows or cell values into the new table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim c As ObroFen.Data.ModelTable = New AKTEEX01ST01Table

        Expressions.CopyTo(c.Expressions)
        ' The target's ExtendedProperties is reached through a DirectCast to ModelRowContainer,
        ' which throws InvalidCastException if the new table is not one.
        ExtendedProperties.CopyTo(DirectCast(c, ModelRowContainer).ExtendedProperties)
        Return c
      End Function

      ''' <summary>
      ''' The order of the Add calls fixes the order of the columns in Columns, and it matches the
      ''' constructor's assignment order. A field left unassigned in the constructor would be added
      ''' here as Nothing.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(DATUMColumn)
        Columns.Add(NOTIZColumn)
      End Sub

      ''' <summary>
      ''' Writes the fresh row's RowIdentifier into the base's PrimaryKeyColumn, so a row from
      ''' NewRow starts with a key value without the caller setting one. The row is changed in place
      ''' and returned, so NewRow can hand it straight back.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' A row built directly with New AKTEEX01ST01Row skips InitRow and gets no seeded key. NewRow
      ''' is the path that does both steps.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEEX01ST01Row(Me))
      End Function

#End Region

      ''' <summary>
      ''' Typed view over one record that stores no values of its own. Every property forwards to
      ''' the base row's Get or Set, using a column object taken from the owning table.
      ''' </summary>
      Public Class AKTEEX01ST01Row
        Inherits ModelRow

        ''' <summary>
        ''' The table passed in goes to the base ModelRow constructor. The properties below rely on
        ''' _container being an AKTEEX01ST01Table.
        ''' </summary>
        Sub New(ByVal table As AKTEEX01ST01Table)
          MyBase.New(table)
        End Sub

#Region "Properties"

        Public Property PKEY As String
          Get
            ' The DirectCast throws InvalidCastException if _container is not an
            ' AKTEEX01ST01Table. The column object used is the one held by that specific table
            ' instance.
            Return Me.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' USERDATZUIDBER and USERDATAENIDBER are plain string columns that share their names with
        ''' the two tables below. Nothing in this code links their values to those tables.
        ''' </summary>
        Public Property USERDATAENIDBER As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, AKTEEX01ST01Table).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, AKTEEX01ST01Table).IDXColumn, value)
          End Set
        End Property

        Public Property DATUM As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, AKTEEX01ST01Table).DATUMColumn)
          End Get
          Set(value As Date)
            Me.Set(Of Date)(DirectCast(_container, AKTEEX01ST01Table).DATUMColumn, value)
          End Set
        End Property

        Public Property NOTIZ As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEEX01ST01Table).NOTIZColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, AKTEEX01ST01Table).NOTIZColumn, value)
          End Set
        End Property

#End Region

#Region "Methods"

#End Region

      End Class

#Region "Public event handler"

#End Region

    End Class

#Region "Public event handlers"

#End Region

    ''' <summary>
    ''' Same shape as AKTEEX01ST01Table, but with thirteen columns, its column fields declared
    ''' below, and two constructors instead of one.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Protected parameterless constructor, which Clone uses, so a table built here has no
      ''' parent. The column setup is duplicated in the parent constructor below. A column added or
      ''' retyped must be changed in both, or one path ends up passing a Nothing field to
      ''' Columns.Add.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
        IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Apart from handing the parent to the base constructor, this does exactly what the
      ''' protected constructor does.
      ''' </summary>
      Sub New(ByVal parentTable As AKTEEX01Table)
        MyBase.New("USERDATZUIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
        IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        AddColumns()
        InitClass()
      End Sub

#Region "Properties"

      ''' <summary>
      ''' ReadOnly fields can be assigned only in a constructor, which is why both constructors must
      ''' set all thirteen. After construction, the same column instances live for the life of the
      ''' table.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Must name the row type that NewRow creates, here USERDATZUIDBERRow.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Returns the member with underlying value 2, the same as the other two tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return CType(2, enumTableKind)
        End Get
      End Property

#End Region

#Region "Indexer"

#End Region

#Region "Methods"

      ''' <summary>
      ''' Goes through the protected parameterless constructor, so the copy has no parent table.
      ''' Only Expressions and ExtendedProperties are carried over.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim c As ObroFen.Data.ModelTable = New USERDATZUIDBERTable

        Expressions.CopyTo(c.Expressions)
        ExtendedProperties.CopyTo(DirectCast(c, ModelRowContainer).ExtendedProperties)
        Return c
      End Function

      ''' <summary>
      ''' Thirteen Add calls, one for each column field, in the same order the constructors assign
      ''' them.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Same key seeding as AKTEEX01ST01Table.InitRow: the row's RowIdentifier is written through
      ''' PrimaryKeyColumn before the row is returned.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creating the row and seeding its key happen together here. A row constructed directly
      ''' skips the seeding.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

#End Region

      ''' <summary>
      ''' Row with a typed property for each of the thirteen columns. Every property casts
      ''' _container to USERDATZUIDBERTable to find its column.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ModelRow

        ''' <summary>
        ''' The table passed here is handed to the base row. The properties assume the row's
        ''' container is this table type.
        ''' </summary>
        Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

#Region "Properties"

        Public Property PKEY As String
          Get
            ' Throws InvalidCastException if _container is not a USERDATZUIDBERTable.
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only non-String column in this table, so its accessors use Integer as the
        ''' type argument.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VB names ignore case, so inside this setter the parameter value hides the property
        ''' VALUE. The Set call below therefore stores the incoming argument, not the current
        ''' property value.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

#Region "Methods"

#End Region

      End Class

#Region "Public event handler"

#End Region

    End Class

#Region "Public event handlers"

#End Region

    Partial Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Protected parameterless constructor used by Clone, so a table built here has no parent.
      ''' Its column setup mirrors the parent constructor line for line, and both must be kept
      ''' identical when columns change.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
        IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Differs from the protected constructor only by passing an AKTEEX01Table parent to the
      ''' base.
      ''' </summary>
      Sub New(ByVal parentTable As AKTEEX01Table)
        MyBase.New("USERDATAENIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
        IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        AddColumns()
        InitClass()
      End Sub

#Region "Properties"

      ''' <summary>
      ''' Assignable only inside the constructors, so each of the thirteen must be set in both of
      ''' them before AddColumns runs.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Must name the row type that NewRow creates, here USERDATAENIDBERRow.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Same underlying value 2 as the other two tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return CType(2, enumTableKind)
        End Get
      End Property

#End Region

#Region "Indexer"

#End Region

#Region "Methods"

      ''' <summary>
      ''' Copies through the protected parameterless constructor, so the result has no parent. Only
      ''' Expressions and ExtendedProperties are transferred.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim c As ObroFen.Data.ModelTable = New USERDATAENIDBERTable

        Expressions.CopyTo(c.Expressions)
        ExtendedProperties.CopyTo(DirectCast(c, ModelRowContainer).ExtendedProperties)
        Return c
      End Function

      ''' <summary>
      ''' The Add order sets the column order in Columns, matching the field order of both
      ''' constructors.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Seeds PrimaryKeyColumn with the row's RowIdentifier before the row is returned.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Rows meant to carry a seeded key must come through here rather than from a direct New
      ''' USERDATAENIDBERRow call.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

#End Region

      Partial Public Class USERDATAENIDBERRow
        Inherits ModelRow

        ''' <summary>
        ''' The table passed in goes to the base row, and the accessors below cast _container back
        ''' to USERDATAENIDBERTable.
        ''' </summary>
        Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

#Region "Properties"

        ''' <summary>
        ''' Typed accessors here cover only PKEY and REFPKEY. The other eleven columns can still be
        ''' reached through the row's column indexer, the way InitRow writes PrimaryKeyColumn.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            ' Throws InvalidCastException if _container is not a USERDATAENIDBERTable, like every
            ' accessor in these row classes.
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

#End Region

#Region "Methods"

#End Region

      End Class

#Region "Public event handler"

#End Region

    End Class

#Region "Public event handlers"

#End Region

  End Class

End Namespace
