' Defines typed tables and their typed rows, nested in RENNETOView, each holding keyed, indexed
' string values under its own table name. A table passes its name, and optionally a parent
' RENNETOTable, to the base ModelTable. It then registers its column objects in a fixed order and
' calls InitClass. NewRow builds a row bound to the table and runs it through InitRow, which seeds
' the primary-key column from the row's RowIdentifier. Row properties cast the row's _container
' back to the owning table type to reach that table's column objects, so each row class is tied to
' one table class.
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RENNETO

    Partial Public Class RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class WBELASTENUIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Hands the name WBELASTENUID and the parent to the base, then calls AddColumns before
            ''' InitClass, so every column is already in Columns when InitClass runs.
            ''' </summary>
            Public Sub New(parentTable As RENNETOTable)
                MyBase.New("WBELASTENUID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is built through the parameterless constructor, so it starts without the
            ''' parent RENNETOTable that this constructor takes.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New WBELASTENUIDTable())
            End Function

            ''' <summary>
            ''' Columns ends up in this order, PKEY first and VALUE1 last; adding or moving a line
            ''' here changes the column order of every instance.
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Stores the row's RowIdentifier in the base PrimaryKeyColumn, so a row from
                ' NewRow already has a key before the caller sees it, rather than being left at
                ' its column default.
                result(PrimaryKeyColumn) = result.RowIdentifier

                ' Returns the same instance it was given, which is why NewRow's result is still
                ' the typed row.
                Return result

            End Function

            ''' <summary>
            ''' The object returned is a WBELASTENUIDRow even though the declared type is
            ''' ModelRowBase, because InitRow hands back its argument unchanged.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New WBELASTENUIDRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class NewRow creates; if one changes and the other does not,
            ''' RowType no longer matches the rows the table actually produces.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(WBELASTENUIDRow)
                End Get
            End Property

            ''' <summary>
            ''' All three tables here with a TableKind override report AddOn.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.AddOn
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties forward to the base Get and Set, keyed by this table's
            ''' column objects.
            ''' </summary>
            Public Class WBELASTENUIDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The accessors below cast _container to WBELASTENUIDTable; if _container held any
                ''' other type, each access would throw InvalidCastException.
                ''' </summary>
                Public Sub New(table As WBELASTENUIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' NewRow seeds the primary-key column through InitRow, so if PKEY is that column,
                ''' setting it here replaces the seeded RowIdentifier.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTENUIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTENUIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer property; every other property is a String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, WBELASTENUIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Inside this setter, value means the parameter, not the VALUE property, because a
                ''' parameter shadows a member of the same name in VB regardless of case.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 exists on this row and on WBELASTETUIDRow but not on WBELSTSLRow.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same nine-column layout and behaviour as WBELASTENUIDTable, under the table name
        ''' WBELASTETUID.
        ''' </summary>
        Public Class WBELASTETUIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly instance fields, so each table instance, including each clone, owns its own
            ''' column objects. VB runs these initializers right after the base constructor call, so
            ''' they exist before AddColumns runs.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is an ordinary string column; only PKEY sets IsPKey.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX declares 0 as its default, while every string column here declares Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Ninth and last column; WBELSTSLTable and ZHLARTTable stop at VALUEDB.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)

            ''' <summary>
            ''' Builds the same columns without a parent table; Clone uses this constructor to get
            ''' an empty instance of the same type.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WBELASTETUID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same steps as the protected constructor, except that the parent RENNETOTable is
            ''' passed to the base.
            ''' </summary>
            Public Sub New(parentTable As RENNETOTable)
                MyBase.New("WBELASTETUID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts without the parent RENNETOTable, just like the clones of the other
            ''' tables.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The protected constructor has already registered the columns and called
                ' InitClass on the new instance before InitClone receives it.
                Return InitClone(New WBELASTETUIDTable())
            End Function

            ''' <summary>
            ''' The order here matches WBELASTENUIDTable column for column, VALUE1 included.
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Seeds the key from RowIdentifier exactly as the other tables do; a row made
                ' directly with New WBELASTETUIDRow skips this step.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The table passes itself, so the new row's accessors cast back to this
                ' WBELASTETUIDTable.
                Return InitRow(New WBELASTETUIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Kept in step with the class NewRow constructs.
                    Return GetType(WBELASTETUIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Same AddOn kind as the other two tables that override TableKind.
                    Return PatConstants.enumTableKind.AddOn
                End Get
            End Property

            ''' <summary>
            ''' Same property set as WBELASTENUIDRow, but bound to WBELASTETUIDTable columns.
            ''' </summary>
            Public Class WBELASTETUIDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' A WBELASTETUIDRow built with this constructor passes its table on to the base;
                ''' its accessors cast _container to WBELASTETUIDTable.
                ''' </summary>
                Public Sub New(table As WBELASTETUIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Backed by the column marked IsPKey, which starts as Nothing unless InitRow or a
                ''' caller sets it.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTETUIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTETUIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The Integer type here matches IDXColumn, declared as ModelColumn(Of Integer)
                ''' with default 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, WBELASTETUIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' As in the other rows, value in the setter is the parameter, not this property.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads the ninth column, VALUE1Column, which only this table and
                ''' WBELASTENUIDTable declare.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Eight-column table under the name WBELSTSL, the same as the tables above minus VALUE1.
        ''' </summary>
        Public Class WBELSTSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Only PKEY is flagged IsPKey; the other columns are plain values.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' Last column of this table; there is no VALUE1Column, so WBELSTSLRow has no VALUE1
            ''' property.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor for clones; it registers the eight columns and runs
            ''' InitClass, with no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WBELSTSL")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Registers the columns only after the base constructor has received the name and
            ''' parent.
            ''' </summary>
            Public Sub New(parentTable As RENNETOTable)
                MyBase.New("WBELSTSL", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from a fresh WBELSTSLTable built by the protected constructor, so it
            ''' has the eight columns but no parent RENNETOTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New WBELSTSLTable())
            End Function

            ''' <summary>
            ''' Same order as the other tables up to VALUEDB, which is the last of the eight columns
            ''' here.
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Gives each new row its RowIdentifier as its primary-key value, as in the other
                ' tables.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The returned row is a WBELSTSLRow bound to this table.
                Return InitRow(New WBELSTSLRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Matches the class created in NewRow.
                    Return GetType(WBELSTSLRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reports AddOn, the same as the other two tables above.
                    Return PatConstants.enumTableKind.AddOn
                End Get
            End Property

            ''' <summary>
            ''' Row class for WBELSTSLTable with eight properties, one per column.
            ''' </summary>
            Public Class WBELSTSLRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The accessors cast _container to WBELSTSLTable, so this row works only with that
                ''' table type.
                ''' </summary>
                Public Sub New(table As WBELSTSLTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' If PKEY is the primary-key column, setting it overwrites the RowIdentifier that
                ''' InitRow stored.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, WBELSTSLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELSTSLTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, WBELSTSLTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELSTSLTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer property here; its column defaults to 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, WBELSTSLTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, WBELSTSLTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, WBELSTSLTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELSTSLTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, WBELSTSLTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELSTSLTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, WBELSTSLTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELSTSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, WBELSTSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELSTSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last property of this row; it reads VALUEDBColumn, the final column of
                ''' WBELSTSLTable.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, WBELSTSLTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, WBELSTSLTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class ZHLARTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ZHLARTTable declares the same eight columns, with the same defaults, as
            ''' WBELSTSLTable; PKEY is again the IsPKey column.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' Last of the eight columns here; there is no VALUE1 column.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


            ''' <summary>
            ''' Protected constructor used by Clone; it builds the columns under the name ZHLART
            ''' with no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ZHLART")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Passes ZHLART and the parent to the base, then registers the columns before
            ''' InitClass.
            ''' </summary>
            Public Sub New(parentTable As RENNETOTable)
                MyBase.New("ZHLART", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts without the parent RENNETOTable passed to the public constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The protected constructor has already registered the eight columns on the
                ' instance that InitClone receives.
                Return InitClone(New ZHLARTTable())
            End Function

            ''' <summary>
            ''' Columns gets the same order as WBELSTSLTable, PKEY through VALUEDB.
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


        End Class

    End Class

End Namespace
