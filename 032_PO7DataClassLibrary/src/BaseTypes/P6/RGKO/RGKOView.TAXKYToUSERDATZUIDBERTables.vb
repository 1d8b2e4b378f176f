' Defines three child tables of the RGKO view: TAXKY, USERDATAENIDBER and USERDATZUIDBER. Each is
' a ModelTable that declares its columns as typed fields, registers them in a fixed order and
' creates typed row objects. Every constructor runs the base constructor, then AddColumns, then
' InitClass, so the column list is filled before the base initialisation. NewRow builds a row
' bound to its table and passes it through InitRow, which copies the row's identifier into the
' primary key column. Row properties read and write through the owning table's column fields, so a
' row's container must be the matching table type.
Imports ObroFen.Data
Imports ObroFen.Data.ModelHlp
Imports ObroFen.Data.ModelHlp.SheetModelHelper
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.P6.BER

Namespace BaseTypes.P6.RGKO
    Partial Public Class RGKOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class TAXKYTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Spalten"

            ''' <summary>
            ''' PKEY is the only column in this table flagged IsPKey; it starts as Nothing, and rows
            ''' made through NewRow get the row identifier written into the base's PrimaryKeyColumn.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column, so a row that was never assigned reads 0 here, while
            ''' every String column defaults to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region 'Spalten

#Region "Konstruktor"

            ''' <summary>
            ''' Protected and parameterless, so outside code cannot call it; Clone uses it to get an
            ''' empty table that is not attached to any RGKOTable parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TAXKY")

                ' The columns must be in Columns before InitClass runs, which is why AddColumns
                ' comes first in both constructors.
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' The usual entry point: the base constructor receives the table name TAXKY together
            ''' with the RGKOTable that owns this table.
            ''' </summary>
            Public Sub New(parentTable As RGKOTable)
                MyBase.New("TAXKY", parentTable)

                AddColumns()

                InitClass()
            End Sub

#End Region 'Konstruktor

#Region "Clone"

            ''' <summary>
            ''' A fresh, parentless TAXKYTable from the protected constructor is handed to
            ''' InitClone, and whatever InitClone returns becomes the clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TAXKYTable())
            End Function

#End Region 'Clone

#Region "Implementation"

            ''' <summary>
            ''' The order of these calls fixes column positions: PKEY first, then REFPKEY and IDX,
            ''' then the five VALUE columns. Reordering the calls reorders the table's columns.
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
            ''' Keys every new row with its RowIdentifier before any caller touches PKEY, and
            ''' returns the same row object it was given.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Passing Me binds the row to this table, which is what lets the row's typed
            ''' properties cast _container back to TAXKYTable.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TAXKYRow(Me))
            End Function

            ''' <summary>
            ''' Reports the concrete row class that NewRow creates, so callers working with the base
            ''' type can see which row type to expect.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TAXKYRow)
                End Get
            End Property

            ''' <summary>
            ''' The same kind is returned by all three tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.STD_RGKO
                End Get
            End Property

#End Region 'Implementation

#Region "Row"

            ''' <summary>
            ''' Typed view of one row: each property fetches the matching column field from the
            ''' owning table and delegates to the base Get and Set. The values live in the row's
            ''' base storage, not in fields of this class.
            ''' </summary>
            Public Class TAXKYRow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(table As TAXKYTable)
                    MyBase.New(table)
                End Sub

#Region "Spaltenzugriff"

                ''' <summary>
                ''' If the row's container is not a TAXKYTable, this DirectCast throws
                ''' InvalidCastException; the same holds for every accessor of this row.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, TAXKYTable).PKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, TAXKYTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, TAXKYTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, TAXKYTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed as Integer to match IDXColumn; a row whose IDX was never set returns the
                ''' column default 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, TAXKYTable).IDXColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, TAXKYTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, TAXKYTable).VALUEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, TAXKYTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, TAXKYTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, TAXKYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, TAXKYTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, TAXKYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, TAXKYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, TAXKYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, TAXKYTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, TAXKYTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region 'Spaltenzugriff

            End Class 'TAXKYRow

#End Region 'Row

        End Class 'TAXKYTable

        ''' <summary>
        ''' Follows the TAXKYTable pattern but adds a group of five ID columns ahead of the five
        ''' VALUE columns, giving thirteen columns in all. Unlike the other two tables, it is not
        ''' declared Partial.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Spalten"

            ''' <summary>
            ''' PKEY again carries the primary key flag; the ID and VALUE groups that follow each
            ''' use the same five suffixes: none, FIC, QMODE, INFOCONDPARAM and DB.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region 'Spalten

#Region "Konstruktor"

            ''' <summary>
            ''' Parameterless constructor used only by Clone; the resulting table has no RGKOTable
            ''' parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' The base constructor receives the name USERDATAENIDBER and the owning RGKOTable,
            ''' then the columns are registered before InitClass.
            ''' </summary>
            Public Sub New(parentTable As RGKOTable)
                MyBase.New("USERDATAENIDBER", parentTable)

                AddColumns()

                InitClass()
            End Sub

#End Region 'Konstruktor

#Region "Clone"

            ''' <summary>
            ''' The new instance must be a USERDATAENIDBERTable so that InitClone works on the same
            ''' column layout.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

#End Region 'Clone

#Region "Implementation"

            ''' <summary>
            ''' The ID columns are registered before the VALUE columns, so the VALUE group sits at
            ''' positions after the eighth column. Any code relying on column positions depends on
            ''' this order.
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
            ''' As in TAXKYTable, the row identifier becomes the primary key value, so a freshly
            ''' created row is never left with a Nothing key by this path.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row receives Me as its container; its accessors cast that container to
            ''' USERDATAENIDBERTable.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Shares STD_RGKO with the other tables of this view.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.STD_RGKO
                End Get
            End Property

#End Region 'Implementation

#Region "Row"

            ''' <summary>
            ''' Typed row for USERDATAENIDBERTable, with one property per registered column, each
            ''' backed by the base Get and Set.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

#Region "Spaltenzugriff"

                ''' <summary>
                ''' Throws InvalidCastException if the row was created for a different table type,
                ''' because of the DirectCast on _container.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The ID group mirrors the VALUE group one for one; each property maps to the
                ''' column field of the same name.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and its four companion columns use the same names as in TAXKYTable but are
                ''' distinct column objects owned by this table.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region 'Spaltenzugriff

            End Class 'USERDATAENIDBERRow

#End Region 'Row

        End Class 'USERDATAENIDBERTable

        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Spalten"

            ''' <summary>
            ''' Same thirteen-column layout as USERDATAENIDBERTable; the column objects are separate
            ''' instances, so a column field from one table cannot stand in for the other's.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region 'Spalten

#Region "Konstruktor"

            ''' <summary>
            ''' Used by Clone to build an empty, parentless instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' The base constructor receives the name USERDATZUIDBER and the parent RGKOTable, then
            ''' AddColumns runs before InitClass, as in the other tables.
            ''' </summary>
            Public Sub New(parentTable As RGKOTable)
                MyBase.New("USERDATZUIDBER", parentTable)

                AddColumns()

                InitClass()
            End Sub

#End Region 'Konstruktor

#Region "Clone"

            ''' <summary>
            ''' Clones start from an empty USERDATZUIDBERTable built by the protected constructor
            ''' and passed through InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function

#End Region 'Clone

#Region "Implementation"

            ''' <summary>
            ''' The registration order matches USERDATAENIDBERTable exactly: PKEY, REFPKEY and IDX,
            ''' then the ID group, then the VALUE group.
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
            ''' Copies the row identifier into the primary key column so each new row starts with a
            ''' key.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow always yields a USERDATZUIDBERRow bound to this table, after InitRow has set
            ''' its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in step with the row class that NewRow instantiates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Like the other two tables, this one reports STD_RGKO.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.STD_RGKO
                End Get
            End Property

#End Region 'Implementation

#Region "Row"

            Partial Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Only passes the owning table to the base ModelRow; the table is stored as the
                ''' row's container.
                ''' </summary>
                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

            End Class 'USERDATZUIDBERRow

#End Region 'Row

        End Class 'USERDATZUIDBERTable

    End Class 'RGKOView

End Namespace
