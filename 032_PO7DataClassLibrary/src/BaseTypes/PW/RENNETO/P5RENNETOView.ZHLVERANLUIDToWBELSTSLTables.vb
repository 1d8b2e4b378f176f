' Defines four keyed child tables of P5RENNETOView, each a table class that owns typed column
' objects, with a nested row class whose properties read and write through those columns.
' WBELASTETUID, WBELASTENUID and WBELSTSL tables can be built two ways: with a parent
' P5RENNETOTable, or with no parent, which is the form used for cloning. Either constructor
' creates the column objects, registers them in a fixed order with AddColumns and then calls
' InitClass. NewRow constructs a row around its table and passes it through InitRow; in those
' three tables, InitRow copies the row identifier into the primary-key column. Each row property
' casts the row's container back to its own table class to reach the matching column.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.RENNETO

    Partial Public Class P5RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class ZHLVERANLUIDTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Builds a ZHLVERANLUIDRow for this table and passes it through InitRow before
            ''' returning it, so callers receive a row the table has already prepared rather than a
            ''' bare constructed one.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ZHLVERANLUIDRow(Me))
            End Function

            ''' <summary>
            ''' Reports the same class that NewRow constructs. If the row class changes, change both
            ''' places, or the declared row type will no longer match the rows this table produces.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ZHLVERANLUIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Every table in this file reports ConstantConstrainedNavigation as its kind. Nothing
            ''' in this file branches on that value; what it changes is decided by the ModelTable
            ''' base.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ConstantConstrainedNavigation
                End Get
            End Property

            ''' <summary>
            ''' Keeps no field values of its own. Every property forwards to the base Get or Set,
            ''' passing a column object taken from the owning ZHLVERANLUIDTable.
            ''' </summary>
            Public Class ZHLVERANLUIDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Only hands its table to the base row. The properties below cast _container to
                ''' ZHLVERANLUIDTable, so a row held by a table of any other class makes those casts
                ''' throw InvalidCastException.
                ''' </summary>
                Public Sub New(ByVal table As ZHLVERANLUIDTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' The column is looked up anew through the container cast on every get and set.
                ''' Nothing is cached on the row, so the row always uses the table's current column
                ''' field.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, ZHLVERANLUIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ZHLVERANLUIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, ZHLVERANLUIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ZHLVERANLUIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer property here; the others are String. The setter passes
                ''' the value straight to the column with no range check at this level.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, ZHLVERANLUIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, ZHLVERANLUIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The setter parameter is named newValue instead of value. The call it makes is
                ''' identical in shape to the other setters.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, ZHLVERANLUIDTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](CType(_container, ZHLVERANLUIDTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, ZHLVERANLUIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ZHLVERANLUIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, ZHLVERANLUIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ZHLVERANLUIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, ZHLVERANLUIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ZHLVERANLUIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Like the other String properties, this one returns whatever the column holds
                ''' through the base Get. No conversion or trimming happens at this level.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, ZHLVERANLUIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ZHLVERANLUIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, ZHLVERANLUIDTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ZHLVERANLUIDTable).VALUE1Column, value)
                    End Set
                End Property
            End Class

        End Class
        ''' <summary>
        ''' Table registered under the name "WBELASTETUID" with nine columns. Each column is a
        ''' public ReadOnly field, assigned once by whichever constructor runs, and then reached by
        ''' every row through the container cast.
        ''' </summary>
        Public Class WBELASTETUIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column flagged with IsPKey. Both constructors set that flag immediately
            ''' after creating it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Defaults to 0, while every String column in this table defaults to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone. It passes no parent table to the base, so a table built this way has
            ''' no P5RENNETOTable attached.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WBELASTETUID")
                ' The second argument is the column default: Nothing for each String column and 0
                ' for IDX. Every filter array is empty, so no ModelColumnFilter is attached to any
                ' column here.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {})
                ' Setting IsPKey on this column object is the only key marking in the table. Every
                ' other column stays an ordinary column.
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
                ' AddColumns adds the nine fields to Columns, so it must run after all of them are
                ' assigned; any field still unassigned would be Nothing at that point. InitClass
                ' is called only once the columns are registered.
                AddColumns()
                InitClass()
            End Sub 'New

            ''' <summary>
            ''' This constructor attaches the table to its parent P5RENNETOTable. Keep its column setup
            ''' in step with the protected constructor, because a cloned table is built by that one.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5RENNETOTable)
                ' Same nine columns in the same order and with the same defaults. The only
                ' difference from the protected constructor is that parentTable is passed to the
                ' base together with the table name.
                MyBase.New("WBELASTETUID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub 'New


            ''' <summary>
            ''' Goes through the protected constructor, so the clone gets fresh column objects of
            ''' its own and no parent table. It then copies Expressions and ExtendedProperties into
            ''' the clone; this method copies no rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln = New WBELASTETUIDTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function 'Clone


            ''' <summary>
            ''' The Columns.Add calls fix column order, from PKEY first to VALUE1 last. Reordering
            ''' them changes the position each column takes in Columns.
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
            End Sub 'AddColumns

            ''' <summary>
            ''' After the base initialization, the value in PrimaryKeyColumn is set from the row's
            ''' RowIdentifier. This gives each new row a key without the caller supplying one.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                MyBase.InitRow(result)
                ' The assignment comes after MyBase.InitRow, so when this method returns, the
                ' primary-key column holds the row identifier, whatever the base call left there.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow

            ''' <summary>
            ''' Returns the row only after this table's InitRow has run, so every row from NewRow
            ''' already carries its RowIdentifier as key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New WBELASTETUIDRow(Me))
            End Function 'NewRow

            ''' <summary>
            ''' Must name the same class NewRow builds, WBELASTETUIDRow, so the declared type and
            ''' the created rows agree.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(WBELASTETUIDRow)
                End Get
            End Property 'RowType

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ConstantConstrainedNavigation
                End Get
            End Property

            ''' <summary>
            ''' Typed accessor for WBELASTETUIDTable rows. Every property reaches its column by
            ''' casting _container to WBELASTETUIDTable, so a row only works while held by a table
            ''' of that class.
            ''' </summary>
            Public Class WBELASTETUIDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Stores nothing beyond what the base row keeps. The table argument is what the
                ''' property casts later expect to find as _container.
                ''' </summary>
                Public Sub New(ByVal table As WBELASTETUIDTable)
                    MyBase.New(table)
                End Sub 'New


                ''' <summary>
                ''' Setting PKEY replaces the key that InitRow copied from the row identifier, so
                ''' assigning it changes the row's key value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTETUIDTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTETUIDTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Goes through IDXColumn, whose default is 0, so a row whose IDX was never set
                ''' reads the column's default.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](CType(_container, WBELASTETUIDTable).IDXColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' The setter parameter is called newValue rather than Value. The forwarded call is
                ''' the same as in the neighbouring setters.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUEDBColumn, Value)
                    End Set
                End Property
                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, WBELASTETUIDTable).VALUE1Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTETUIDTable).VALUE1Column, Value)
                    End Set
                End Property
            End Class 'WBELASTETUIDRow
        End Class 'WBELASTETUIDTable
        ''' <summary>
        ''' Same layout as WBELASTETUIDTable under the name "WBELASTENUID", but with its own column
        ''' objects. Rows of one class cannot serve the other, because each row property casts to
        ''' its specific table class.
        ''' </summary>
        Public Class WBELASTENUIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Key column, flagged with IsPKey in both constructors below. InitRow fills it from
            ''' each new row's RowIdentifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless and protected, used only by Clone in this file. It passes no parent
            ''' table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WBELASTENUID")
                ' Each String column starts with Nothing as its default and an empty filter array.
                ' IDX is created further down with 0 as its default.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
                ' Registration order matters: every column field must be assigned before
                ' AddColumns adds it, and InitClass is called last.
                AddColumns()
                InitClass()
            End Sub 'New

            ''' <summary>
            ''' Mirrors the protected constructor column for column. Keep both in step, since Clone
            ''' builds through the other one and would otherwise produce a table with a different
            ''' schema.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5RENNETOTable)
                MyBase.New("WBELASTENUID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub 'New


            ''' <summary>
            ''' Returns a parentless WBELASTENUIDTable with fresh columns, carrying copies of this
            ''' table's Expressions and ExtendedProperties but no rows from this method.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln = New WBELASTENUIDTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function 'Clone


            ''' <summary>
            ''' Adds the nine column fields to Columns in declaration order, so PKEY ends up first
            ''' and VALUE1 last.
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
            End Sub 'AddColumns

            ''' <summary>
            ''' Runs the base initialization first and then writes RowIdentifier into
            ''' PrimaryKeyColumn, so the key on a returned row is always the row identifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                MyBase.InitRow(result)
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow

            ''' <summary>
            ''' Every row from here passes through the InitRow above, so it leaves NewRow already
            ''' keyed by its RowIdentifier.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New WBELASTENUIDRow(Me))
            End Function 'NewRow

            ''' <summary>
            ''' Kept equal to the class NewRow creates, WBELASTENUIDRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(WBELASTENUIDRow)
                End Get
            End Property 'RowType

            ''' <summary>
            ''' Same kind as the other tables in this file; no code here reads it.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ConstantConstrainedNavigation
                End Get
            End Property

            ''' <summary>
            ''' Row class for WBELASTENUIDTable. Its properties cast _container to that table class,
            ''' so placing the row in any other table class makes them throw InvalidCastException.
            ''' </summary>
            Public Class WBELASTENUIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As WBELASTENUIDTable)
                    MyBase.New(table)
                End Sub 'New


                ''' <summary>
                ''' Setting PKEY overrides the key InitRow assigned from RowIdentifier.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTENUIDTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTENUIDTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer property backed by IDXColumn, which defaults to 0. No range check is
                ''' made here.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](CType(_container, WBELASTENUIDTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUEDBColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Last of the nine properties; it is backed by VALUE1Column, the last column
                ''' AddColumns registers.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, WBELASTENUIDTable).VALUE1Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELASTENUIDTable).VALUE1Column, Value)
                    End Set
                End Property
            End Class 'WBELASTENUIDRow
        End Class 'WBELASTENUIDTable

        Partial Public Class WBELSTSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' WBELSTSLTable declares eight columns, ending at VALUEDB. Its AddColumns registers
            ''' the same eight.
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
            ''' Parentless constructor used by Clone. It builds the same eight columns as the public
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WBELSTSL")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {})
                ' PKEY is the only column marked IsPKey in this table.
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                ' AddColumns needs all eight fields assigned first; InitClass runs only after the
                ' columns are registered.
                AddColumns()
                InitClass()
            End Sub 'New

            ''' <summary>
            ''' Same eight columns as the protected constructor, with parentTable passed to the
            ''' base. Any column change must be made in both constructors.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5RENNETOTable)
                MyBase.New("WBELSTSL", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {})
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                AddColumns()
                InitClass()
            End Sub 'New


            ''' <summary>
            ''' Builds the copy through the protected constructor, so it has no parent table. Only
            ''' Expressions and ExtendedProperties are copied across here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln = New WBELSTSLTable()
                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function 'Clone


            ''' <summary>
            ''' Eight Columns.Add calls, from PKEY to VALUEDB. Their order fixes each column's
            ''' position in Columns.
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
            End Sub 'AddColumns

            ''' <summary>
            ''' Base initialization runs first; then PrimaryKeyColumn receives the row's
            ''' RowIdentifier. This guarantees a key on every row created through NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                MyBase.InitRow(result)
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function 'InitRow

            ''' <summary>
            ''' Constructs a WBELSTSLRow for this table and returns it only after InitRow has set
            ''' its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New WBELSTSLRow(Me))
            End Function 'NewRow

            ''' <summary>
            ''' Names WBELSTSLRow, the same class NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(WBELSTSLRow)
                End Get
            End Property

            ''' <summary>
            ''' Same table kind as the other three tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ConstantConstrainedNavigation
                End Get
            End Property

            Partial Public Class WBELSTSLRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Passes the table to the base row. PKEY below relies on _container being a
                ''' WBELSTSLTable for its cast.
                ''' </summary>
                Public Sub New(ByVal table As WBELSTSLTable)
                    MyBase.New(table)
                End Sub 'New


                ''' <summary>
                ''' Reads and writes PKEYColumn through the container cast. Setting it replaces the
                ''' RowIdentifier value that InitRow placed there.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, WBELSTSLTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, WBELSTSLTable).PKEYColumn, Value)
                    End Set
                End Property

            End Class 'WBELSTSLRow
        End Class 'WBELSTSLTable

    End Class 'P5RENNETOView

End Namespace
