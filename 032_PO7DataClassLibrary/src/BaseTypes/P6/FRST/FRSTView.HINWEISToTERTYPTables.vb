' Defines the typed in-memory tables nested under FRSTView that hold keyed, indexed string
' entries, each pairing a column schema with a row class whose properties read and write those
' columns. Each table builds its ModelColumn fields first, registers them with the base Columns
' collection in declaration order, then calls InitClass. Rows come from NewRow, which constructs
' the typed row and passes it through InitRow so that the primary-key column already holds the
' row's RowIdentifier. Row properties reach their column by casting the row's container back to
' the owning table type, so a row's accessors only work against the table class that declares
' those column fields. Clone goes through the parameterless constructor and hands the fresh table
' to the base InitClone.
Option Strict Off
Option Explicit On

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Extensions
Imports PatConstants
Imports System.ComponentModel

Namespace BaseTypes.P6.FRST


    Partial Public Class FRSTView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Table named HINWEIS with eight columns: a key, a reference key, an integer index and
        ''' five string columns sharing the VALUE prefix. TERTYPTable below declares the same set
        ''' and TERSTATable adds VALUE1, but the classes share no code, so a schema change made here
        ''' is not picked up by the others.
        ''' </summary>
        Public Class HINWEISTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEYColumn is the only column in this table with IsPKey set. InitRow writes into the
            ''' base PrimaryKeyColumn rather than into this field directly, so the flag is what
            ''' links the two.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Plain string column; nothing in this table checks its contents against any other
            ''' table or value.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' IDX is the only non-string column. Its second constructor argument is 0 where every
            ''' string column passes Nothing, and the IDX row property reads and writes it as
            ''' Integer.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Protected and parameterless, so outside code cannot call it; Clone uses it to build
            ''' an empty copy without passing a parent table to the base constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("HINWEIS")
                ' The column fields are already created at this point because VB runs instance
                ' field initializers after MyBase.New and before the rest of the constructor body.
                ' Registering here, ahead of InitClass, means the full column set is in Columns by
                ' the time InitClass is called.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public entry point that ties the table to its FRSTTable parent through the base
            ''' constructor, then performs the same column registration and InitClass call as the
            ''' parameterless constructor.
            ''' </summary>
            Public Sub New(parentTable As FRSTTable)
                MyBase.New("HINWEIS", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built by the protected constructor, so it gets its own new column
            ''' instances and no parent argument; what state InitClone then transfers into it is
            ''' decided by the base class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New HINWEISTable())
            End Function

            ''' <summary>
            ''' Each column field is added exactly once, in declaration order, and that order
            ''' becomes the table's column order in the base Columns collection. A column declared
            ''' as a field but left out of this list would still be reachable through its row
            ''' property, yet would not be part of Columns.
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
            ''' Called by NewRow for every new row. The CType to ModelRowBase throws
            ''' InvalidCastException for a row that is not a ModelRowBase. Otherwise the row's
            ''' RowIdentifier is copied into the primary-key column, so a row whose RowIdentifier is
            ''' "r1" starts with "r1" as its key, and the caller never has to set PKEY by hand.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Constructs the typed row against this table and routes it through InitRow before
            ''' returning it. InitRow's ModelRow result is returned as ModelRowBase without an
            ''' explicit cast, which Option Strict Off allows.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New HINWEISRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow instantiates; if the row class is renamed or
            ''' replaced, both places change together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(HINWEISRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the enum value 2 by casting the integer literal; each of the three complete
            ''' table classes here returns that same value.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return CType(2, enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Typed row for HINWEISTable. Each property hands the column object itself, not a
            ''' column name, to the base Get or Set, so renaming the column string on the table does
            ''' not break these accessors.
            ''' </summary>
            Public Class HINWEISRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As HINWEISTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' DirectCast throws InvalidCastException unless _container is a
                        ' HINWEISTable; the cast is what lets the getter reach the table's
                        ' PKEYColumn field.
                        Return Me.Get(Of String)(DirectCast(_container, HINWEISTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, HINWEISTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, HINWEISTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, HINWEISTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Uses Integer as the type argument on both Get and Set, matching the
                ''' ModelColumn(Of Integer) declared for IDX on the table; the other properties all
                ''' use String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, HINWEISTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, HINWEISTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, HINWEISTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, HINWEISTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, HINWEISTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, HINWEISTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, HINWEISTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, HINWEISTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, HINWEISTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, HINWEISTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, HINWEISTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, HINWEISTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class


        ''' <summary>
        ''' Same constructors, row creation and key handling as HINWEISTable under the name TERSTA,
        ''' with one extra column, VALUE1, added at the end.
        ''' </summary>
        Public Class TERSTATable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Present only in this table, not in HINWEISTable or TERTYPTable. It is registered
            ''' last in AddColumns and exposed through the VALUE1 row property.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Same protected, parent-less construction path as the other tables, used only by
            ''' Clone below.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TERSTA")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As FRSTTable)
                MyBase.New("TERSTA", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a TERSTATable built through the parameterless constructor, so the clone
            ''' carries VALUE1 along with the other columns.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TERSTATable())
            End Function

            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
                ' Registered after VALUEDB, which makes VALUE1 the ninth and last column in this
                ' table's Columns order.
                MyBase.Columns.Add(VALUE1Column)
            End Sub

            ''' <summary>
            ''' Same key seeding as HINWEISTable: the row's RowIdentifier becomes its primary-key
            ''' value before NewRow hands the row out.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a TERSTARow, which matches the type reported by RowType below.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TERSTARow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TERSTARow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Same enum value 2 as the other tables.
                    Return CType(2, enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Row accessors for TERSTATable; each one casts _container to TERSTATable, so these
            ''' properties only work for rows whose container is that table type.
            ''' </summary>
            Public Class TERSTARow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As TERSTATable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Throws InvalidCastException when _container is not a TERSTATable.
                        Return Me.Get(Of String)(DirectCast(_container, TERSTATable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERSTATable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERSTATable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERSTATable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, TERSTATable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, TERSTATable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERSTATable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERSTATable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERSTATable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERSTATable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERSTATable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERSTATable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERSTATable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERSTATable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERSTATable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERSTATable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1 As String
                    Get
                        ' Reads the VALUE1 column, which only TERSTATable declares; there is no
                        ' matching property on the HINWEIS or TERTYP rows.
                        Return Me.Get(Of String)(DirectCast(_container, TERSTATable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERSTATable).VALUE1Column, value)
                    End Set
                End Property
            End Class
        End Class


        ''' <summary>
        ''' Column set and behaviour identical to HINWEISTable under the name TERTYP. The two
        ''' classes share no code, so a change made to one does not reach the other.
        ''' </summary>
        Public Class TERTYPTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Protected, parent-less constructor, reached only through Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TERTYP")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As FRSTTable)
                MyBase.New("TERTYP", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Returns an empty TERTYPTable built by the protected constructor, passed to
                ' InitClone.
                Return InitClone(New TERTYPTable())
            End Function

            ''' <summary>
            ''' Same eight columns in the same order as HINWEISTable's AddColumns.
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
            ''' Seeds the primary-key column with the row's RowIdentifier, as in the other tables.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Builds a TERTYPRow and routes it through InitRow before returning it.
                Return InitRow(New TERTYPRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TERTYPRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Same enum value 2 as the other tables.
                    Return CType(2, enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Row accessors for TERTYPTable, each casting _container to TERTYPTable to reach the
            ''' column field.
            ''' </summary>
            Public Class TERTYPRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As TERTYPTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Throws InvalidCastException when _container is not a TERTYPTable.
                        Return Me.Get(Of String)(DirectCast(_container, TERTYPTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERTYPTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERTYPTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERTYPTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, TERTYPTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, TERTYPTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERTYPTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERTYPTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERTYPTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERTYPTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERTYPTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERTYPTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERTYPTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERTYPTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, TERTYPTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, TERTYPTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class


        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Keeps the PKEY, REFPKEY and IDX columns of the other tables but carries two
            ''' five-column groups, one prefixed ID and one prefixed VALUE, each with the same FIC,
            ''' QMODE, INFOCONDPARAM and DB suffixes.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' Start of the ID group; these five columns mirror the VALUE group below, suffix for
            ''' suffix.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Start of the VALUE group, with the same five names as the VALUE columns in
            ''' HINWEISTable and TERTYPTable.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Follows the same order as the other tables' constructors, calling AddColumns and
            ''' then InitClass, and likewise passes no parent table to the base constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

        End Class
    End Class
End Namespace
