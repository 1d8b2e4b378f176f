' Defines four child tables of AKTEView that share one layout: a string key, a string reference
' key, an integer index and five string value columns, each attached to a parent AKTETable. Each
' constructor calls the base constructor with the table name, registers the eight column objects
' in Columns, and then calls InitClass. New rows come from NewRow, which builds the table's nested
' typed row and passes it through InitRow, so the primary key cell starts out holding the row's
' RowIdentifier. Typed row properties cast the row's _container back to the owning table to reach
' that table's column fields, then delegate to the base [Get] and [SET]. Every table reports its
' TableKind as MTM.
Imports PatConstants
Imports ObroFen.Data

Namespace BaseTypes.P6.AKTE
    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class STANDORTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. VB runs these field initializers right after
            ''' the MyBase.New call and before the rest of the constructor body, so every column
            ''' field already holds an object when AddColumns runs.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column and is created with 0 where the string columns are
            ''' given Nothing. Its row property is typed Integer as well.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' The order here matters. MyBase.New names the table "STANDORT" and links it to the
            ''' parent AKTETable, and the column field initializers run next. AddColumns then
            ''' registers those fields in Columns. InitClass runs last, so all eight columns are
            ''' already in Columns when it is called.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("STANDORT", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a new STANDORTTable through a constructor that takes no arguments, hands it
            ''' to InitClone, and returns what InitClone gives back as an ObroFen.Data.ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STANDORTTable)
            End Function

            ''' <summary>
            ''' Registers the eight column fields in a fixed order: key, reference key, index, then
            ''' the five value columns. Every table in this file uses this same order. A field left
            ''' out here would still exist on the table but would not be part of Columns.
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
            ''' Copies the row's RowIdentifier into the table's PrimaryKeyColumn, so a row from
            ''' NewRow already has a key before any caller sets one. It returns the same row object
            ''' it received, which lets NewRow wrap the constructor call in it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a STANDORTRow bound to this table and runs it through InitRow. For example,
            ''' a new row whose RowIdentifier is X comes back with X in its primary key cell. The
            ''' row is returned typed as ModelRowBase, so callers must cast to STANDORTRow to use
            ''' the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New STANDORTTable.STANDORTRow(Me))
            End Function

            ''' <summary>
            ''' Names the same nested type that NewRow instantiates, STANDORTTable.STANDORTRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(STANDORTTable.STANDORTRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns enumTableKind.MTM; the other three tables in this file return the same kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.MTM
                End Get
            End Property


            ''' <summary>
            ''' Typed row for STANDORTTable. It declares no fields of its own: each property finds
            ''' its column through the owning table on every access.
            ''' </summary>
            Public Class STANDORTRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Hands the owning table to the ModelRow base. Every property below then casts
                ''' _container to STANDORTTable to find its column.
                ''' </summary>
                Public Sub New(ByVal table As STANDORTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' CType on _container throws InvalidCastException if the row's container is not a
                ''' STANDORTTable. Otherwise it returns that table instance, whose PKEYColumn is
                ''' passed to the base [Get] or [SET].
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, STANDORTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STANDORTTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is an ordinary string column. Nothing in this accessor compares it with
                ''' any key of the parent table.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, STANDORTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STANDORTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Follows the same cast-then-delegate pattern over the Integer column, so [SET]
                ''' receives an Integer rather than a string.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, STANDORTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [SET](CType(_container, STANDORTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and the four VALUE-prefixed properties after it follow the same pattern,
                ''' each bound to its own column field on STANDORTTable.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, STANDORTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STANDORTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, STANDORTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STANDORTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, STANDORTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STANDORTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, STANDORTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STANDORTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last column registered by AddColumns, and this is the last typed
                ''' accessor of STANDORTRow.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, STANDORTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STANDORTTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class


        End Class

        ''' <summary>
        ''' Same eight-column layout as STANDORTTable, named STATUSAKT. Besides the constructor that
        ''' takes a parent, it declares a Protected constructor with no parameters.
        ''' </summary>
        Public Class STATUSAKTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Each table instance creates its own column objects. STATUSAKTTable.PKEYColumn and
            ''' STANDORTTable.PKEYColumn are therefore distinct instances, even though both are
            ''' named PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Uses the base constructor that takes only the table name. Within this class, Clone
            ''' is what calls it. It still runs AddColumns before InitClass, like the public
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STATUSAKT")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that attaches the table to a parent AKTETable under the name
            ''' STATUSAKT, with the same column-then-InitClass order.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("STATUSAKT", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone goes through the Protected constructor, so the copy gets freshly created
            ''' column objects and is built without a parent argument before InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STATUSAKTTable)
            End Function

            ''' <summary>
            ''' The column order matches STANDORTTable.AddColumns position for position.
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
            ''' Seeds the key the same way as STANDORTTable.InitRow: PrimaryKeyColumn receives the
            ''' row's RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow here returns a STATUSAKTRow whose primary key cell already equals its
            ''' RowIdentifier, typed as ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New STATUSAKTTable.STATUSAKTRow(Me))
            End Function

            ''' <summary>
            ''' Points to STATUSAKTRow, the same type that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(STATUSAKTTable.STATUSAKTRow)
                End Get
            End Property

            ''' <summary>
            ''' Also MTM, matching the other tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.MTM
                End Get
            End Property


            ''' <summary>
            ''' Typed row for STATUSAKTTable. Its accessors cast _container to STATUSAKTTable, so a
            ''' STATUSAKTRow whose container is any other table type throws on property access.
            ''' </summary>
            Public Class STATUSAKTRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Passes the table to ModelRow, which the accessors below rely on when they cast
                ''' _container.
                ''' </summary>
                Public Sub New(ByVal table As STATUSAKTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes through STATUSAKTTable.PKEYColumn. Assigning a value replaces
                ''' whatever InitRow put there if that column is the table's PrimaryKeyColumn.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, STATUSAKTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSAKTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, STATUSAKTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSAKTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer-typed, like STANDORTRow.IDX, and backed by the column created with 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, STATUSAKTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [SET](CType(_container, STATUSAKTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The value properties from here to VALUEDB each use the matching column field of
                ''' STATUSAKTTable.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, STATUSAKTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSAKTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, STATUSAKTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSAKTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, STATUSAKTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSAKTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, STATUSAKTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSAKTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, STATUSAKTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSAKTTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class


        End Class

        ''' <summary>
        ''' Third table with the identical layout, named STATUSSACH. Its members mirror
        ''' STATUSAKTTable one for one, apart from the name and the row type.
        ''' </summary>
        Public Class STATUSSACHTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Separate column objects again. Code that holds a column from one table cannot use it
            ''' to address cells of this table by reference equality.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Name-only base constructor, used by Clone below. It registers the columns before
            ''' InitClass, like the parent-taking constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STATUSSACH")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Links the table to its parent AKTETable under the name STATUSSACH.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("STATUSSACH", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy through the Protected constructor and lets InitClone finish it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STATUSSACHTable)
            End Function

            ''' <summary>
            ''' Same eight columns in the same order as the two tables above.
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
            ''' Puts RowIdentifier into PrimaryKeyColumn and returns the row unchanged otherwise.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Produces a STATUSSACHRow, already keyed by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New STATUSSACHTable.STATUSSACHRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in step with the row type that NewRow instantiates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(STATUSSACHTable.STATUSSACHRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns MTM, as do the other tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.MTM
                End Get
            End Property


            ''' <summary>
            ''' Typed row for STATUSSACHTable. Every accessor casts _container to STATUSSACHTable.
            ''' </summary>
            Public Class STATUSSACHRow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(ByVal table As STATUSSACHTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Uses STATUSSACHTable.PKEYColumn, the column flagged IsPKey in this table.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, STATUSSACHTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSSACHTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, STATUSSACHTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSSACHTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor over IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, STATUSSACHTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [SET](CType(_container, STATUSSACHTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The five string value accessors from here down each pass their own
                ''' STATUSSACHTable column to [Get] and [SET].
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, STATUSSACHTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSSACHTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, STATUSSACHTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSSACHTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, STATUSSACHTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSSACHTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, STATUSSACHTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSSACHTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, STATUSSACHTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSSACHTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class


        End Class

        Partial Public Class STATUSTXTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' STATUSTXTable is declared Partial and registers the same eight columns, with PKEY as
            ''' the IsPKey column.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Name-only constructor for STATUSTX, used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STATUSTX")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parent-taking constructor. The base call comes first, then AddColumns, then
            ''' InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("STATUSTX", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through a new STATUSTXTable built by the Protected constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STATUSTXTable)
            End Function

            ''' <summary>
            ''' Registers all eight columns, including the five value columns that STATUSTXRow has
            ''' no typed accessors for.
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
            ''' Seeds PrimaryKeyColumn with RowIdentifier, as in the other tables.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a STATUSTXRow keyed by InitRow, typed as ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New STATUSTXTable.STATUSTXRow(Me))
            End Function

            ''' <summary>
            ''' Names STATUSTXTable.STATUSTXRow, the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(STATUSTXTable.STATUSTXRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns MTM, the same kind as the other three tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.MTM
                End Get
            End Property


            Partial Public Class STATUSTXRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Passes the table to ModelRow. The accessors below cast _container to
                ''' STATUSTXTable.
                ''' </summary>
                Public Sub New(ByVal table As STATUSTXTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' STATUSTXRow declares typed accessors only for PKEY, REFPKEY and IDX, though its
                ''' table registers eight columns.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, STATUSTXTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSTXTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reference key accessor, backed by STATUSTXTable.REFPKEYColumn.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, STATUSTXTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [SET](CType(_container, STATUSTXTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer index accessor, the last member of STATUSTXRow, backed by the IDX column
                ''' created with 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, STATUSTXTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [SET](CType(_container, STATUSTXTable).IDXColumn, value)
                    End Set
                End Property


            End Class


        End Class


    End Class

End Namespace
