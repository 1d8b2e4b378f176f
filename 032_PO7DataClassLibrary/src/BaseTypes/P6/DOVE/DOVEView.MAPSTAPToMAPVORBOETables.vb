' Defines three typed tables nested in DOVEView: MAPSTAP, MAPVORB and MAPVORBOE. It also begins
' the MAPZRK table. Each table creates its ModelColumn fields, registers them with the base
' ModelTable in AddColumns, and then calls InitClass. Each table's nested row class reads and
' writes cells through those same column instances, reached by casting the row's _container back
' to the owning table. MAPSTAP and MAPVORB have identical nine-column layouts, and MAPVORBOE has
' the same layout without VALUE1. New rows come from NewRow, which sends them through InitRow so
' their primary key cell starts out holding the row's RowIdentifier.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE

    Partial Public Class DOVEView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Typed table named "MAPSTAP" whose column fields double as the keys its MAPSTAPRow
        ''' properties use to read and write cells.
        ''' </summary>
        Public Class MAPSTAPTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEYColumn is the only column in this table flagged IsPKey, so it is the one that
            ''' carries each row's identity.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only Int32 column; every other column in this table holds a String.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")


            ''' <summary>
            ''' Internal use only
            ''' </summary>
            Protected Sub New()
                ' The parameterless constructor gives no parent DOVETable. It is Protected, so
                ' outside code must use the parent overload, while Clone uses this one.
                MyBase.New("MAPSTAP")

                ' VB runs field initializers after the MyBase.New call and before the rest of the
                ' constructor body. The column fields are therefore already created when
                ' AddColumns registers them.
                AddColumns()

                ' InitClass runs only after every column has been added, so it sees the table's
                ' full column set.
                InitClass()
            End Sub

            ''' <summary>
            ''' new constructor
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVETable)
                ' The public constructor ties the table to its parent DOVETable and then follows
                ' the same column registration order as the protected constructor.
                MyBase.New("MAPSTAP", parentTable)

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty MAPSTAPTable through the protected constructor, which gives it fresh
            ''' column instances, and lets the base InitClone finish the copy. The returned table
            ''' therefore has no parent table of its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New MAPSTAPTable())
            End Function


            ''' <summary>
            ''' Registers the nine columns in the order they are declared. Any column added to the
            ''' table must be declared as a field, added here and exposed by a MAPSTAPRow property,
            ''' or the row and table will disagree.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
                Columns.Add(Me.VALUE1Column)
            End Sub

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the primary key cell with the row's RowIdentifier so that a fresh row has
                ' a key before any caller sets PKEY.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Every row created through the table is built as a MAPSTAPRow with this table as its
            ''' owner and is passed through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New MAPSTAPRow(Me))
            End Function

            ''' <summary>
            ''' Reports the concrete row class, which matches the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(MAPSTAPRow)
                End Get
            End Property

            ''' <summary>
            ''' This table reports its kind as Displayable, as do the other two complete tables
            ''' here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Displayable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for MAPSTAPTable; each property is a thin typed wrapper over the base
            ''' Get/Set calls, keyed by the owning table's column instance.
            ''' </summary>
            Public Class MAPSTAPRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here is the one NewRow supplies, and the property casts below
                ''' depend on the row's container being of this table type.
                ''' </summary>
                Public Sub New(ByVal table As MAPSTAPTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' The cast turns the untyped _container back into MAPSTAPTable so the
                        ' getter can reach its PKEYColumn field; DirectCast throws
                        ' InvalidCastException if the container is any other type.
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPSTAPTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The setter writes through the same column instance that the getter
                        ' reads, so a value set here can be read back through PKEY.
                        Me.Set(Of String)(DirectCast(Me._container, MAPSTAPTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' REFPKEY is a plain String column with no key flag, so nothing in this
                        ' table ties its value to any other row.
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPSTAPTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPSTAPTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        ' Uses Get(Of Int32) because IDXColumn was declared as ModelColumn(Of
                        ' Int32); the type argument here must stay in step with that declaration.
                        Return Me.Get(Of Int32)(DirectCast(Me._container, MAPSTAPTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(DirectCast(Me._container, MAPSTAPTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        ' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB and VALUE1 all
                        ' follow the same cast-then-Get pattern against their matching column
                        ' fields.
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1() As String
                    Get
                        ' VALUE1 is the last column registered by AddColumns and exists in MAPSTAP
                        ' and MAPVORB but not in MAPVORBOE.
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPSTAPTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Typed table named "MAPVORB" whose columns, constructors and row behaviour mirror
        ''' MAPSTAPTable field for field; only the table name and the row class differ.
        ''' </summary>
        Public Class MAPVORBTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' As in MAPSTAP, PKEYColumn is this table's only IsPKey column, and the same column
            ''' names are declared in the same order.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")


            ''' <summary>
            ''' Internal use only
            ''' </summary>
            Protected Sub New()
                ' The protected constructor passes only the table name and is the one Clone relies
                ' on.
                MyBase.New("MAPVORB")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' new constructor
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVETable)
                ' The parent DOVETable is handed to the base class before the columns are added
                ' and InitClass runs.
                MyBase.New("MAPVORB", parentTable)

                AddColumns()

                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts as a new MAPVORBTable with its own column instances, and
                ' InitClone completes it.
                Return InitClone(New MAPVORBTable())
            End Function


            ''' <summary>
            ''' Adds the same nine columns as MAPSTAP in the same order, so rows of the two tables
            ''' have matching layouts.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
                Columns.Add(Me.VALUE1Column)
            End Sub

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Starts each new row's primary key at its RowIdentifier, the same rule MAPSTAP
                ' applies.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates the typed MAPVORBRow bound to this table, then initializes its key
                ' through InitRow.
                Return InitRow(New MAPVORBRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(MAPVORBRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reports the Displayable kind, matching MAPSTAP.
                    Return PatConstants.enumTableKind.Displayable
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast _container to MAPVORBTable. A MAPVORBRow therefore
            ''' only works inside a MAPVORBTable, even though its property list matches
            ''' MAPSTAPRow's.
            ''' </summary>
            Public Class MAPVORBRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As MAPVORBTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' The cast reaches this table's own PKEYColumn instance, because each
                        ' table creates its own column objects.
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        ' The Int32 access must match IDXColumn's declared ModelColumn(Of Int32)
                        ' type, as it does in MAPSTAP.
                        Return Me.Get(Of Int32)(DirectCast(Me._container, MAPVORBTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(DirectCast(Me._container, MAPVORBTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1() As String
                    Get
                        ' VALUE1 is read through MAPVORBTable's own VALUE1Column, which AddColumns
                        ' registers last.
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Typed table named "MAPVORBOE" built like MAPVORB but with eight columns; it declares no
        ''' VALUE1 column and its row class has no VALUE1 property.
        ''' </summary>
        Public Class MAPVORBOETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEYColumn is again the only IsPKey column, and InitRow fills it for each new row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' VALUEDB is the last column of this table, so code shared with the nine-column tables
            ''' must not expect VALUE1 here.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


            ''' <summary>
            ''' Internal use only
            ''' </summary>
            Protected Sub New()
                ' The protected constructor, used by Clone, registers the columns and then calls
                ' InitClass.
                MyBase.New("MAPVORBOE")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' new constructor
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVETable)
                ' The public constructor links the table to its parent DOVETable before
                ' registering its columns.
                MyBase.New("MAPVORBOE", parentTable)

                AddColumns()

                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone starts from a fresh MAPVORBOETable so that the copy gets its own eight
                ' column instances.
                Return InitClone(New MAPVORBOETable())
            End Function


            ''' <summary>
            ''' Registers eight columns in the order they are declared; leaving out VALUE1 here
            ''' matches both the field list and MAPVORBOERow.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' New rows get their RowIdentifier as the initial primary key value, as in the
                ' other two tables.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' NewRow returns a MAPVORBOERow already passed through InitRow.
                Return InitRow(New MAPVORBOERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(MAPVORBOERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' This table is Displayable, like MAPSTAP and MAPVORB.
                    Return PatConstants.enumTableKind.Displayable
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose eight properties map one-to-one onto the columns that AddColumns
            ''' registers.
            ''' </summary>
            Public Class MAPVORBOERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As MAPVORBOETable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' The cast to MAPVORBOETable throws InvalidCastException if the row's
                        ' container is a different table type.
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBOETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBOETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBOETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBOETable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        ' IDX is read as Int32 to match IDXColumn's declared type.
                        Return Me.Get(Of Int32)(DirectCast(Me._container, MAPVORBOETable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(Of Int32)(DirectCast(Me._container, MAPVORBOETable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBOETable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBOETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBOETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBOETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBOETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBOETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBOETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBOETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' VALUEDB is the last property of this row class, matching the last column
                        ' registered in AddColumns.
                        Return Me.Get(Of String)(DirectCast(Me._container, MAPVORBOETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, MAPVORBOETable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class MAPZRKTable
            Inherits ObroFen.Data.Specialized.ModelTable



            ''' <summary>
            ''' Internal use only
            ''' </summary>
            Protected Sub New()
                ' Names the table "MAPZRK" and, like the other tables, calls AddColumns before
                ' InitClass; only this Protected parameterless constructor appears here.
                MyBase.New("MAPZRK")

                AddColumns()

                InitClass()
            End Sub

        End Class

    End Class

End Namespace
