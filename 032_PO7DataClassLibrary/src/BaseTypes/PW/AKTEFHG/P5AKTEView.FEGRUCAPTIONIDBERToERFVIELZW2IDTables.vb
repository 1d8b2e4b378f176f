' Defines typed table views nested in P5AKTEView, one per list: FEGRUCAPTIONIDBER, ERFVIELZW1ID,
' ERFVIELZW2ID and LANDSL, each a ModelTable holding PKEY, REFPKEY and IDX plus a group of
' VALUE-prefixed string columns. FEGRUCAPTIONIDBER also has an ID-prefixed group that mirrors the
' VALUE group. A table's constructor creates its typed ModelColumn fields, AddColumns registers
' them in the base Columns collection, and InitClass runs last. NewRow builds the matching nested
' row class and passes it through InitRow, which copies the row's RowIdentifier into the primary
' key column. Each row property casts the row's _container back to its own table type to find the
' column, so a row works only while it belongs to that table.
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHG

#Region " View Definitions for P5AKTE "

   Partial Public Class P5AKTEView
      Inherits ObroFen.Data.Specialized.ModelView

#Region " Table Definitions for P5AKTE "

#Region " FEGRUCAPTIONIDBER "
      Partial Public Class FEGRUCAPTIONIDBERTable
         Inherits ObroFen.Data.Specialized.ModelTable



         ''' <summary>
         ''' Registers thirteen column fields with the base Columns collection in a fixed order:
         ''' PKEY, REFPKEY and IDX first, then the five ID-prefixed columns, then the five
         ''' VALUE-prefixed columns that mirror them. Each Add receives the field's current
         ''' reference, so this must run only after the fields have been assigned. If it ran
         ''' earlier, Nothing would be added in place of a column.
         ''' </summary>
         Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(IDColumn)
            MyBase.Columns.Add(IDFICColumn)
            MyBase.Columns.Add(IDQMODEColumn)
            MyBase.Columns.Add(IDINFOCONDPARAMColumn)
            MyBase.Columns.Add(IDDBColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
         End Sub


         ''' <summary>
         ''' Gives every row created through NewRow a key before any caller touches it. The row's
         ''' own RowIdentifier is written into whichever column the base class reports as
         ''' PrimaryKeyColumn. The same row object is returned, so InitRow can be used inline as
         ''' NewRow does.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function


         ''' <summary>
         ''' Always routes construction through InitRow, so the caller gets a FEGRUCAPTIONIDBERRow
         ''' bound to this table with its key already filled in. The result is typed as
         ''' ModelRowBase, so callers must cast it to reach PKEY, VALUE and the other typed
         ''' properties.
         ''' </summary>
         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New FEGRUCAPTIONIDBERRow(Me))
         End Function


         ''' <summary>
         ''' Must name the same class that NewRow constructs. Code that works from the row type
         ''' rather than an instance would otherwise see a different shape than the rows actually
         ''' produced.
         ''' </summary>
         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(FEGRUCAPTIONIDBERTable.FEGRUCAPTIONIDBERRow)
            End Get
         End Property


         ''' <summary>
         ''' Marks this table as a View kind, the same value the two ERFVIELZW tables below return.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.View
            End Get
         End Property


         ''' <summary>
         ''' Typed accessor over a generic ModelRow; it holds no state of its own. Every property
         ''' casts _container to FEGRUCAPTIONIDBERTable to find its column object and then delegates
         ''' to the base Get or Set. The cast throws InvalidCastException if the container is any
         ''' other table type. This constructor accepts only this table, so rows built here satisfy
         ''' it.
         ''' </summary>
         Public Class FEGRUCAPTIONIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As FEGRUCAPTIONIDBERTable)
               MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY holds the value InitRow copied from RowIdentifier when the row came from
            ''' NewRow. Setting it replaces that value, and nothing in this class checks for
            ''' duplicates among rows.
            ''' </summary>
            Public Property PKEY As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).PKEYColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).PKEYColumn, Value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).REFPKEYColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).REFPKEYColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' IDX is the only Integer column in this row, so it is read and written with Get(Of
            ''' Integer) and Set(Of Integer); every other property goes through the String
            ''' overloads.
            ''' </summary>
            Public Property IDX As Integer
               Get
                  Return Me.Get(Of Integer)(CType(_container, FEGRUCAPTIONIDBERTable).IDXColumn)
               End Get
               Set(ByVal Value As Integer)
                  Me.Set(Of Integer)(CType(_container, FEGRUCAPTIONIDBERTable).IDXColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' The five ID-prefixed properties follow the same pattern as the VALUE-prefixed ones
            ''' below, one pair per suffix (none, FIC, QMODE, INFOCONDPARAM, DB). Each reads its own
            ''' column object, so renaming or reordering one group leaves the other untouched.
            ''' </summary>
            Public Property ID As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).IDColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).IDColumn, Value)
               End Set
            End Property

            Public Property IDFIC As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).IDFICColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).IDFICColumn, Value)
               End Set
            End Property

            Public Property IDQMODE As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).IDQMODEColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).IDQMODEColumn, Value)
               End Set
            End Property

            Public Property IDINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).IDINFOCONDPARAMColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).IDINFOCONDPARAMColumn, Value)
               End Set
            End Property

            Public Property IDDB As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).IDDBColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).IDDBColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' The setter parameter is named newValue rather than Value, but it behaves exactly
            ''' like the other setters: the argument is passed straight to Set(Of String) on
            ''' VALUEColumn.
            ''' </summary>
            Public Property VALUE As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).VALUEColumn)
               End Get
               Set(ByVal newValue As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).VALUEColumn, newValue)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).VALUEFICColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).VALUEFICColumn, Value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).VALUEQMODEColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).VALUEQMODEColumn, Value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).VALUEINFOCONDPARAMColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' Last column of the row, matching the last Add in AddColumns. A new column needs a
            ''' field, an Add call and a property like this one, or the property would have no
            ''' registered column to read.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return Me.Get(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).VALUEDBColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, FEGRUCAPTIONIDBERTable).VALUEDBColumn, Value)
               End Set
            End Property

         End Class


      End Class

#End Region

#Region " ERFVIELZW1ID "
      ''' <summary>
      ''' Same design as the table above but without the ID-prefixed group: eight columns made of
      ''' the key trio and the five VALUE-prefixed strings. Here the column fields and both
      ''' constructors are written out in this class.
      ''' </summary>
      Public Class ERFVIELZW1IDTable
         Inherits ObroFen.Data.Specialized.ModelTable


         ''' <summary>
         ''' ReadOnly fields can be assigned only inside a constructor, which is why both
         ''' constructors below repeat the full set of column creations instead of sharing a helper
         ''' method.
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
         ''' Parameterless constructor that passes only the table name "ERFVIELZW1ID" to the base,
         ''' with no parent table. Being Protected, it can be reached from Clone but not from
         ''' outside code.
         ''' </summary>
         Protected Sub New()
            MyBase.New("ERFVIELZW1ID")

            ' Only PKEY carries IsPKey = True. IDX defaults to 0 and every string column defaults
            ' to Nothing, so an untouched row reads back 0 and Nothing for those.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            ' Columns are registered first so that InitClass runs on a table whose Columns
            ' collection is already complete; swapping the two calls would run it on an empty
            ' collection.
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Public constructor that attaches this table to a P5AKTETable parent. Apart from that
         ''' extra base argument, it builds exactly the same columns as the protected constructor.
         ''' </summary>
         Public Sub New(parentTable As P5AKTETable)
            MyBase.New("ERFVIELZW1ID", parentTable)

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
         End Sub


         ''' <summary>
         ''' Builds a fresh table through the parameterless constructor, so the copy has new column
         ''' objects and no parent. It then copies only the Expressions and ExtendedProperties
         ''' collections into it; no rows are copied by this method.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ERFVIELZW1IDTable
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
         End Function


         ''' <summary>
         ''' Same order as the fields are declared: keys, then IDX, then the VALUE group. Any code
         ''' that addresses columns by position depends on this order staying stable.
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
         ''' Copies each new row's RowIdentifier into the primary key column. PKEY is the column
         ''' built here with IsPKey set.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function


         ''' <summary>
         ''' Wraps a new ERFVIELZW1IDRow bound to this table in InitRow, so the returned row already
         ''' carries its key.
         ''' </summary>
         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New ERFVIELZW1IDRow(Me))
         End Function


         ''' <summary>
         ''' Has to stay in step with the class built by NewRow above.
         ''' </summary>
         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(ERFVIELZW1IDTable.ERFVIELZW1IDRow)
            End Get
         End Property


         ''' <summary>
         ''' Reports this list as a View kind, like the other tables in this file that override
         ''' TableKind.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.View
            End Get
         End Property


         ''' <summary>
         ''' Each property casts _container to ERFVIELZW1IDTable. A row created by the other
         ''' ERFVIELZW table has an identical layout but would fail this cast with
         ''' InvalidCastException, because the two table classes are unrelated types.
         ''' </summary>
         Public Class ERFVIELZW1IDRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As ERFVIELZW1IDTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW1IDTable).PKEYColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW1IDTable).PKEYColumn, Value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW1IDTable).REFPKEYColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW1IDTable).REFPKEYColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' Integer column; its default of 0, set when the column was created, is what an unset
            ''' row returns.
            ''' </summary>
            Public Property IDX As Integer
               Get
                  Return Me.Get(Of Integer)(CType(_container, ERFVIELZW1IDTable).IDXColumn)
               End Get
               Set(ByVal Value As Integer)
                  Me.Set(Of Integer)(CType(_container, ERFVIELZW1IDTable).IDXColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' Named newValue like the matching setter in the first table; the behaviour is the
            ''' same as the other setters.
            ''' </summary>
            Public Property VALUE As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW1IDTable).VALUEColumn)
               End Get
               Set(ByVal newValue As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW1IDTable).VALUEColumn, newValue)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW1IDTable).VALUEFICColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW1IDTable).VALUEFICColumn, Value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW1IDTable).VALUEQMODEColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW1IDTable).VALUEQMODEColumn, Value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW1IDTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW1IDTable).VALUEINFOCONDPARAMColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' VALUEDB closes the row, in the same position as the last Add in AddColumns.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW1IDTable).VALUEDBColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW1IDTable).VALUEDBColumn, Value)
               End Set
            End Property

         End Class


      End Class

#End Region

#Region " ERFVIELZW2ID "
      ''' <summary>
      ''' Same layout as ERFVIELZW1IDTable, column for column. The table name passed to the base
      ''' constructor is "ERFVIELZW2ID", and the table and row types are distinct, so rows cannot
      ''' move between the two tables.
      ''' </summary>
      Public Class ERFVIELZW2IDTable
         Inherits ObroFen.Data.Specialized.ModelTable


         ''' <summary>
         ''' Eight ReadOnly column fields, declared in the same order that AddColumns registers
         ''' them.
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
         ''' Parameterless constructor used by Clone. It produces a table named "ERFVIELZW2ID" with
         ''' no parent table.
         ''' </summary>
         Protected Sub New()
            MyBase.New("ERFVIELZW2ID")

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            ' AddColumns must follow the field assignments above, and InitClass must follow
            ' AddColumns, for the same reasons as in the ERFVIELZW1ID table.
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' The parent P5AKTETable is handed to the base constructor together with the name. The
         ''' columns are built exactly as in the parameterless constructor.
         ''' </summary>
         Public Sub New(parentTable As P5AKTETable)
            MyBase.New("ERFVIELZW2ID", parentTable)

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
         End Sub


         ''' <summary>
         ''' The clone gets new column objects, the copied Expressions and ExtendedProperties, and
         ''' no parent. Rows are not carried over by this method.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ERFVIELZW2IDTable
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
         End Function


         ''' <summary>
         ''' Registration order: PKEY, REFPKEY, IDX, then the five VALUE-prefixed columns.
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
         ''' A new row is keyed from its own RowIdentifier before being handed back to NewRow.
         ''' </summary>
         Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
         End Function


         ''' <summary>
         ''' Returns an ERFVIELZW2IDRow already keyed by InitRow; callers cast it from ModelRowBase.
         ''' </summary>
         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New ERFVIELZW2IDRow(Me))
         End Function


         Public Overrides ReadOnly Property RowType As Type
            Get
               Return GetType(ERFVIELZW2IDTable.ERFVIELZW2IDRow)
            End Get
         End Property


         Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
               Return PatConstants.enumTableKind.View
            End Get
         End Property


         ''' <summary>
         ''' Typed accessor whose every property resolves its column by casting _container to
         ''' ERFVIELZW2IDTable and then calling the base Get or Set.
         ''' </summary>
         Public Class ERFVIELZW2IDRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As ERFVIELZW2IDTable)
               MyBase.New(table)
            End Sub

            Public Property PKEY As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW2IDTable).PKEYColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW2IDTable).PKEYColumn, Value)
               End Set
            End Property

            Public Property REFPKEY As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW2IDTable).REFPKEYColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW2IDTable).REFPKEYColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' Read and written as Integer; it falls back to the column default of 0 when unset.
            ''' </summary>
            Public Property IDX As Integer
               Get
                  Return Me.Get(Of Integer)(CType(_container, ERFVIELZW2IDTable).IDXColumn)
               End Get
               Set(ByVal Value As Integer)
                  Me.Set(Of Integer)(CType(_container, ERFVIELZW2IDTable).IDXColumn, Value)
               End Set
            End Property

            Public Property VALUE As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW2IDTable).VALUEColumn)
               End Get
               Set(ByVal newValue As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW2IDTable).VALUEColumn, newValue)
               End Set
            End Property

            Public Property VALUEFIC As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW2IDTable).VALUEFICColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW2IDTable).VALUEFICColumn, Value)
               End Set
            End Property

            Public Property VALUEQMODE As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW2IDTable).VALUEQMODEColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW2IDTable).VALUEQMODEColumn, Value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW2IDTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW2IDTable).VALUEINFOCONDPARAMColumn, Value)
               End Set
            End Property

            ''' <summary>
            ''' Final VALUEDB accessor, mirroring the last registered column.
            ''' </summary>
            Public Property VALUEDB As String
               Get
                  Return Me.Get(Of String)(CType(_container, ERFVIELZW2IDTable).VALUEDBColumn)
               End Get
               Set(ByVal Value As String)
                  Me.Set(Of String)(CType(_container, ERFVIELZW2IDTable).VALUEDBColumn, Value)
               End Set
            End Property

         End Class


      End Class

#End Region

#Region " LANDSL "
      Partial Public Class LANDSLTable
         Inherits ObroFen.Data.Specialized.ModelTable


         ''' <summary>
         ''' LANDSL uses the same eight-column layout as the ERFVIELZW tables: the key trio plus the
         ''' VALUE-prefixed strings, with PKEY as the primary key.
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
         ''' Parameterless constructor that builds a parentless table named "LANDSL". Clone below
         ''' creates its copy through it.
         ''' </summary>
         Protected Sub New()
            MyBase.New("LANDSL")

            ' Column defaults match the other tables: Nothing for strings and 0 for IDX, and only
            ' PKEY is flagged as the primary key.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            ' Registration and InitClass follow the field assignments, in that order, because
            ' AddColumns reads the fields just set.
            AddColumns()
            InitClass()
         End Sub

         ''' <summary>
         ''' Attaches the table to its P5AKTETable parent; the column construction is the same as in
         ''' the parameterless constructor.
         ''' </summary>
         Public Sub New(parentTable As P5AKTETable)
            MyBase.New("LANDSL", parentTable)

            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            ' Columns must be registered before InitClass runs, exactly as in the parameterless
            ' constructor.
            AddColumns()
            InitClass()
         End Sub


         ''' <summary>
         ''' Creates a new parentless LANDSLTable and copies only Expressions and ExtendedProperties
         ''' into it; no rows are copied by this method.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New LANDSLTable
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
         End Function


      End Class

#End Region


#End Region

   End Class

#End Region

End Namespace
