' Defines typed table and row classes nested in the BV_PAKSTBERView model view, each table holding
' the same eight columns: a string key flagged as primary, a string reference key, an integer
' index and five string value columns. Every table constructor builds its column objects,
' registers them with Columns through AddColumns, and only then calls InitClass, and that order
' must hold in every constructor. Rows come from NewRow, which wraps a typed row around the table
' and passes it through InitRow so the primary key column receives the row's RowIdentifier. Row
' properties route every read and write through the base Get and Set helpers using the owning
' table's column fields, and Clone rebuilds a table through its parameterless constructor before
' handing it to InitClone.
Imports System.Runtime.CompilerServices
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Namespace BaseTypes.P6.BUBE


   Partial Public Class BV_PAKSTBERView
      Inherits ObroFen.Data.Specialized.ModelView


      Partial Public Class PABUBRUTTOBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' Attaches the table to parentTable under the fixed name "PABUBRUTTOBER"; every column is
         ''' created with Nothing as its second argument.
         ''' </summary>
         Sub New(parentTable As BV_PAKSTBERTable)
            MyBase.New("PABUBRUTTOBER", parentTable)
            ' PKEY is the only column flagged IsPKey; the other seven are plain columns.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                 .IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' AddColumns reads the column fields, so it must run after all eight assignments;
            ' moved earlier, it would pass Nothing to Columns.Add for any field not yet set.
            AddColumns()

            ' InitClass runs last, when Columns already holds the eight columns in the order PKEY,
            ' REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
            InitClass()
         End Sub


         ''' <summary>
         ''' Builds the copy through the parameterless constructor, so it starts with no parent
         ''' table; whatever InitClone returns for that instance is the clone.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PABUBRUTTOBERTable())
         End Function


         ''' <summary>
         ''' The order of the Add calls fixes the column order in Columns; each constructor calls
         ''' this once, and a second call would pass the same column objects to Columns.Add again.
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
         ''' Stores the row's RowIdentifier in the column the base exposes as PrimaryKeyColumn and
         ''' returns the same row object, so a freshly created row's key equals its identifier.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         ''' <summary>
         ''' Creating the row here rather than with New PABUBRUTTOBERRow(table) is what makes it
         ''' pass through InitRow; a row built directly skips the key assignment.
         ''' </summary>
         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PABUBRUTTOBERRow(Me))
         End Function

         ''' <summary>
         ''' Must name the same type NewRow constructs; if the row class is renamed or replaced,
         ''' both places change together.
         ''' </summary>
         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(PABUBRUTTOBERRow)
            End Get
         End Property

         ''' <summary>
         ''' Reports enumTableKind.P6, the same kind every table in this view returns from this
         ''' property.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return enumTableKind.P6
            End Get
         End Property
         ''' <summary>
         ''' Each property casts _container to PABUBRUTTOBERTable to reach that table's column
         ''' fields, so a row only works inside a table of that type; DirectCast throws
         ''' InvalidCastException on any other container.
         ''' </summary>
         Public Class PABUBRUTTOBERRow
            Inherits ObroFen.Data.ModelRow

            Sub New(table As PABUBRUTTOBERTable)
               MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Reads and writes the column flagged IsPKey; assigning here overwrites the key that
            ''' InitRow placed on the row.
            ''' </summary>
            Public Property PKEY As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PABUBRUTTOBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PABUBRUTTOBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PABUBRUTTOBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PABUBRUTTOBERTable).REFPKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' The only Integer property: it uses Get(Of Integer) and Set(Of Integer), matching
            ''' IDXColumn's declared type, so changing one type means changing the other.
            ''' </summary>
            Public Property IDX As Integer
               Get
                  Return [Get](Of Integer)(DirectCast(_container, PABUBRUTTOBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  [Set](Of Integer)(DirectCast(_container, PABUBRUTTOBERTable).IDXColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VB identifiers ignore case, so inside the setter the parameter value hides the
            ''' property VALUE and [Set] stores the incoming argument, not the current property
            ''' value.
            ''' </summary>
            Public Property VALUE As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PABUBRUTTOBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PABUBRUTTOBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PABUBRUTTOBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PABUBRUTTOBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PABUBRUTTOBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PABUBRUTTOBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PABUBRUTTOBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PABUBRUTTOBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Last of the eight accessors; all string accessors follow the same cast-then-column
            ''' pattern, so a new column needs a field, a constructor line in each constructor, an
            ''' Add call and a property like this.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PABUBRUTTOBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PABUBRUTTOBERTable).VALUEDBColumn, value)
               End Set
            End Property
         End Class
      End Class
      ''' <summary>
      ''' Same eight-column layout as PABUBRUTTOBERTable under the name "PAUSTSLBER", with its own
      ''' column fields declared here.
      ''' </summary>
      Public Class PAUSTSLBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' The fields are ReadOnly, so VB allows assigning them only inside constructors; this is
         ''' why both constructors repeat the full column setup instead of sharing a helper method.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

         ''' <summary>
         ''' Parameterless constructor used by Clone; it passes only the table name, no parent. Its
         ''' column setup must match the parent constructor's exactly, or a clone would differ in
         ''' columns from the table it came from.
         ''' </summary>
         Protected Sub New()
            MyBase.New("PAUSTSLBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                 .IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' Same ordering rule as in every constructor: all fields assigned, then AddColumns,
            ' then InitClass.
            AddColumns()

            InitClass()
         End Sub

         ''' <summary>
         ''' Attaches the table to parentTable under the same name "PAUSTSLBER" the parameterless
         ''' constructor uses.
         ''' </summary>
         Sub New(parentTable As BV_PAKSTBERTable)
            MyBase.New("PAUSTSLBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                 .IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()

            InitClass()
         End Sub


         ''' <summary>
         ''' Uses the Protected parameterless constructor, so the clone has no parent until
         ''' InitClone or a caller supplies one.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PAUSTSLBERTable())
         End Function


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
         ''' Same key rule as in the other tables: the row's RowIdentifier goes into
         ''' PrimaryKeyColumn before the row is returned.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         ''' <summary>
         ''' The typed row is created with Me as its table, which lets its properties cast
         ''' _container back to PAUSTSLBERTable.
         ''' </summary>
         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PAUSTSLBERRow(Me))
         End Function

         ''' <summary>
         ''' Kept in step with the row type built by NewRow.
         ''' </summary>
         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(PAUSTSLBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return enumTableKind.P6
            End Get
         End Property
         ''' <summary>
         ''' Accessors cast _container to PAUSTSLBERTable; a row placed in any other table type
         ''' fails with InvalidCastException on first access.
         ''' </summary>
         Public Class PAUSTSLBERRow
            Inherits ObroFen.Data.ModelRow

            Sub New(table As PAUSTSLBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTSLBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTSLBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTSLBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTSLBERTable).REFPKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Integer accessor paired with IDXColumn's Integer type, as in the other row classes.
            ''' </summary>
            Public Property IDX As Integer
               Get
                  Return [Get](Of Integer)(DirectCast(_container, PAUSTSLBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  [Set](Of Integer)(DirectCast(_container, PAUSTSLBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTSLBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTSLBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTSLBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTSLBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTSLBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTSLBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTSLBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTSLBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Last accessor; its column is the last one added by AddColumns.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTSLBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTSLBERTable).VALUEDBColumn, value)
               End Set
            End Property
         End Class
      End Class
      ''' <summary>
      ''' Third table with the identical eight-column layout, under the name "PAUSTBETRAGBER" and
      ''' with PAUSTBETRAGBERRow as its row type.
      ''' </summary>
      Public Class PAUSTBETRAGBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' ReadOnly column fields, assignable only in the two constructors below.
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

         ''' <summary>
         ''' Parameterless constructor reached through Clone; keep its column list identical to the
         ''' parent constructor's.
         ''' </summary>
         Protected Sub New()
            MyBase.New("PAUSTBETRAGBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                 .IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' AddColumns runs only after every field is assigned, then InitClass follows.
            AddColumns()

            InitClass()
         End Sub

         ''' <summary>
         ''' Parent-attached constructor; the name "PAUSTBETRAGBER" matches the one passed by the
         ''' parameterless constructor.
         ''' </summary>
         Sub New(parentTable As BV_PAKSTBERTable)
            MyBase.New("PAUSTBETRAGBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                 .IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()

            InitClass()
         End Sub


         ''' <summary>
         ''' Clone starts from a parentless instance and returns whatever InitClone gives back.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PAUSTBETRAGBERTable())
         End Function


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
         ''' Copies RowIdentifier into PrimaryKeyColumn and returns the same row, so NewRow yields a
         ''' keyed row.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function

         ''' <summary>
         ''' Wraps a PAUSTBETRAGBERRow around this table and sends it through InitRow before
         ''' returning it.
         ''' </summary>
         Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New PAUSTBETRAGBERRow(Me))
         End Function

         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(PAUSTBETRAGBERRow)
            End Get
         End Property

         ''' <summary>
         ''' Reports enumTableKind.P6 like the other tables in this view.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
               Return enumTableKind.P6
            End Get
         End Property
         ''' <summary>
         ''' Accessors reach columns by casting _container to PAUSTBETRAGBERTable, so the row must
         ''' belong to that table type.
         ''' </summary>
         Public Class PAUSTBETRAGBERRow
            Inherits ObroFen.Data.ModelRow

            Sub New(table As PAUSTBETRAGBERTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).PKEYColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).REFPKEYColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).REFPKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Integer accessor matching IDXColumn; all other accessors here are String.
            ''' </summary>
            Public Property IDX As Integer
               Get
                  Return [Get](Of Integer)(DirectCast(_container, PAUSTBETRAGBERTable).IDXColumn)
               End Get
               Set(value As Integer)
                  [Set](Of Integer)(DirectCast(_container, PAUSTBETRAGBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).VALUEColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).VALUEFICColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).VALUEQMODEColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Final accessor; the properties mirror the column order set in AddColumns.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return [Get](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).VALUEDBColumn)
               End Get
               Set(value As String)
                  [Set](Of String)(DirectCast(_container, PAUSTBETRAGBERTable).VALUEDBColumn, value)
               End Set
            End Property
         End Class
      End Class
      Partial Public Class PAUSTKENSHBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ''' <summary>
         ''' Fourth table with the same eight ReadOnly column fields, registered under the name
         ''' "PAUSTKENSHBER".
         ''' </summary>
         Public ReadOnly PKEYColumn As ModelColumn(Of String)
         Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
         Public ReadOnly IDXColumn As ModelColumn(Of Integer)
         Public ReadOnly VALUEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
         Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
         Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
         Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

         ''' <summary>
         ''' Parameterless constructor used by Clone; its column setup mirrors the parent
         ''' constructor below.
         ''' </summary>
         Protected Sub New()
            MyBase.New("PAUSTKENSHBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                 .IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' Same order as the other tables: fields first, then AddColumns, then InitClass.
            AddColumns()

            InitClass()
         End Sub

         ''' <summary>
         ''' Parent-attached constructor using the same table name and column list as the
         ''' parameterless one.
         ''' </summary>
         Sub New(parentTable As BV_PAKSTBERTable)
            MyBase.New("PAUSTKENSHBER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                 .IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()

            InitClass()
         End Sub


         ''' <summary>
         ''' Copies are built through the parameterless constructor and completed by InitClone, as
         ''' in the other three tables.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PAUSTKENSHBERTable())
         End Function


      End Class


   End Class


End Namespace
