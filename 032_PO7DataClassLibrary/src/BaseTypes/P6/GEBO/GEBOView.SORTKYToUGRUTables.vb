' Defines list tables nested in GEBOView that share one column layout: a string primary key, a
' string reference key, an integer index and five string value columns. Each table adds its column
' fields to the base Columns collection in a fixed order and creates rows through NewRow, which
' builds the matching nested row class and passes it to InitRow so the row's RowIdentifier is
' written into the primary key column. Each nested row class exposes every column as a typed
' property. The property casts the row's container back to the owning table to reach that table's
' column field, then reads or writes through the base Get and Set. SORTKYTable is declared
' Partial, and here it contributes column registration, row creation and its row class, using
' column fields with the same names as the other three tables.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports StringHlp


Namespace BaseTypes.P6.GEBO

  Partial Public Class GEBOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class SORTKYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The order here is the order the base Columns collection holds them: key first, then
      ''' REFPKEY, IDX and the five value columns. The other three tables in this file add their
      ''' columns in the same order, so reordering one list would make that table's column positions
      ''' differ from the rest.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Routes the new row through InitRow before returning it, so callers of NewRow get a row
      ''' whose key column already holds its RowIdentifier.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New SORTKYRow(Me))
      End Function

      ''' <summary>
      ''' Copies the row's own RowIdentifier into the primary key column and returns the same row
      ''' object. Because NewRow always calls this, callers never have to assign PKEY on a freshly
      ''' created row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Reports SORTKYRow, the same class NewRow instantiates. The two must be changed together or
      ''' the reported row type will disagree with the rows actually produced.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(SORTKYRow)
        End Get
      End Property

      ''' <summary>
      ''' Classifies this table as a List kind, as do the other three tables in this file.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.List
        End Get
      End Property

      ''' <summary>
      ''' Typed row for SORTKYTable. Each property looks up its column through the table that owns
      ''' the row, not through fields of its own.
      ''' </summary>
      Public Class SORTKYRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Taking a SORTKYTable here ties the row to that table type, which is what the property
        ''' casts below rely on.
        ''' </summary>
        Public Sub New(ByVal table As SORTKYTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' CType throws InvalidCastException if the container is not a SORTKYTable, so these
            ' properties only work on rows belonging to that table type.
            Return Me.Get(CType(Me._container, SORTKYTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, SORTKYTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, SORTKYTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, SORTKYTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only property typed Integer; every other property in this row is a String.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, SORTKYTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(Me._container, SORTKYTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(CType(Me._container, SORTKYTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, SORTKYTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, SORTKYTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, SORTKYTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, SORTKYTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, SORTKYTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, SORTKYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, SORTKYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(Me._container, SORTKYTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, SORTKYTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' List table named "TXTAUFBRG" with the same eight columns as SORTKYTable. It can be built
    ''' under a GEBOTable, or without a parent when Clone needs a blank copy.
    ''' </summary>
    Public Class TXTAUFBRGTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Columns are public read-only instance fields, so each table object owns its own column
      ''' objects and rows reach them through their container. PKEY is the only column flagged
      ''' IsPKey.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      ''' <summary>
      ''' IDX is the one column with a non-Nothing default, 0. All string columns default to
      ''' Nothing, and every column gets an empty filter array.
      ''' </summary>
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

      ''' <summary>
      ''' Within this file, only Clone calls this parentless constructor. AddColumns runs before
      ''' InitClass, so the columns are already present in Columns when InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("TXTAUFBRG")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Attaches the table to a GEBOTable parent. The setup steps and their order match the
      ''' protected constructor, so both paths end with the same columns.
      ''' </summary>
      Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
        MyBase.New("TXTAUFBRG", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates a parentless TXTAUFBRGTable, whose constructor has already registered its own
      ''' column fields, and hands it to the base InitClone to be filled from this table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New TXTAUFBRGTable())
      End Function

      ''' <summary>
      ''' The same eight columns in the same order as SORTKYTable.AddColumns; the constructors
      ''' depend on this running before InitClass.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Same scheme as SORTKYTable.NewRow: build a TXTAUFBRGRow bound to this table, then key it
      ''' through InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New TXTAUFBRGRow(Me))
      End Function

      ''' <summary>
      ''' The key value comes from the row itself. Two rows get distinct keys exactly when their
      ''' RowIdentifier values differ.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Must name the same class that NewRow constructs.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(TXTAUFBRGRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.List
        End Get
      End Property

      ''' <summary>
      ''' Typed row for TXTAUFBRGTable. Every getter and setter resolves its column through the
      ''' container cast to TXTAUFBRGTable.
      ''' </summary>
      Public Class TXTAUFBRGRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As TXTAUFBRGTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' The cast succeeds only if the row's container is a TXTAUFBRGTable; on any other
            ' container CType throws InvalidCastException.
            Return Me.Get(CType(Me._container, TXTAUFBRGTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, TXTAUFBRGTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, TXTAUFBRGTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, TXTAUFBRGTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only Integer property; its column's default is 0.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, TXTAUFBRGTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(Me._container, TXTAUFBRGTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(CType(Me._container, TXTAUFBRGTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, TXTAUFBRGTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, TXTAUFBRGTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, TXTAUFBRGTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, TXTAUFBRGTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, TXTAUFBRGTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, TXTAUFBRGTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, TXTAUFBRGTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Last of the eight properties, matching the final column that AddColumns adds.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(Me._container, TXTAUFBRGTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, TXTAUFBRGTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' List table named "ÜBERWBEZAUF" with the same column layout, construction paths and row
    ''' creation as TXTAUFBRGTable. Only the table name and the row class differ.
    ''' </summary>
    Public Class ÜBERWBEZAUFTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Fresh column objects for this table. PKEY is marked IsPKey, IDX defaults to 0, and the
      ''' string columns default to Nothing.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

      ''' <summary>
      ''' Parentless construction, used by Clone below. The column fields must be registered before
      ''' InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ÜBERWBEZAUF")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the table under a GEBOTable parent, running the same two setup steps in the same
      ''' order as the protected constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
        MyBase.New("ÜBERWBEZAUF", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Starts from a blank ÜBERWBEZAUFTable that already has its own columns registered, and lets
      ''' InitClone copy this table into it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ÜBERWBEZAUFTable())
      End Function

      ''' <summary>
      ''' This order has to stay aligned with the other tables in this file so their column
      ''' positions keep matching.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' The row is keyed by InitRow before NewRow returns it.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New ÜBERWBEZAUFRow(Me))
      End Function

      ''' <summary>
      ''' Writes RowIdentifier into the primary key column, so every row created through NewRow has
      ''' a key before any property is set.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Must stay in step with the row class that NewRow builds.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ÜBERWBEZAUFRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.List
        End Get
      End Property

      ''' <summary>
      ''' Typed row for ÜBERWBEZAUFTable. All eight properties go through the container cast to
      ''' reach this table's column fields.
      ''' </summary>
      Public Class ÜBERWBEZAUFRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As ÜBERWBEZAUFTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' Throws InvalidCastException if the row is held by anything other than an
            ' ÜBERWBEZAUFTable.
            Return Me.Get(CType(Me._container, ÜBERWBEZAUFTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, ÜBERWBEZAUFTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, ÜBERWBEZAUFTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, ÜBERWBEZAUFTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is read and written as Integer; all other properties in this row are strings.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, ÜBERWBEZAUFTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(Me._container, ÜBERWBEZAUFTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(CType(Me._container, ÜBERWBEZAUFTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, ÜBERWBEZAUFTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, ÜBERWBEZAUFTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, ÜBERWBEZAUFTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, ÜBERWBEZAUFTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, ÜBERWBEZAUFTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, ÜBERWBEZAUFTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, ÜBERWBEZAUFTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(Me._container, ÜBERWBEZAUFTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, ÜBERWBEZAUFTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' List table named "UGRU", built in the same way as the other tables here: identical columns,
    ''' a parentless constructor for Clone, and a parented constructor for use under a GEBOTable.
    ''' </summary>
    Public Class UGRUTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column with IsPKey set. No column carries any filter, since every filter
      ''' array passed here is empty.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

      ''' <summary>
      ''' Used by Clone to obtain a blank UGRUTable. Columns are added first, then InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("UGRU")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Parented construction under a GEBOTable, with the same setup order as the parentless
      ''' constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
        MyBase.New("UGRU", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones by filling a new parentless UGRUTable through the base InitClone. The new table
      ''' already holds its own column objects from its constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New UGRUTable())
      End Function

      ''' <summary>
      ''' Same eight columns in the same order as the three tables above.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Returns a UGRURow bound to this table, with its key set by InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New UGRURow(Me))
      End Function

      ''' <summary>
      ''' Assigns the row's RowIdentifier to the primary key column and returns the row unchanged
      ''' apart from that.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Must name UGRURow, the class that NewRow constructs.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(UGRURow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.List
        End Get
      End Property

      ''' <summary>
      ''' Typed row for UGRUTable. Each property casts the container to UGRUTable to find its
      ''' column.
      ''' </summary>
      Public Class UGRURow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As UGRUTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' CType throws InvalidCastException if the container is not a UGRUTable.
            Return Me.Get(CType(Me._container, UGRUTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, UGRUTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, UGRUTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, UGRUTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only Integer property in this row; its column defaults to 0.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(Me._container, UGRUTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(Me._container, UGRUTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(CType(Me._container, UGRUTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, UGRUTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, UGRUTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, UGRUTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, UGRUTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, UGRUTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, UGRUTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, UGRUTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the last column in the layout shared by all four tables.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(Me._container, UGRUTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, UGRUTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


  End Class

End Namespace
