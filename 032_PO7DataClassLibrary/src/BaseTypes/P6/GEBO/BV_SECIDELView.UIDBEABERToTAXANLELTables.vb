' Defines the typed tables and rows nested in BV_SECIDELView. UIDBEABERTable, ABRCDELTable and
' TAXANLELTable each keep their columns as ModelColumn fields, register them with the base
' ModelTable, and hand out rows whose properties read and write through those same fields. A table
' is built either with a parent BV_SECIDELTable or, for Clone, through a protected parameterless
' constructor, and both paths create the columns, call AddColumns and then InitClass, in that
' order. NewRow builds a typed row and passes it through InitRow, which copies the row's
' RowIdentifier into the primary key column. Row accessors find their columns by converting the
' row's _container to the owning table type, so they fail with a cast error inside a table of
' another type.
Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Namespace BaseTypes.P6.GEBO
Partial Public Class BV_SECIDELView
   Inherits ObroFen.Data.Specialized.ModelView
   Partial Public Class WÄHRELTable
      Inherits ObroFen.Data.Specialized.ModelTable
      Partial Public Class WÄHRELRow
         Inherits ObroFen.Data.ModelRow

#Region "Changable properties"
         ''' <summary>
         ''' REFPKEY reads and writes through the REFPKEYColumn field of the row's container. CType
         ''' converts _container to WÄHRELTable, so the accessor throws InvalidCastException when
         ''' the row sits in a table of another type. The other WÄHRELRow properties follow the same
         ''' pattern, each with its own column.
         ''' </summary>
         Public Property REFPKEY() As String
            Get
               Return Me.Get(CType(_container, WÄHRELTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, WÄHRELTable).REFPKEYColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' IDX is the only Int32 property of WÄHRELRow, and its getter and setter go through
         ''' IDXColumn the same way the string properties use their columns.
         ''' </summary>
         Public Property IDX() As Int32
            Get
               Return Me.Get(CType(_container, WÄHRELTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
               Me.Set(CType(_container, WÄHRELTable).IDXColumn, value)
            End Set
         End Property

         Public Property VALUE() As String
            Get
               Return Me.Get(CType(_container, WÄHRELTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, WÄHRELTable).VALUEColumn, value)
            End Set
         End Property

         Public Property VALUEFIC() As String
            Get
               Return Me.Get(CType(_container, WÄHRELTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, WÄHRELTable).VALUEFICColumn, value)
            End Set
         End Property

         Public Property VALUEQMODE() As String
            Get
               Return Me.Get(CType(_container, WÄHRELTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, WÄHRELTable).VALUEQMODEColumn, value)
            End Set
         End Property

         Public Property VALUEINFOCONDPARAM() As String
            Get
               Return Me.Get(CType(_container, WÄHRELTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, WÄHRELTable).VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         Public Property VALUEDB() As String
            Get
               Return Me.Get(CType(_container, WÄHRELTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, WÄHRELTable).VALUEDBColumn, value)
            End Set
         End Property

#End Region
      End Class

   End Class
   ''' <summary>
   ''' A View_Computed table of nine columns keyed by PKEY. It differs from ABRCDELTable and
   ''' TAXANLELTable only in its name and the extra VALUE1 column.
   ''' </summary>
   Public Class UIDBEABERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The columns are public ReadOnly fields, so each is assigned once per instance in a
      ''' constructor. AddColumns and every row accessor reach the same column objects through these
      ''' fields.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1Column has no counterpart in ABRCDELTable or TAXANLELTable.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String)

      ''' <summary>
      ''' Clone uses this parameterless constructor. It names the table "UIDBEABER" but passes no
      ''' parent, and Clone then hands the new instance to InitClone.
      ''' </summary>
      Protected Sub New()
         MyBase.New("UIDBEABER")

         ' Every column field must be assigned before AddColumns runs, because AddColumns adds the
         ' fields to Columns. Calling it earlier would add Nothing for each column.
         PKEYColumn = New ModelColumn(Of String)("PKEY")
         ' PKEYColumn is the only column flagged IsPKey.
         PKEYColumn.IsPKey = True
         REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
         IDXColumn = New ModelColumn(Of Int32)("IDX")
         VALUEColumn = New ModelColumn(Of String)("VALUE")
         VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
         VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
         VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
         VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
         VALUE1Column = New ModelColumn(Of String)("VALUE1")
         AddColumns()
         ' InitClass runs last, after all nine columns are in Columns.
         InitClass()
      End Sub

      ''' <summary>
      ''' This constructor attaches the table to a BV_SECIDELTable. Apart from passing parentTable
      ''' to the base, it repeats the protected constructor step for step. A new column therefore
      ''' has to be added in both constructors and in AddColumns.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_SECIDELTable)
         MyBase.New("UIDBEABER", parentTable)

         PKEYColumn = New ModelColumn(Of String)("PKEY")
         PKEYColumn.IsPKey = True
         REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
         IDXColumn = New ModelColumn(Of Int32)("IDX")
         VALUEColumn = New ModelColumn(Of String)("VALUE")
         VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
         VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
         VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
         VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
         VALUE1Column = New ModelColumn(Of String)("VALUE1")
         ' Same order as the protected constructor: the fields are assigned first, then
         ' AddColumns, then InitClass.
         AddColumns()
         InitClass()
      End Sub

      ''' <summary>
      ''' Builds a parentless instance through the protected constructor, which gives the copy its
      ''' own column objects. That instance goes to InitClone, and Clone returns whatever InitClone
      ''' produces.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Return InitClone(New UIDBEABERTable())
      End Function

      ''' <summary>
      ''' Adds the columns in a fixed order: PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
      ''' VALUEINFOCONDPARAM, VALUEDB, VALUE1. A field left out here still exists but is not part of
      ''' Columns.
      ''' </summary>
      Protected Sub AddColumns()
         Columns.Add(PKEYColumn)
         Columns.Add(REFPKEYColumn)
         Columns.Add(IDXColumn)
         Columns.Add(VALUEColumn)
         Columns.Add(VALUEFICColumn)
         Columns.Add(VALUEQMODEColumn)
         Columns.Add(VALUEINFOCONDPARAMColumn)
         Columns.Add(VALUEDBColumn)
         Columns.Add(VALUE1Column)
      End Sub

      ''' <summary>
      ''' Writes the row's RowIdentifier into the base's PrimaryKeyColumn and returns the same row
      ''' object. As a result, each row produced by NewRow carries a key value before the caller
      ''' receives it.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
         result.Item(PrimaryKeyColumn) = result.RowIdentifier
         Return result
      End Function

      ''' <summary>
      ''' Creates a UIDBEABERRow bound to this table and runs it through InitRow. The declared
      ''' return type is ModelRowBase, so callers must cast the result to UIDBEABERRow to use the
      ''' typed properties.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
         Return InitRow(New UIDBEABERRow(Me))
      End Function

      ''' <summary>
      ''' Reports UIDBEABERRow, the same type that NewRow constructs.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(UIDBEABERRow)
         End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
         Get
            ' All three tables in this part return View_Computed as their kind.
            Return PatConstants.enumTableKind.View_Computed
         End Get
      End Property

      ''' <summary>
      ''' The typed row for UIDBEABERTable. Each property converts _container back to UIDBEABERTable
      ''' to reach the matching column field.
      ''' </summary>
      Public Class UIDBEABERRow
         Inherits ObroFen.Data.ModelRow

         ''' <summary>
         ''' NewRow passes Me here. The accessors below depend on the row's container being a
         ''' UIDBEABERTable.
         ''' </summary>
         Public Sub New(ByVal table As UIDBEABERTable)
            MyBase.New(table)
         End Sub

#Region "Changable properties"
         ''' <summary>
         ''' PKEY goes through the column flagged IsPKey. The setter writes the value straight to
         ''' that column and checks nothing in this class for empty or duplicate keys.
         ''' </summary>
         Public Property PKEY() As String
            Get
               Return Me.Get(CType(_container, UIDBEABERTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, UIDBEABERTable).PKEYColumn, value)
            End Set
         End Property

         Public Property REFPKEY() As String
            Get
               Return Me.Get(CType(_container, UIDBEABERTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, UIDBEABERTable).REFPKEYColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' IDX is the only Int32 property of this row, and it uses the typed IDXColumn just as the
         ''' string properties use theirs.
         ''' </summary>
         Public Property IDX() As Int32
            Get
               Return Me.Get(CType(_container, UIDBEABERTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
               Me.Set(CType(_container, UIDBEABERTable).IDXColumn, value)
            End Set
         End Property

         Public Property VALUE() As String
            Get
               Return Me.Get(CType(_container, UIDBEABERTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, UIDBEABERTable).VALUEColumn, value)
            End Set
         End Property

         Public Property VALUEFIC() As String
            Get
               Return Me.Get(CType(_container, UIDBEABERTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, UIDBEABERTable).VALUEFICColumn, value)
            End Set
         End Property

         Public Property VALUEQMODE() As String
            Get
               Return Me.Get(CType(_container, UIDBEABERTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, UIDBEABERTable).VALUEQMODEColumn, value)
            End Set
         End Property

         Public Property VALUEINFOCONDPARAM() As String
            Get
               Return Me.Get(CType(_container, UIDBEABERTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, UIDBEABERTable).VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         Public Property VALUEDB() As String
            Get
               Return Me.Get(CType(_container, UIDBEABERTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, UIDBEABERTable).VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUE1 exists only on UIDBEABERRow. ABRCDELRow and TAXANLELRow have no such property.
         ''' </summary>
         Public Property VALUE1() As String
            Get
               Return Me.Get(CType(_container, UIDBEABERTable).VALUE1Column)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, UIDBEABERTable).VALUE1Column, value)
            End Set
         End Property

#End Region
      End Class

   End Class
   ''' <summary>
   ''' Has the same layout and construction as UIDBEABERTable, without VALUE1. It holds eight
   ''' columns under the name "ABRCDEL", with PKEY as the key.
   ''' </summary>
   Public Class ABRCDELTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Clone uses this constructor. It builds an ABRCDEL table with no parent.
      ''' </summary>
      Protected Sub New()
         MyBase.New("ABRCDEL")

         ' The column fields are assigned before AddColumns so that AddColumns adds real objects
         ' rather than Nothing.
         PKEYColumn = New ModelColumn(Of String)("PKEY")
         PKEYColumn.IsPKey = True
         REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
         IDXColumn = New ModelColumn(Of Int32)("IDX")
         VALUEColumn = New ModelColumn(Of String)("VALUE")
         VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
         VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
         VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
         VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
         AddColumns()
         ' InitClass runs after all eight columns are registered.
         InitClass()
      End Sub

      ''' <summary>
      ''' This public constructor attaches the table to a BV_SECIDELTable. It mirrors the protected
      ''' constructor, so any change to the column set belongs in both constructors.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_SECIDELTable)
         MyBase.New("ABRCDEL", parentTable)

         PKEYColumn = New ModelColumn(Of String)("PKEY")
         PKEYColumn.IsPKey = True
         REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
         IDXColumn = New ModelColumn(Of Int32)("IDX")
         VALUEColumn = New ModelColumn(Of String)("VALUE")
         VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
         VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
         VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
         VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
         AddColumns()
         InitClass()
      End Sub

      ''' <summary>
      ''' The copy starts from the protected constructor, so it gets its own column objects.
      ''' InitClone then produces the result that Clone returns.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Return InitClone(New ABRCDELTable())
      End Function

      ''' <summary>
      ''' Adds the eight columns in the same order as the UIDBEABER layout, without VALUE1.
      ''' </summary>
      Protected Sub AddColumns()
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
      ''' Copies the row's RowIdentifier into PrimaryKeyColumn, so every row that NewRow hands out
      ''' carries a key.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
         result.Item(PrimaryKeyColumn) = result.RowIdentifier
         Return result
      End Function

      ''' <summary>
      ''' Builds an ABRCDELRow bound to this table and returns it as ModelRowBase after InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
         Return InitRow(New ABRCDELRow(Me))
      End Function

      ''' <summary>
      ''' Must stay in step with the row type that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(ABRCDELRow)
         End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
         Get
            Return PatConstants.enumTableKind.View_Computed
         End Get
      End Property

      ''' <summary>
      ''' The typed row for ABRCDELTable. Its accessors convert _container to ABRCDELTable and throw
      ''' InvalidCastException if the container is another table type.
      ''' </summary>
      Public Class ABRCDELRow
         Inherits ObroFen.Data.ModelRow

         Public Sub New(ByVal table As ABRCDELTable)
            MyBase.New(table)
         End Sub

#Region "Changable properties"
         ''' <summary>
         ''' PKEY goes through the IsPKey column, and no check in this class guards its setter
         ''' against empty or duplicate values.
         ''' </summary>
         Public Property PKEY() As String
            Get
               Return Me.Get(CType(_container, ABRCDELTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, ABRCDELTable).PKEYColumn, value)
            End Set
         End Property

         Public Property REFPKEY() As String
            Get
               Return Me.Get(CType(_container, ABRCDELTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, ABRCDELTable).REFPKEYColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' IDX is this row's only Int32 property, and it goes through IDXColumn.
         ''' </summary>
         Public Property IDX() As Int32
            Get
               Return Me.Get(CType(_container, ABRCDELTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
               Me.Set(CType(_container, ABRCDELTable).IDXColumn, value)
            End Set
         End Property

         Public Property VALUE() As String
            Get
               Return Me.Get(CType(_container, ABRCDELTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, ABRCDELTable).VALUEColumn, value)
            End Set
         End Property

         Public Property VALUEFIC() As String
            Get
               Return Me.Get(CType(_container, ABRCDELTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, ABRCDELTable).VALUEFICColumn, value)
            End Set
         End Property

         Public Property VALUEQMODE() As String
            Get
               Return Me.Get(CType(_container, ABRCDELTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, ABRCDELTable).VALUEQMODEColumn, value)
            End Set
         End Property

         Public Property VALUEINFOCONDPARAM() As String
            Get
               Return Me.Get(CType(_container, ABRCDELTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, ABRCDELTable).VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUEDB is the last ABRCDELRow property, matching the last column that AddColumns
         ''' registers.
         ''' </summary>
         Public Property VALUEDB() As String
            Get
               Return Me.Get(CType(_container, ABRCDELTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, ABRCDELTable).VALUEDBColumn, value)
            End Set
         End Property

#End Region
      End Class

   End Class
   ''' <summary>
   ''' The third copy of the shared layout, named "TAXANLEL". It has the same eight columns as
   ''' ABRCDELTable and also uses PKEY as its key.
   ''' </summary>
   Public Class TAXANLELTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Clone uses this parameterless constructor to build a TAXANLEL table with no parent.
      ''' </summary>
      Protected Sub New()
         MyBase.New("TAXANLEL")

         ' The fields are assigned first so that the AddColumns call at the end adds real column
         ' objects.
         PKEYColumn = New ModelColumn(Of String)("PKEY")
         PKEYColumn.IsPKey = True
         REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
         IDXColumn = New ModelColumn(Of Int32)("IDX")
         VALUEColumn = New ModelColumn(Of String)("VALUE")
         VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
         VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
         VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
         VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
         AddColumns()
         ' InitClass runs only after all eight columns are in Columns.
         InitClass()
      End Sub

      ''' <summary>
      ''' This constructor attaches the table to a BV_SECIDELTable. Every step besides the base call
      ''' matches the protected constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_SECIDELTable)
         MyBase.New("TAXANLEL", parentTable)

         PKEYColumn = New ModelColumn(Of String)("PKEY")
         PKEYColumn.IsPKey = True
         REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
         IDXColumn = New ModelColumn(Of Int32)("IDX")
         VALUEColumn = New ModelColumn(Of String)("VALUE")
         VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
         VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
         VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
         VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
         AddColumns()
         InitClass()
      End Sub

      ''' <summary>
      ''' The copy is built through the protected constructor with its own column objects and is
      ''' then passed to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Return InitClone(New TAXANLELTable())
      End Function

      ''' <summary>
      ''' Registers the eight TAXANLEL columns in the same order as ABRCDELTable.
      ''' </summary>
      Protected Sub AddColumns()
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
      ''' Copies the row's RowIdentifier into PrimaryKeyColumn before NewRow returns the row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
         result.Item(PrimaryKeyColumn) = result.RowIdentifier
         Return result
      End Function

      ''' <summary>
      ''' Builds a TAXANLELRow bound to this table, then InitRow sets its key. The result is
      ''' declared as ModelRowBase.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
         Return InitRow(New TAXANLELRow(Me))
      End Function

      ''' <summary>
      ''' Reports TAXANLELRow, matching what NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
         Get
            Return GetType(TAXANLELRow)
         End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
         Get
            ' Like the other two tables here, TAXANLELTable is a View_Computed table.
            Return PatConstants.enumTableKind.View_Computed
         End Get
      End Property

      ''' <summary>
      ''' The typed row for TAXANLELTable. Its accessors convert _container to TAXANLELTable and
      ''' fail with InvalidCastException in a table of another type.
      ''' </summary>
      Public Class TAXANLELRow
         Inherits ObroFen.Data.ModelRow

         ''' <summary>
         ''' NewRow passes Me here, and every accessor of this row depends on that table type.
         ''' </summary>
         Public Sub New(ByVal table As TAXANLELTable)
            MyBase.New(table)
         End Sub

#Region "Changable properties"
         ''' <summary>
         ''' PKEY goes through the column flagged IsPKey, and nothing in this class checks its
         ''' setter for empty or duplicate values.
         ''' </summary>
         Public Property PKEY() As String
            Get
               Return Me.Get(CType(_container, TAXANLELTable).PKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, TAXANLELTable).PKEYColumn, value)
            End Set
         End Property

         Public Property REFPKEY() As String
            Get
               Return Me.Get(CType(_container, TAXANLELTable).REFPKEYColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, TAXANLELTable).REFPKEYColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' IDX is the only Int32 property of TAXANLELRow.
         ''' </summary>
         Public Property IDX() As Int32
            Get
               Return Me.Get(CType(_container, TAXANLELTable).IDXColumn)
            End Get
            Set(ByVal value As Int32)
               Me.Set(CType(_container, TAXANLELTable).IDXColumn, value)
            End Set
         End Property

         Public Property VALUE() As String
            Get
               Return Me.Get(CType(_container, TAXANLELTable).VALUEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, TAXANLELTable).VALUEColumn, value)
            End Set
         End Property

         Public Property VALUEFIC() As String
            Get
               Return Me.Get(CType(_container, TAXANLELTable).VALUEFICColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, TAXANLELTable).VALUEFICColumn, value)
            End Set
         End Property

         Public Property VALUEQMODE() As String
            Get
               Return Me.Get(CType(_container, TAXANLELTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, TAXANLELTable).VALUEQMODEColumn, value)
            End Set
         End Property

         Public Property VALUEINFOCONDPARAM() As String
            Get
               Return Me.Get(CType(_container, TAXANLELTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, TAXANLELTable).VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' VALUEDB is the last TAXANLELRow property, matching the last column that AddColumns
         ''' registers.
         ''' </summary>
         Public Property VALUEDB() As String
            Get
               Return Me.Get(CType(_container, TAXANLELTable).VALUEDBColumn)
            End Get
            Set(ByVal value As String)
               Me.Set(CType(_container, TAXANLELTable).VALUEDBColumn, value)
            End Set
         End Property

#End Region
      End Class

   End Class
   Partial Public Class KNDCODEBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' This part of the partial KNDCODEBERTable only declares its column fields. Because they are
      ''' ReadOnly, only a constructor of KNDCODEBERTable, in any part of that class, can assign
      ''' them.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

   End Class   'KNDCODEBERTable

End Class
End Namespace
