' Defines four sub-tables of the P5RENNETO view that share one column layout: a string primary key
' PKEY, a string REFPKEY, an integer IDX and five string value columns. BEZDATSEG, KOSTENSTELLE
' and UZ each pair a nested row class with the table members that register the columns, build rows
' and clone the schema. The row classes' typed properties cast the row's container back to the
' owning table and read or write through that table's column objects. NewRow passes each fresh row
' through InitRow, which copies the row's identifier into the primary key column, so a row built
' this way starts with a key. Every constructor runs MyBase.New, then AddColumns, then InitClass,
' in that order.
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PW.RENNETO
  Partial Public Class P5RENNETOView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Sub-table of P5RENNETOTable. BEZDATSEGTable, KOSTENSTELLETable, UZTable and ADRSTable declare
    ''' the same eight columns, so the name passed to MyBase.New is the only thing that tells them
    ''' apart.
    ''' </summary>
    Public Class BEZDATSEGTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Rows keep no column fields of their own. Each property finds its column through
      ''' _container, so the row only works while _container is a BEZDATSEGTable; otherwise the
      ''' CType in every accessor throws InvalidCastException.
      ''' </summary>
      Public Class BEZDATSEGRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' NewRow calls this with Me, so a row created through the table is tied to the table that
        ''' made it.
        ''' </summary>
        Public Sub New(table As BEZDATSEGTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' The column is taken from the row's own table because each table instance creates its
            ' own PKEYColumn object; the column of another BEZDATSEGTable instance is a different
            ' object.
            Return Me.Get(Of String)(CType(_container, BEZDATSEGTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, BEZDATSEGTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, BEZDATSEGTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, BEZDATSEGTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            ' IDX is the only Integer column. The Get(Of Integer) and Set(Of Integer) type
            ' arguments must stay in step with the ModelColumn(Of Integer) declared for IDXColumn.
            Return Me.Get(Of Integer)(CType(_container, BEZDATSEGTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, BEZDATSEGTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, BEZDATSEGTable).VALUEColumn)
          End Get
          Set(newValue As String)
            Me.Set(Of String)(CType(_container, BEZDATSEGTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, BEZDATSEGTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, BEZDATSEGTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, BEZDATSEGTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, BEZDATSEGTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, BEZDATSEGTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, BEZDATSEGTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, BEZDATSEGTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, BEZDATSEGTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

      ''' <summary>
      ''' These columns are instance fields, created anew for every table, including clones. They
      ''' are the same objects that AddColumns registers and that every row accessor reads. IsPKey
      ''' marks PKEY as the only key column here.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' IDX is the one non-string column; swapping its type would break the Integer accessors on
      ''' the row.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Parameterless form with no parent table. Clone uses it, so a clone is not linked to a
      ''' P5RENNETOTable.
      ''' </summary>
      Protected Sub New()
        ' VB runs the field initializers above right after MyBase.New returns, so AddColumns finds
        ' all eight column objects already created. AddColumns then comes before InitClass, so
        ' InitClass runs against the full column set.
        MyBase.New("BEZDATSEG")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As P5RENNETOTable)
        ' This is the same three-step sequence as the parameterless form, except that the parent
        ' table is also handed to the base constructor.
        MyBase.New("BEZDATSEG", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies only table-level state: a fresh table with its own column objects from the
      ''' parameterless constructor, plus this table's Expressions and ExtendedProperties. This
      ''' method copies no rows.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim newTable As ObroFen.Data.ModelTable = New BEZDATSEGTable()
        MyBase.Expressions.CopyTo(newTable.Expressions)
        ' newTable is typed as ModelTable, so reaching ExtendedProperties takes a cast to
        ' ModelRowContainer; CType throws if that conversion fails.
        MyBase.ExtendedProperties.CopyTo(CType(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
        Return newTable
      End Function

      Protected Sub AddColumns()
        ' This order sets the order of the Columns collection: PKEY, REFPKEY, IDX, then the five
        ' value columns. Each of the eight fields is added exactly once.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' NewRow calls this before handing the row out. It writes result.RowIdentifier into
      ''' PrimaryKeyColumn, so the caller never has to set the key. Example: a row whose
      ''' RowIdentifier is R returns with R in the primary key column.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Returns the typed BEZDATSEGRow as a ModelRowBase, so callers that want the typed
        ' properties must cast the result.
        Return InitRow(New BEZDATSEGRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          ' This must name the same class that NewRow builds, or code that relies on RowType would
          ' disagree with the rows actually created.
          Return GetType(BEZDATSEGRow)
        End Get
      End Property

      ''' <summary>
      ''' SubTable matches the public constructor, which requires a P5RENNETOTable parent.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.SubTable
        End Get
      End Property
    End Class

    ''' <summary>
    ''' This table has the same columns, construction order, cloning and row initialization as
    ''' BEZDATSEGTable. It differs only in the name KOSTENSTELLE and its own row type, and each
    ''' class declares its own members, so a change to one is not shared with the other.
    ''' </summary>
    Public Class KOSTENSTELLETable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Every accessor casts _container to KOSTENSTELLETable, so an instance of this row works
      ''' only inside a KOSTENSTELLETable.
      ''' </summary>
      Public Class KOSTENSTELLERow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As KOSTENSTELLETable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, KOSTENSTELLETable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, KOSTENSTELLETable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, KOSTENSTELLETable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, KOSTENSTELLETable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            ' The accessor reads through IDXColumn, an Integer column, so its type argument stays
            ' Integer.
            Return Me.Get(Of Integer)(CType(_container, KOSTENSTELLETable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, KOSTENSTELLETable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, KOSTENSTELLETable).VALUEColumn)
          End Get
          Set(newValue As String)
            Me.Set(Of String)(CType(_container, KOSTENSTELLETable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, KOSTENSTELLETable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, KOSTENSTELLETable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, KOSTENSTELLETable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, KOSTENSTELLETable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, KOSTENSTELLETable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, KOSTENSTELLETable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, KOSTENSTELLETable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, KOSTENSTELLETable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

      ''' <summary>
      ''' This table owns a separate set of column objects with the same names as the BEZDATSEG
      ''' columns. Code that holds a column must use the one from the table the row belongs to.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      Protected Sub New()
        ' The field initializers have already run when MyBase.New returns, so AddColumns has
        ' columns to add; InitClass runs last.
        MyBase.New("KOSTENSTELLE")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As P5RENNETOTable)
        MyBase.New("KOSTENSTELLE", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone is built without a parent table and receives only the expressions and extended
        ' properties copied below.
        Dim newTable As ObroFen.Data.ModelTable = New KOSTENSTELLETable()
        MyBase.Expressions.CopyTo(newTable.Expressions)
        MyBase.ExtendedProperties.CopyTo(CType(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
        Return newTable
      End Function

      Protected Sub AddColumns()
        ' The eight columns are added in the same order as in the other sub-tables, so column
        ' positions match across them.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The key comes from the row's identifier, so a freshly created KOSTENSTELLE row already
        ' has a key value before the caller touches it.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The row is bound to this table through Me before InitRow sets its key.
        Return InitRow(New KOSTENSTELLERow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          ' This must stay in step with the type that NewRow creates, KOSTENSTELLERow.
          Return GetType(KOSTENSTELLERow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.SubTable
        End Get
      End Property
    End Class

    ''' <summary>
    ''' This table has the same column layout and behavior as the other sub-tables, under the name
    ''' UZ with its own row type UZRow.
    ''' </summary>
    Public Class UZTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Each accessor casts _container to UZTable, so these properties only work on rows whose
      ''' container is a UZTable.
      ''' </summary>
      Public Class UZRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As UZTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, UZTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, UZTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, UZTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, UZTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            ' IDX is read with Get(Of Integer) to match the Integer column declared on UZTable.
            Return Me.Get(Of Integer)(CType(_container, UZTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, UZTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, UZTable).VALUEColumn)
          End Get
          Set(newValue As String)
            Me.Set(Of String)(CType(_container, UZTable).VALUEColumn, newValue)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, UZTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, UZTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, UZTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, UZTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, UZTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, UZTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, UZTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, UZTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

      ''' <summary>
      ''' These are instance columns like those of the other sub-tables: PKEY carries the key flag,
      ''' and the rest are plain string columns apart from IDX.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      Protected Sub New()
        ' The name UZ is all that sets this table apart from the other three; AddColumns and
        ' InitClass follow in the same order as elsewhere.
        MyBase.New("UZ")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As P5RENNETOTable)
        MyBase.New("UZ", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' A fresh UZTable created by the protected constructor has no parent, and the only state
        ' carried over is Expressions and ExtendedProperties.
        Dim newTable As ObroFen.Data.ModelTable = New UZTable()
        MyBase.Expressions.CopyTo(newTable.Expressions)
        MyBase.ExtendedProperties.CopyTo(CType(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
        Return newTable
      End Function

      Protected Sub AddColumns()
        ' The same eight registrations in the same order keep UZ column positions aligned with the
        ' other sub-tables.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The row identifier goes into the primary key column so each new UZ row is keyed on
        ' creation.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The new UZRow is bound to Me and keyed by InitRow before it is returned as ModelRowBase.
        Return InitRow(New UZRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          ' This matches the row class that NewRow constructs.
          Return GetType(UZRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' Like the other sub-tables, UZ reports SubTable.
          Return enumTableKind.SubTable
        End Get
      End Property
    End Class

    Partial Public Class ADRSTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' ADRS declares the same eight instance columns, with PKEY as the key column, as the other
      ''' sub-tables.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      Protected Sub New()
        ' Calls the base constructor with the name ADRS, then AddColumns and InitClass in the same
        ' order as the other parameterless constructors, so the columns exist before InitClass
        ' runs.
        MyBase.New("ADRS")
        AddColumns()
        InitClass()
      End Sub

    End Class

  End Class
End Namespace
