' Defines typed view tables nested in P5AKTEView, each a ModelTable whose columns are ReadOnly
' ModelColumn fields registered in a fixed order and read or written through a nested row class. A
' table is built either with no parent or under a P5AKTETable; both constructors create the column
' objects, call AddColumns and then InitClass. NewRow builds a row bound to its table and hands it
' to InitRow, which writes the row's RowIdentifier into the primary key column. Row properties
' reach their columns by casting the row's _container back to the owning table type. Clone builds
' a fresh table with no parent and carries over only Expressions and ExtendedProperties.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.PW.AKTE
    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class FEGRUCAPTIONIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Adds thirteen columns to Columns in the order of these calls: PKEY, REFPKEY and IDX
            ''' first, then ID with its FIC, QMODE, INFOCONDPARAM and DB companions, then VALUE with
            ''' the same five-column pattern.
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
            ''' Every row that NewRow builds passes through here: the row's own RowIdentifier is
            ''' written into PrimaryKeyColumn, so a new row has a key value before a caller fills
            ''' any other column. The same row is returned so NewRow can pass it straight back to
            ''' its caller.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Builds the typed row bound to this table and then runs InitRow on it; creating a
            ''' FEGRUCAPTIONIDBERRow directly with New skips the key assignment that InitRow
            ''' performs.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FEGRUCAPTIONIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow constructs; if the row class changes, both
            ''' places have to change together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FEGRUCAPTIONIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' ERFVIELZW1IDTable and ERFVIELZW2IDTable below report the same enumTableKind.View
            ''' value.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed row for FEGRUCAPTIONIDBERTable. Each property reads or writes one column
            ''' through the base Get and Set after casting _container to FEGRUCAPTIONIDBERTable to
            ''' reach the column field; CType throws InvalidCastException when the container is any
            ''' other type, so these properties only work on rows held by this table.
            ''' </summary>
            Public Class FEGRUCAPTIONIDBERRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' The parameter type restricts rows to a FEGRUCAPTIONIDBERTable, which matches the
                ''' cast that every property below performs.
                ''' </summary>
                Public Sub New(table As FEGRUCAPTIONIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' The cast runs on each access, so reading a property costs a type check
                        ' plus the base Get.
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the one Integer property of this row; every other property is String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ID opens a group of five string columns (ID, IDFIC, IDQMODE, IDINFOCONDPARAM,
                ''' IDDB) that the VALUE group further down mirrors name for name.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The VALUE group matches the ID group above suffix for suffix; ERFVIELZW1ID,
                ''' ERFVIELZW2ID and LANDSL carry only this group.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, FEGRUCAPTIONIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUCAPTIONIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Table named ERFVIELZW1ID with eight columns: PKEY, REFPKEY, the Integer IDX and the five
        ''' VALUE strings. The column fields are ReadOnly, so they can be assigned only inside a
        ''' constructor, which is why both constructors build every column in full.
        ''' </summary>
        Public Class ERFVIELZW1IDTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' The only column of this table created with IsPKey set.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Integer column; the other seven columns of this table are String.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form with no parent table; Clone builds its copy through it, so any
            ''' change here also changes what a clone looks like.
            ''' </summary>
            Protected Sub New()
                ' The table name handed to the base here is the same one the parent-linked
                ' constructor uses, so a clone keeps the name.
                MyBase.New("ERFVIELZW1ID")
                ' The With block sets IsPKey on the new column before it is stored in the field.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ' AddColumns reads the fields assigned just above; moving it earlier would pass
                ' Nothing to Columns.Add.
                AddColumns()
                ' InitClass is called only after all eight columns are registered.
                InitClass()
            End Sub

            ''' <summary>
            ''' Ties the table to a P5AKTETable parent through the base constructor; the column
            ''' setup repeats the parameterless form line for line, so a change to one column list
            ''' has to be made in both.
            ''' </summary>
            Public Sub New(parentTable As P5AKTETable)
                MyBase.New("ERFVIELZW1ID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a new ERFVIELZW1IDTable through the parameterless constructor, so the copy
            ''' gets its own column objects and no parent table, then passes this table's
            ''' Expressions and ExtendedProperties to CopyTo with the copy's collections as targets.
            ''' This method transfers nothing else, rows included.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New ERFVIELZW1IDTable()
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(result.ExtendedProperties)

                Return result
            End Function

            ''' <summary>
            ''' Adds the eight columns in their declaration order; each constructor calls it once,
            ''' after every column field is assigned.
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
            ''' Writes the row's RowIdentifier into PrimaryKeyColumn so each row from NewRow starts
            ''' with a key.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Callers receive the row typed as ModelRowBase and must cast it to ERFVIELZW1IDRow to
            ''' use the named properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFVIELZW1IDRow(Me))
            End Function

            ''' <summary>
            ''' Must match the class constructed in NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERFVIELZW1IDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Named accessors for ERFVIELZW1IDTable rows; each one casts _container to
            ''' ERFVIELZW1IDTable, which throws for a row held by any other table.
            ''' </summary>
            Public Class ERFVIELZW1IDRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As ERFVIELZW1IDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW1IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW1IDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW1IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW1IDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer, matching the ModelColumn(Of Integer) created for IDX.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, ERFVIELZW1IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, ERFVIELZW1IDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW1IDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW1IDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW1IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW1IDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW1IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW1IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW1IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW1IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW1IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW1IDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same eight columns and behaviour as ERFVIELZW1IDTable, differing only in the name
        ''' ERFVIELZW2ID passed to the base and in its own row class. The two classes share no code,
        ''' so a column change must be repeated in each.
        ''' </summary>
        Public Class ERFVIELZW2IDTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone; it creates the columns, registers them,
            ''' then calls InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ERFVIELZW2ID")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                ' Kept after AddColumns so the column set is complete when InitClass runs.
                InitClass()
            End Sub

            ''' <summary>
            ''' Parent-linked constructor; the column setup is repeated here because the ReadOnly
            ''' fields cannot be assigned from a shared helper method.
            ''' </summary>
            Public Sub New(parentTable As P5AKTETable)
                MyBase.New("ERFVIELZW2ID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the parameterless constructor, so it has no parent table; only
            ''' Expressions and ExtendedProperties are carried over.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New ERFVIELZW2IDTable()
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(result.ExtendedProperties)

                Return result
            End Function

            ''' <summary>
            ''' Same column order as ERFVIELZW1IDTable, so the two tables list their columns
            ''' identically.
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
            ''' Gives each new row a key taken from its own RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Returns the row after InitRow has set its key column.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFVIELZW2IDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERFVIELZW2IDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Accessors for ERFVIELZW2IDTable rows; the casts target ERFVIELZW2IDTable, not the
            ''' identically shaped ERFVIELZW1IDTable, so rows cannot move between the two.
            ''' </summary>
            Public Class ERFVIELZW2IDRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As ERFVIELZW2IDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW2IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW2IDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW2IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW2IDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The Integer column in this row; every other property is String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, ERFVIELZW2IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, ERFVIELZW2IDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW2IDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW2IDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW2IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW2IDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW2IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW2IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW2IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW2IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, ERFVIELZW2IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ERFVIELZW2IDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class LANDSLTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Created with IsPKey set in both constructors below; none of the other LANDSL columns
            ''' is flagged that way.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Integer column, like IDX in the other tables.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor for the table named LANDSL; Clone builds its copy through
            ''' it, so the copy has no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LANDSL")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ' AddColumns must follow the field assignments above, because it reads those
                ' fields.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Links LANDSL to a P5AKTETable parent; the column setup matches the parameterless
            ''' form and must be kept in step with it.
            ''' </summary>
            Public Sub New(parentTable As P5AKTETable)
                MyBase.New("LANDSL", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a LANDSLTable without a parent and carries over only Expressions and
            ''' ExtendedProperties, the same pattern as the other Clone methods in this file.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim result As ObroFen.Data.ModelTable = New LANDSLTable()
                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(result.ExtendedProperties)

                Return result
            End Function

        End Class

    End Class

End Namespace
