' Defines three typed tables nested in AKTEView, each paired with its own typed row class and
' built to the same pattern: a PKEY column flagged as primary key, a REFPKEY string, an integer
' IDX and a run of VALUE columns. Inside the constructor, each table declares its columns as
' read-only fields, registers them with the base Columns collection in AddColumns and then calls
' InitClass. NewRow builds the matching row type and hands it to InitRow, which copies the row's
' RowIdentifier into the primary key column. Row properties read and write through the owning
' table's column fields, so a row's accessors rely on its container being that table type. The
' tables differ in the type of VALUE2, in the extra VALUE3 column on ERFVIELZW3IDTable, and in the
' ColFunction tags on VALUE1 and VALUE2.
Imports ObroFen

Namespace BaseTypes.P6.AKTE
    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class ERFVIELZW3IDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column in this table flagged IsPKey, so it is the column InitRow
            ''' fills from the row's RowIdentifier when a row is created.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is an Integer column created with 0, while the string columns in this table are
            ''' created with Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            ''' <summary>
            ''' Unlike the ERGDAT tables, VALUE2 here is a Double column created with 0.0, so code
            ''' that treats VALUE2 as text across all three tables will not fit this one.
            ''' </summary>
            Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of Double)("VALUE2", 0.0)
            ''' <summary>
            ''' VALUE3 exists only in this table; the two ERGDAT tables stop at VALUE2.
            ''' </summary>
            Public ReadOnly VALUE3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)

            ''' <summary>
            ''' Builds the column set with AddColumns before InitClass runs, so every column field
            ''' is already in Columns when InitClass is called.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("ERFVIELZW3ID", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds a fresh instance through the parameterless constructor, which has no parent
            ''' table, and passes it to InitClone so the base class can fill it from this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ERFVIELZW3IDTable())
            End Function
            ''' <summary>
            ''' Adds the columns in declaration order, which fixes their order in Columns: PKEY
            ''' first, IDX third, VALUE1 ninth, VALUE2 tenth and VALUE3 eleventh. A new column field
            ''' is not part of the table until it is added here.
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
                MyBase.Columns.Add(VALUE1Column)
                ' Tags VALUE1 with the ColFunction value GALBETO. The tag is set on the same
                ' object that was just added, so it is visible through Columns. VALUE2 and VALUE3
                ' get no tag in this table.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                MyBase.Columns.Add(VALUE2Column)
                MyBase.Columns.Add(VALUE3Column)
            End Sub

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so a new row gets a key
            ''' without the caller supplying one. Rows that do not pass through InitRow keep
            ''' whatever PKEY they are given.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Creates the typed row bound to this table and runs it through InitRow, so the row
            ''' returned already has its PKEY set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ERFVIELZW3IDRow(Me))
            End Function
            ''' <summary>
            ''' Must name the same type that NewRow creates; if the two disagree, rows built by
            ''' NewRow will not match the declared row type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ERFVIELZW3IDRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports this table as XMLData, the same kind the ERGDAT tables report.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.XMLData
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERFVIELZW3IDTable; each property casts _container to ERFVIELZW3IDTable
            ''' and reads or writes through that table's column field. The cast throws
            ''' InvalidCastException if _container holds another table type.
            ''' </summary>
            Public Class ERFVIELZW3IDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ERFVIELZW3IDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Writing PKEY replaces the value InitRow copied from RowIdentifier, after which
                ''' the key and RowIdentifier can differ.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERFVIELZW3IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERFVIELZW3IDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERFVIELZW3IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERFVIELZW3IDTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Reads and writes IDX as Integer, matching the column's declared type.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, ERFVIELZW3IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, ERFVIELZW3IDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERFVIELZW3IDTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        [Set](Of String)(CType(_container, ERFVIELZW3IDTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERFVIELZW3IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERFVIELZW3IDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERFVIELZW3IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERFVIELZW3IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERFVIELZW3IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERFVIELZW3IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERFVIELZW3IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERFVIELZW3IDTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERFVIELZW3IDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERFVIELZW3IDTable).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' Reads and writes VALUE2 as Double. This differs from the String VALUE2 property
                ''' on the ERGDAT rows, so an assignment that compiles against one row type may not
                ''' compile against another.
                ''' </summary>
                Public Property VALUE2() As Double
                    Get
                        Return [Get](Of Double)(CType(_container, ERFVIELZW3IDTable).VALUE2Column)
                    End Get
                    Set(value As Double)
                        [Set](Of Double)(CType(_container, ERFVIELZW3IDTable).VALUE2Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE3 accessor, which only this row type has, backed by the column the table
                ''' adds last.
                ''' </summary>
                Public Property VALUE3() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERFVIELZW3IDTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERFVIELZW3IDTable).VALUE3Column, value)
                    End Set
                End Property
            End Class

        End Class
    End Class

    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Table with the same column layout as ERGDAT2IDTable: ten columns, with VALUE2 as a
        ''' String and ColFunction tags on VALUE1 and VALUE2.
        ''' </summary>
        Public Class ERGDAT1IDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Sole IsPKey column of this table; InitRow writes the new row's RowIdentifier into
            ''' it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            ''' <summary>
            ''' VALUE2 is a String column here, not the Double used in ERFVIELZW3IDTable, and it is
            ''' the last column of this table.
            ''' </summary>
            Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)

            ''' <summary>
            ''' Parameterless constructor that Clone relies on. It passes only the table name, with
            ''' no parent table, then adds the columns and calls InitClass in the same order as the
            ''' public constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ERGDAT1ID")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Attaches the table to an AKTETable parent under the name ERGDAT1ID, then adds its
            ''' columns before InitClass runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("ERGDAT1ID", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Uses the protected parameterless constructor, so the copy starts with its own column
            ''' objects and no parent before InitClone fills it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ERGDAT1IDTable())
            End Function
            ''' <summary>
            ''' Adds ten columns in a fixed order, from PKEY first to VALUE2 tenth; a column field
            ''' left out here is not part of the table's Columns.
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
                MyBase.Columns.Add(VALUE1Column)
                ' Tags VALUE1 with ColFunction ID1, the same tag ERGDAT2IDTable uses for its
                ' VALUE1.
                VALUE1Column.ExtendedProperties("ColFunction") = "ID1"
                MyBase.Columns.Add(VALUE2Column)
                ' Tags VALUE2 with ColFunction ID2. In ERFVIELZW3IDTable, by contrast, VALUE2
                ' carries no tag and VALUE1 is tagged differently.
                VALUE2Column.ExtendedProperties("ColFunction") = "ID2"
            End Sub

            ''' <summary>
            ''' Writes RowIdentifier into the primary key column and returns the same row object, so
            ''' NewRow can return the result directly.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Pairs table and row type: the ERGDAT1IDRow created here is bound to this table and
            ''' then keyed by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ERGDAT1IDRow(Me))
            End Function
            ''' <summary>
            ''' Declares ERGDAT1IDRow as the row type, matching what NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ERGDAT1IDRow)
                End Get
            End Property
            ''' <summary>
            ''' XMLData kind, as for the other two tables in this view.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.XMLData
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERGDAT1IDTable; its accessors cast _container to ERGDAT1IDTable, which
            ''' fails with InvalidCastException if the row sits in a different table type.
            ''' </summary>
            Public Class ERGDAT1IDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ERGDAT1IDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY overrides the RowIdentifier-based key that InitRow assigned.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT1IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT1IDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT1IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT1IDTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Integer property on this row; every other property here is a
                ''' String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, ERGDAT1IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, ERGDAT1IDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT1IDTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        [Set](Of String)(CType(_container, ERGDAT1IDTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT1IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT1IDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT1IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT1IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT1IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT1IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT1IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT1IDTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT1IDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT1IDTable).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' String-typed VALUE2, unlike the Double VALUE2 on ERFVIELZW3IDRow.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT1IDTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT1IDTable).VALUE2Column, value)
                    End Set
                End Property
            End Class

        End Class
    End Class

    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Table with the same ten columns, types and ColFunction tags as ERGDAT1IDTable; only its
        ''' name, ERGDAT2ID, and its row type differ.
        ''' </summary>
        Public Class ERGDAT2IDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            ''' <summary>
            ''' Final column, a String tagged ID2 in AddColumns.
            ''' </summary>
            Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)

            ''' <summary>
            ''' Protected constructor used by Clone: table name only, no parent, then columns added
            ''' before InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ERGDAT2ID")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Registers the table under ERGDAT2ID with its AKTETable parent and builds its columns
            ''' before InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("ERGDAT2ID", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Clones through a new parentless ERGDAT2IDTable that InitClone then fills from this
            ''' instance.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ERGDAT2IDTable())
            End Function
            ''' <summary>
            ''' Adds the columns in the same order as ERGDAT1IDTable, so both tables line up
            ''' position by position: PKEY is first and VALUE2 is tenth.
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
                MyBase.Columns.Add(VALUE1Column)
                ' VALUE1 gets ColFunction ID1, the same as in ERGDAT1IDTable.
                VALUE1Column.ExtendedProperties("ColFunction") = "ID1"
                MyBase.Columns.Add(VALUE2Column)
                ' VALUE2 gets ColFunction ID2, completing the same ID1/ID2 pair used by
                ' ERGDAT1IDTable.
                VALUE2Column.ExtendedProperties("ColFunction") = "ID2"
            End Sub

            ''' <summary>
            ''' Keys the new row by copying its RowIdentifier into PKEY, the table's only IsPKey
            ''' column.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Wraps a new ERGDAT2IDRow bound to this table in InitRow, so callers receive a row
            ''' whose PKEY is already set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ERGDAT2IDRow(Me))
            End Function
            ''' <summary>
            ''' Row type reported for this table; it must stay ERGDAT2IDRow to match NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ERGDAT2IDRow)
                End Get
            End Property
            ''' <summary>
            ''' Same XMLData kind as the other tables defined alongside it.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.XMLData
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERGDAT2IDTable; each accessor casts _container to ERGDAT2IDTable, so a
            ''' row held by any other table type throws InvalidCastException on property access.
            ''' </summary>
            Public Class ERGDAT2IDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ERGDAT2IDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Assigning PKEY replaces the RowIdentifier value InitRow stored, which can leave
                ''' the two out of step.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT2IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT2IDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT2IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT2IDTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer accessor for IDX; the remaining properties of this row are Strings.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, ERGDAT2IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, ERGDAT2IDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT2IDTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        [Set](Of String)(CType(_container, ERGDAT2IDTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT2IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT2IDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT2IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT2IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT2IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT2IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT2IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT2IDTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT2IDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT2IDTable).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE2 is read and written as String here, the same as on ERGDAT1IDRow and
                ''' unlike the Double on ERFVIELZW3IDRow.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return [Get](Of String)(CType(_container, ERGDAT2IDTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, ERGDAT2IDTable).VALUE2Column, value)
                    End Set
                End Property
            End Class

        End Class
    End Class

End Namespace
