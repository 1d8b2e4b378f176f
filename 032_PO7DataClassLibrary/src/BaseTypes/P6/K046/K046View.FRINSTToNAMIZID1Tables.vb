' Defines typed tables that hang under K046View, with a row class for each table that reads and
' writes cells by column. FRINST, KATEG and NAMIZID1 each add the same eight columns in the same
' order when they are built. Each of these three tables creates new rows through InitRow, which
' seeds the primary-key cell from the row's RowIdentifier. Every row property finds its column by
' casting the row's container to the owning table type, so a row only works inside a table of that
' type. NAMIZID2Table keeps the same layout but has no IDX column.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.K046

   Partial Public Class K046View
      Inherits ObroFen.Data.Specialized.ModelView


      Partial Public Class BEAZUOEL04Table
         Inherits ObroFen.Data.Specialized.ModelTable

         '
         ' helper classes providing TypeSave row access
         ' #####################################################################################################

         Partial Public Class BEAZUOEL04Row
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Integer accessor: DirectCast turns _container into the enclosing BEAZUOEL04Table to
            ''' reach its IDXColumn field, and throws InvalidCastException if the row belongs to a
            ''' table of any other type.
            ''' </summary>
            Public Property IDX() As Integer
               Get
                  ' The generic Get(Of Integer) returns the cell typed by the column, so the
                  ' caller gets no Object boxing or manual conversion.
                  Return [Get](Of Integer)(DirectCast(_container, BEAZUOEL04Table).IDXColumn)
               End Get
               Set(ByVal Value As Integer)
                  [Set](Of Integer)(DirectCast(_container, BEAZUOEL04Table).IDXColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' String accessors from here to the end of this row class use the same
            ''' cast-then-column lookup as IDX and differ only in which column field they pass.
            ''' </summary>
            Public Property VALUE() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, BEAZUOEL04Table).VALUEColumn)
               End Get
               Set(ByVal Value As String)
                  ' Writing through Set(Of String) stores the value under the column object
                  ' itself, not under a name or position, so renaming or reordering columns does
                  ' not affect these accessors.
                  [Set](Of String)(DirectCast(_container, BEAZUOEL04Table).VALUEColumn, Value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, BEAZUOEL04Table).VALUEFICColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, BEAZUOEL04Table).VALUEFICColumn, Value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, BEAZUOEL04Table).VALUEQMODEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, BEAZUOEL04Table).VALUEQMODEColumn, Value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, BEAZUOEL04Table).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, BEAZUOEL04Table).VALUEINFOCONDPARAMColumn, Value)
               End Set
            End Property

            Public Property VALUEDB() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, BEAZUOEL04Table).VALUEDBColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, BEAZUOEL04Table).VALUEDBColumn, Value)
               End Set
            End Property

         End Class
      End Class
      ''' <summary>
      ''' Table named "FRINST" holding PKEY, REFPKEY, IDX and the five VALUE* columns. Its rows are
      ''' FRINSTRow instances, and TableKind reports SeriesGroupTable.
      ''' </summary>
      Public Class FRINSTTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' The only column flagged IsPKey in this table. VB runs these field initializers right
         ''' after MyBase.New returns and before the rest of the constructor, so every column object
         ''' exists by the time AddColumns runs.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         ''' <summary>
         ''' Plain string column with no flags. The code here sets no link between its value and
         ''' another table's key.
         ''' </summary>
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
         ''' <summary>
         ''' The only Integer column, so rows read it through Get(Of Integer) rather than the string
         ''' accessors.
         ''' </summary>
         Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
         Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' Parameterless and protected, so outside code cannot call it. Clone uses it to get an
         ''' empty FRINSTTable that has no parent table.
         ''' </summary>
         Protected Sub New()
            ' The base receives only the table name here, with no parent.
            MyBase.New("FRINST")
            ' Columns must be registered before InitClass runs, in case InitClass works with the
            ' Columns collection.
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Public entry point. It ties this table to a K046Table parent and then does the same
         ''' column setup as the protected constructor.
         ''' </summary>
         Public Sub New(ByVal parentTable As K046Table)
            MyBase.New("FRINST", parentTable)
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Builds a fresh instance through the protected constructor, which already has its own
         ''' column objects, and hands it to InitClone to fill in. The result is typed as the base
         ''' ModelTable, so callers cast back to FRINSTTable.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New FRINSTTable)
         End Function

         ''' <summary>
         ''' Insertion order fixes column positions: PKEY first, VALUEDB eighth. Anything that reads
         ''' columns by index depends on this order, so new columns belong at the end.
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
         ''' Writes the row's RowIdentifier into the primary-key cell, so every row from NewRow
         ''' starts with a key the caller did not have to supply. Reading PKEY on a new row returns
         ''' that identifier until a setter replaces it.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         ''' <summary>
         ''' Binds the new typed row to this table before InitRow seeds its key. The declared return
         ''' type is ModelRowBase, so callers cast to FRINSTRow to use the typed properties.
         ''' </summary>
         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FRINSTRow(Me))
         End Function

         ''' <summary>
         ''' Must name the same class that NewRow creates, so that code using the type description
         ''' and code creating rows agree.
         ''' </summary>
         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(FRINSTRow)
            End Get
         End Property

         ''' <summary>
         ''' Always reports SeriesGroupTable. KATEG and NAMIZID1 report the same kind.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return enumTableKind.SeriesGroupTable
            End Get
         End Property

         '
         ' helper classes providing TypeSave row access
         ' #####################################################################################################

         Public Class FRINSTRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Passing the table to the base sets the _container that every property below casts
            ''' back to FRINSTTable.
            ''' </summary>
            Public Sub New(ByVal table As FRINSTTable)
               MyBase.New(table)
            End Sub

            ''' <summary>
            ''' The getter returns the key that InitRow seeded. The setter can overwrite it with any
            ''' string, and nothing in this class checks whether the new key is unique.
            ''' </summary>
            Public Property PKEY() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, FRINSTTable).PKEYColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, FRINSTTable).PKEYColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' Reads and writes REFPKEYColumn with no check or conversion beyond the string typing.
            ''' </summary>
            Public Property REFPKEY() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, FRINSTTable).REFPKEYColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, FRINSTTable).REFPKEYColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' Typed as Integer on both sides, matching the column's declared type.
            ''' </summary>
            Public Property IDX() As Integer
               Get
                  Return [Get](Of Integer)(DirectCast(_container, FRINSTTable).IDXColumn)
               End Get
               Set(ByVal Value As Integer)
                  [Set](Of Integer)(DirectCast(_container, FRINSTTable).IDXColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' This and the following VALUE* accessors are plain pass-throughs to their matching
            ''' column fields on FRINSTTable.
            ''' </summary>
            Public Property VALUE() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, FRINSTTable).VALUEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, FRINSTTable).VALUEColumn, Value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, FRINSTTable).VALUEFICColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, FRINSTTable).VALUEFICColumn, Value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, FRINSTTable).VALUEQMODEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, FRINSTTable).VALUEQMODEColumn, Value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, FRINSTTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, FRINSTTable).VALUEINFOCONDPARAMColumn, Value)
               End Set
            End Property

            Public Property VALUEDB() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, FRINSTTable).VALUEDBColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, FRINSTTable).VALUEDBColumn, Value)
               End Set
            End Property

         End Class
      End Class
      ''' <summary>
      ''' Same layout and behaviour as FRINSTTable, registered under the name "KATEG" and producing
      ''' KATEGRow instances.
      ''' </summary>
      Public Class KATEGTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' Marked IsPKey like PKEY in FRINST. These column objects belong to each KATEGTable
         ''' instance and are not shared with other tables.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
         Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' Used only by Clone to get a parentless KATEGTable. It follows the same order as the
         ''' public constructor: name, columns, then InitClass.
         ''' </summary>
         Protected Sub New()
            MyBase.New("KATEG")
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Attaches the table to its K046Table parent.
         ''' </summary>
         Public Sub New(ByVal parentTable As K046Table)
            MyBase.New("KATEG", parentTable)
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Must create a KATEGTable, not another table type, so that the clone's rows still cast
         ''' correctly in KATEGRow.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New KATEGTable)
         End Function

         ''' <summary>
         ''' Same column order as FRINST. Keeping them identical means code that walks columns by
         ''' position treats both tables the same way.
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
         ''' Seeds the primary-key cell from RowIdentifier, just as FRINST does.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         ''' <summary>
         ''' The new row gets this table as its container, so its property casts to KATEGTable
         ''' succeed.
         ''' </summary>
         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New KATEGRow(Me))
         End Function

         ''' <summary>
         ''' Kept in step with the row class that NewRow creates.
         ''' </summary>
         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(KATEGRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return enumTableKind.SeriesGroupTable
            End Get
         End Property

         '
         ' helper classes providing TypeSave row access
         ' #####################################################################################################

         Public Class KATEGRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Binds the row to its KATEGTable, which every accessor below relies on.
            ''' </summary>
            Public Sub New(ByVal table As KATEGTable)
               MyBase.New(table)
            End Sub

            ''' <summary>
            ''' The setter can replace the identifier-derived key written by InitRow.
            ''' </summary>
            Public Property PKEY() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, KATEGTable).PKEYColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, KATEGTable).PKEYColumn, Value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, KATEGTable).REFPKEYColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, KATEGTable).REFPKEYColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' Integer accessor backed by KATEGTable.IDXColumn.
            ''' </summary>
            Public Property IDX() As Integer
               Get
                  Return [Get](Of Integer)(DirectCast(_container, KATEGTable).IDXColumn)
               End Get
               Set(ByVal Value As Integer)
                  [Set](Of Integer)(DirectCast(_container, KATEGTable).IDXColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' The string accessors from here on pass straight through to the matching KATEGTable
            ''' columns.
            ''' </summary>
            Public Property VALUE() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, KATEGTable).VALUEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, KATEGTable).VALUEColumn, Value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, KATEGTable).VALUEFICColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, KATEGTable).VALUEFICColumn, Value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, KATEGTable).VALUEQMODEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, KATEGTable).VALUEQMODEColumn, Value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, KATEGTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, KATEGTable).VALUEINFOCONDPARAMColumn, Value)
               End Set
            End Property

            Public Property VALUEDB() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, KATEGTable).VALUEDBColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, KATEGTable).VALUEDBColumn, Value)
               End Set
            End Property

         End Class
      End Class
      ''' <summary>
      ''' Third table with the shared eight-column layout, registered as "NAMIZID1".
      ''' </summary>
      Public Class NAMIZID1Table
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' Primary-key column. InitRow fills the key cell of each new NAMIZID1 row.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
         Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' Protected constructor for Clone. The table it builds has no parent.
         ''' </summary>
         Protected Sub New()
            MyBase.New("NAMIZID1")
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Sets the table name and the K046Table parent before the columns are added.
         ''' </summary>
         Public Sub New(ByVal parentTable As K046Table)
            MyBase.New("NAMIZID1", parentTable)
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Clones into a fresh NAMIZID1Table so the copied rows keep a container of the right
         ''' type.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New NAMIZID1Table)
         End Function

         ''' <summary>
         ''' Same registration order as the other two tables.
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
         ''' The new row's key equals its RowIdentifier until the caller sets PKEY.
         ''' </summary>
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         ''' <summary>
         ''' Returns the seeded row as ModelRowBase. Callers cast to NAMIZID1Row.
         ''' </summary>
         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New NAMIZID1Row(Me))
         End Function

         Public Overrides ReadOnly Property RowType() As System.Type
            Get
               Return GetType(NAMIZID1Row)
            End Get
         End Property

         ''' <summary>
         ''' SeriesGroupTable, the same kind as the sibling tables.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return enumTableKind.SeriesGroupTable
            End Get
         End Property

         '
         ' helper classes providing TypeSave row access
         ' #####################################################################################################

         Public Class NAMIZID1Row
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table passed here becomes the _container that the accessors cast to
            ''' NAMIZID1Table.
            ''' </summary>
            Public Sub New(ByVal table As NAMIZID1Table)
               MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Overwriting PKEY replaces the key that InitRow set from RowIdentifier.
            ''' </summary>
            Public Property PKEY() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, NAMIZID1Table).PKEYColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, NAMIZID1Table).PKEYColumn, Value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, NAMIZID1Table).REFPKEYColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, NAMIZID1Table).REFPKEYColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' Integer accessor. A row whose container is not a NAMIZID1Table fails at the
            ''' DirectCast.
            ''' </summary>
            Public Property IDX() As Integer
               Get
                  Return [Get](Of Integer)(DirectCast(_container, NAMIZID1Table).IDXColumn)
               End Get
               Set(ByVal Value As Integer)
                  [Set](Of Integer)(DirectCast(_container, NAMIZID1Table).IDXColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' The remaining string accessors pass straight through to NAMIZID1Table's VALUE*
            ''' column fields.
            ''' </summary>
            Public Property VALUE() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, NAMIZID1Table).VALUEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, NAMIZID1Table).VALUEColumn, Value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, NAMIZID1Table).VALUEFICColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, NAMIZID1Table).VALUEFICColumn, Value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, NAMIZID1Table).VALUEQMODEColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, NAMIZID1Table).VALUEQMODEColumn, Value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, NAMIZID1Table).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, NAMIZID1Table).VALUEINFOCONDPARAMColumn, Value)
               End Set
            End Property

            Public Property VALUEDB() As String
               Get
                  Return [Get](Of String)(DirectCast(_container, NAMIZID1Table).VALUEDBColumn)
               End Get
               Set(ByVal Value As String)
                  [Set](Of String)(DirectCast(_container, NAMIZID1Table).VALUEDBColumn, Value)
               End Set
            End Property

         End Class
      End Class
      Partial Public Class NAMIZID2Table
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' Primary-key column of NAMIZID2. Unlike the other tables, this one declares no IDX
         ''' column, so it has only the seven columns listed here.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
         Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

         ''' <summary>
         ''' Protected constructor that names the table "NAMIZID2" and then calls AddColumns and
         ''' InitClass, in that order.
         ''' </summary>
         Protected Sub New()
            MyBase.New("NAMIZID2")
            AddColumns()
            InitClass()
         End Sub

      End Class

   End Class

End Namespace
