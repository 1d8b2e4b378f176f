' Defines three model tables nested in the P5AKTEView model view: AKTEEX01ST01, USERDATZUIDBER and
' USERDATAENIDBER, each with a nested typed row class. Each table constructor builds its typed
' column objects first, then registers them through AddColumns, and only then calls InitClass.
' NewRow passes a fresh row through InitRow, which writes the row's RowIdentifier into the
' primary-key column before the row is returned. The row classes keep no values of their own:
' every property casts the row's _container back to its owning table and reads or writes through
' that table's column object.
Namespace BaseTypes.PW.AKTEFHG

    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class AKTEEX01ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Builds the AKTEEX01ST01 table under the given AKTEEX01Table, passing both the table
            ''' name and the parent to the base. AddColumns reads the column fields assigned below,
            ''' so it has to run after them; called earlier, it would find Nothing in each field.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEEX01Table)
                MyBase.New("AKTEEX01ST01", parentTable)
                ' PKEY is the only column of this table flagged IsPKey. The row's PKEY property
                ' reads and writes this same column object.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                Me.USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                Me.USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                ' IDX and DATUM are the only non-String columns in this table, so their row
                ' properties return the value types Integer and Date rather than String.
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.DATUMColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUM", Nothing)
                Me.NOTIZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("NOTIZ", Nothing)
                ' InitClass runs last, once all eight columns have been added to Columns.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new AKTEEX01ST01Table whose column objects are built afresh by its own
            ''' constructor. The only state copied from this instance is Expressions and
            ''' ExtendedProperties. This method copies no rows, and the new instance gets no parent
            ''' argument.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = CType(New AKTEEX01ST01Table, AKTEEX01ST01Table)
                Me.Expressions.CopyTo(cln.Expressions)
                Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' Adds the eight column objects to Columns, one call each. A column field that the
            ''' constructor creates but that is left out here would never appear in Columns, so keep
            ''' this list in step with the constructor.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.DATUMColumn)
                Me.Columns.Add(Me.NOTIZColumn)
            End Sub

            ''' <summary>
            ''' NewRow calls this on every new row. It copies result.RowIdentifier into the base
            ''' PrimaryKeyColumn, so a row already has a key value before any caller sets PKEY. It
            ''' returns the same row instance it was given, not a copy.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates an AKTEEX01ST01Row bound to this table and stamps its key through InitRow.
            ''' Callers receive it typed as ModelRowBase and must cast it to AKTEEX01ST01Row to
            ''' reach the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New AKTEEX01ST01Row(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow constructs; if the two drift apart, anything
            ''' relying on RowType expects a different class from the rows NewRow actually produces.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTEEX01ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Each of the three tables in this file reports enumTableKind.Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property


            ''' <summary>
            ''' Typed row for AKTEEX01ST01. It has one property per column of the table, and each
            ''' one goes through the base Get and Set with the matching column object.
            ''' </summary>
            Public Class AKTEEX01ST01Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The accessors below cast _container to AKTEEX01ST01Table, so this row is only
                ''' usable while that base field holds a table of this type.
                ''' </summary>
                Public Sub New(table As AKTEEX01ST01Table)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' On a row from NewRow, this already holds the RowIdentifier value written by
                ''' InitRow; setting it replaces that value in the primary-key column.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' CType throws InvalidCastException if _container holds an unrelated table
                        ' type, and a Nothing container fails on the column lookup that follows.
                        Return Me.Get(Of String)(CType(_container, AKTEEX01ST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, AKTEEX01ST01Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backed by the USERDATZUIDBER column of this table, a plain String column; this
                ''' row class does not link it to the USERDATZUIDBERTable defined below.
                ''' </summary>
                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTEEX01ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, AKTEEX01ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTEEX01ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, AKTEEX01ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY and REFPKEYMAIN are two distinct String columns, and writing one leaves
                ''' the other unchanged.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTEEX01ST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, AKTEEX01ST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTEEX01ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, AKTEEX01ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The generic arguments of Get(Of Integer) and Set(Of Integer) match IDXColumn,
                ''' which is declared as ModelColumn(Of Integer). If the column's type changes,
                ''' change this property's type together with it.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, AKTEEX01ST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, AKTEEX01ST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Like IDX, this pairs Get(Of Date) and Set(Of Date) with the Date-typed
                ''' DATUMColumn, so its type must follow that column's type.
                ''' </summary>
                Public Property DATUM As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, AKTEEX01ST01Table).DATUMColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(CType(_container, AKTEEX01ST01Table).DATUMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last of the eight properties; it maps to the final column added in AddColumns.
                ''' </summary>
                Public Property NOTIZ As String
                    Get
                        Return Me.Get(Of String)(CType(_container, AKTEEX01ST01Table).NOTIZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, AKTEEX01ST01Table).NOTIZColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Table Definition of Table USERDATZUIDBER
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, so the language allows them to be assigned only in a
            ''' constructor. That is why both constructors below repeat the full set of thirteen
            ''' assignments.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' The remaining String columns form two parallel groups: ID, IDFIC, IDQMODE,
            ''' IDINFOCONDPARAM and IDDB, and their VALUE counterparts with the same suffixes.
            ''' </summary>
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Protected parameterless constructor that passes only the table name to the base,
            ''' with no parent. Clone uses it, so its body must match the parent constructor apart
            ''' from the base call; otherwise clones end up with columns that differ from the
            ''' original.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                 .IsPKey = True
                }
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under an AKTEEX01Table parent. The assignments must stay identical
            ''' to the parameterless constructor above.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEEX01Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                 .IsPKey = True
                }
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns runs once all thirteen fields are assigned, and InitClass runs after
                ' the columns are registered.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Goes through the Protected parameterless constructor, so the copy has no parent
            ''' table even when this instance has one. Its column objects are new instances and are
            ''' not shared with this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New USERDATZUIDBERTable
                Me.Expressions.CopyTo(cln.Expressions)
                Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' One Add call per ReadOnly column field, in declaration order. A new column needs a
            ''' field, an assignment in both constructors, and a line here.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The primary-key value comes from the row's RowIdentifier, not from any column value,
            ''' so two new rows get keys only as distinct as their identifiers.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is built with Me, which ties its _container-based accessors to this table
            ''' instance.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must stay in step with the class that NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Fixed value that does not depend on whether a parent table was given.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATZUIDBER, with one property for each of the thirteen columns;
            ''' each property resolves its column through the owning table at every access.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here must be the USERDATZUIDBERTable that the accessors later
                ''' cast _container to.
                ''' </summary>
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Starts out holding the RowIdentifier written by InitRow when the row comes from
                ''' NewRow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer property of this row; it relies on IDXColumn being
                ''' ModelColumn(Of Integer), just as the String properties rely on their String
                ''' columns.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The ID group of properties starts here. Each one addresses its own column, so
                ''' setting ID never changes IDFIC, IDQMODE, IDINFOCONDPARAM or IDDB.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last property of the ID group; the matching VALUE group follows in the same
                ''' suffix order.
                ''' </summary>
                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VB is case-insensitive, so inside this setter the name value refers to the
                ''' parameter, which shadows the property VALUE. The call therefore stores the
                ''' argument and does not read the property.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last of the thirteen properties, mapping to the final column added in
                ''' AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Table Definition of Table USERDATAENIDBER
        ''' </summary>
        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same thirteen column names and types as USERDATZUIDBERTable; the two classes differ
            ''' only in the table name they pass to the base.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Protected parameterless constructor used by Clone, giving a table with only its name
            ''' and no parent. Its assignments must mirror the parent constructor below.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                 .IsPKey = True
                }
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds USERDATAENIDBER under an AKTEEX01Table parent. AddColumns follows the
            ''' assignments because it reads the fields they fill.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEEX01Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                 .IsPKey = True
                }
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Like the other Clone methods, this copies only Expressions and ExtendedProperties
            ''' onto a newly constructed instance, without a parent and without rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New USERDATAENIDBERTable
                Me.Expressions.CopyTo(cln.Expressions)
                Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)
                Return cln
            End Function

            ''' <summary>
            ''' Registers the thirteen columns in declaration order; a field created in a
            ''' constructor but not added here would not appear in Columns.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Writes the row's RowIdentifier into the base PrimaryKeyColumn, so PKEY is filled
            ''' before the caller sees the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a USERDATAENIDBERRow typed as ModelRowBase; cast it to reach PKEY and
            ''' REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Has to name the same class as NewRow, otherwise RowType and the rows actually
            ''' produced disagree.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Same fixed kind as the other two tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property

            Partial Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The accessors cast _container to USERDATAENIDBERTable, so the row has to be
                ''' created with a table of that type.
                ''' </summary>
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' On a row made by NewRow, this returns the RowIdentifier value stored by InitRow
                ''' until a caller overwrites it.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes REFPKEY with the same cast-then-column pattern as PKEY, so it
                ''' throws InvalidCastException if _container holds another table type.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
