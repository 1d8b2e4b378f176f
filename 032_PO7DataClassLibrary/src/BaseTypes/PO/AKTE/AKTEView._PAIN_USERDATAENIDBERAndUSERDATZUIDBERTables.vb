' Defines typed table and row classes, nested in AKTEView, for three child tables: two share one
' thirteen-column layout and the third has eight columns. Each table constructor creates its
' ModelColumn objects, registers them with Columns through AddColumns, then calls InitClass. The
' public constructor attaches the table to a parent table. The protected parameterless one is what
' Clone uses. For the two user-data tables, NewRow wraps a new typed row in InitRow, which stores
' the row's RowIdentifier in the primary-key column, and RowType reports that same row class.
Option Explicit On
Option Infer Off
Option Strict On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.AKTE
    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "_PAIN_PAINST01 Tabelle"

        Partial Public Class _PAIN_USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Protected, so outside code cannot build this table without a parent; Clone is the
            ''' caller shown here, and the table it produces passes no parent to the base
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                ' Passes the same table name as the parent-bound constructor, so a clone and the
                ' table it came from carry the same name.
                MyBase.New("_PAIN_USERDATAENIDBER")

                ' PKEY is the only column of this table created with IsPKey set; InitRow later
                ' writes each new row's RowIdentifier into the base table's PrimaryKeyColumn.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                ' IDX is the only Integer column; every other column here holds String, so the
                ' matching row property returns a value type that cannot be Nothing.
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' The column objects must exist before this call because AddColumns adds whatever
                ' the fields hold at that moment; moving it above the assignments would pass
                ' Nothing to Columns.Add thirteen times.
                AddColumns()
                ' InitClass runs only after the whole column list is registered, so any setup it
                ' performs sees all thirteen columns.
                InitClass()
            End Sub

            ''' <summary>
            ''' Public entry point that attaches this table beneath a _PAIN_PAINTable; it repeats
            ''' the column setup of the protected constructor so both paths yield the same layout.
            ''' </summary>
            Public Sub New(parentTable As _PAIN_PAINTable)
                MyBase.New("_PAIN_USERDATAENIDBER", parentTable)

                ' Any change to a column here must be made in the protected constructor as well,
                ' otherwise a table produced by Clone would differ in layout from the table it was
                ' cloned from.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' Same sequence as the protected constructor: create columns, register them, then
                ' run InitClass.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy with the protected parameterless constructor, so the copy owns new
            ''' ModelColumn objects of its own and is not bound to a parent table; InitClone
            ''' receives that fresh instance and its result is what callers get back.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _PAIN_USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Registers the thirteen column fields in a fixed order: PKEY, REFPKEY, IDX, the five
            ''' ID columns, then the five VALUE columns. If Columns keeps insertion order, position
            ''' 0 is PKEY, position 2 is IDX and position 12 is VALUEDB.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Called by NewRow on each freshly constructed row; a row created through NewRow
            ''' therefore starts with its primary-key column already holding its RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Indexes the row by column object rather than by name, so the assignment follows
                ' whichever column the base reports as PrimaryKeyColumn.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Constructs a typed row bound to this table and passes it through InitRow before
            ''' returning it; callers receive it as ModelRowBase and need a cast to
            ''' _PAIN_USERDATAENIDBERRow to use the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _PAIN_USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow instantiates; if the row class is renamed or
            ''' replaced, both places have to change together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(_PAIN_USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Fixed value, the same whether the table was built with or without a parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ModelTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for _PAIN_USERDATAENIDBERTable; it declares no fields, and every property
            ''' reads or writes through the column objects of the table held in _container.
            ''' </summary>
            Public Class _PAIN_USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The parameter type limits construction to this table type, which matches the
                ''' cast each property applies to _container.
                ''' </summary>
                Public Sub New(table As _PAIN_USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Every property follows one pattern: cast _container to the owning table to reach
                ''' its column field, then hand that column to Get or Set. With Option Strict On the
                ''' cast must be explicit, and DirectCast throws InvalidCastException if the
                ''' container is of any other type.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).PKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        ' Writing PKEY replaces the RowIdentifier value that InitRow stored there
                        ' for rows made through NewRow.
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).PKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).REFPKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                ''' <summary>
                ''' Reads and writes through the Integer column, so the value arrives and leaves as
                ''' Integer with no string conversion in this code.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDXColumn, ModelColumn(Of Integer)))
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDXColumn, ModelColumn(Of Integer)), value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDFICColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDFICColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDQMODEColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDQMODEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDDBColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDDBColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEFICColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEDBColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same thirteen columns, constructors and row pattern as _PAIN_USERDATAENIDBERTable, under
        ''' the table name _PAIN_USERDATZUIDBER. Its column fields are declared here as ReadOnly, so
        ''' only a constructor may assign them; that is why both constructors set them directly
        ''' instead of calling a shared helper.
        ''' </summary>
        Public Class _PAIN_USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            '''   Primary-Key in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Foreign-Key zu Parent-table in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Index des Eintrages in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            '''    in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String)
            ''' <summary>
            '''    in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            ''' <summary>
            '''    in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            ''' <summary>
            '''    in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            '''    in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Wert in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Wert in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Wert in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Wert in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Wert in Tabelle _PAIN_USERDATZUIDBER 
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Protected parameterless constructor reached from Clone; it builds an unparented
            ''' table with the same columns as the public constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_PAIN_USERDATZUIDBER")

                ' These ReadOnly fields can be assigned only inside a constructor, so this block
                ' appears in both constructors; keep the two copies identical.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' All column objects exist at this point, so AddColumns registers real instances
                ' and InitClass then runs against the complete list.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table under a _PAIN_PAINTable, the same parent type used by
            ''' _PAIN_USERDATAENIDBERTable.
            ''' </summary>
            Public Sub New(parentTable As _PAIN_PAINTable)
                MyBase.New("_PAIN_USERDATZUIDBER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Goes through the protected constructor, so the copy gets fresh column objects and no
            ''' parent before InitClone handles it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New _PAIN_USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' Same thirteen columns in the same order as in _PAIN_USERDATAENIDBERTable, so
            ''' positional access gives the same column in both tables, for example position 8 is
            ''' VALUE in each.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Stores the new row's RowIdentifier in PrimaryKeyColumn; NewRow is the caller shown
            ''' here.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Returns a typed row that InitRow has already keyed; callers must cast the
            ''' ModelRowBase result to _PAIN_USERDATZUIDBERRow to reach the properties PKEY through
            ''' VALUEDB.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _PAIN_USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Kept in step with the class that NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(_PAIN_USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Same constant as the sibling tables; nothing in this class varies it by constructor.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ModelTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties look up their columns through the
            ''' _PAIN_USERDATZUIDBERTable in _container on every access, so a row reads the column
            ''' objects of the table that holds it.
            ''' </summary>
            Public Class _PAIN_USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Only a _PAIN_USERDATZUIDBERTable can be passed, matching the cast that each
                ''' property applies to _container.
                ''' </summary>
                Public Sub New(table As _PAIN_USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Getter and setter both cast _container to _PAIN_USERDATZUIDBERTable; a container
                ''' of any other type would make DirectCast throw InvalidCastException here.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).PKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).PKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).REFPKEYColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer-typed like IDX in the sibling row; assigning Nothing from VB code stores
                ''' 0, because an Integer cannot hold Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDXColumn, ModelColumn(Of Integer)))
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDXColumn, ModelColumn(Of Integer)), value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDFICColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDFICColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDQMODEColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDQMODEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDDBColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDDBColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEFICColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                    End Set
                End Property
                ''' <summary>
                ''' Last of the thirteen properties; each one maps to a single column field of the
                ''' table, in the same order that AddColumns registers them.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEDBColumn, ModelColumn(Of String)))
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class _PAIN_LINEFEEDTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            '''   Primary-Key in Tabelle _PAIN_LINEFEED 
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Foreign-Key zu Parent-table in Tabelle _PAIN_LINEFEED 
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Index des Eintrages in Tabelle _PAIN_LINEFEED 
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            '''   Wert in Tabelle _PAIN_LINEFEED 
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Wert in Tabelle _PAIN_LINEFEED 
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Wert in Tabelle _PAIN_LINEFEED 
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Wert in Tabelle _PAIN_LINEFEED 
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            '''   Wert in Tabelle _PAIN_LINEFEED 
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Builds only eight columns: the key, REFPKEY, IDX and the five VALUE columns, without
            ''' the ID group found in the two user-data tables.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_PAIN_LINEFEED")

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
            ''' Unlike the two user-data tables, this table is attached to a _PAIN_PAINST01Table
            ''' rather than a _PAIN_PAINTable.
            ''' </summary>
            Public Sub New(parentTable As _PAIN_PAINST01Table)
                MyBase.New("_PAIN_LINEFEED", parentTable)

                ' The eight fields are ReadOnly, so this block and the one in the protected
                ' constructor must stay identical for a clone to match its source.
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

                ' Called only after all eight column fields are assigned, the same sequence the
                ' other tables follow before InitClass.
                AddColumns()
                InitClass()
            End Sub

        End Class

#End Region

    End Class
End Namespace
