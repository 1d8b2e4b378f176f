' Defines three nested model tables of one view, each with the same eight typed columns: a string
' primary key PKEY, REFPKEY, an integer IDX and five string VALUE columns. It also adds a typed
' VALUEDB accessor to the row of ADRSIDPABERTable and declares the column fields of
' RT_ADRSKRZNAMEIDSBERTable. Each table's constructors build its column objects, register them
' with AddColumns, then call InitClass. NewRow builds a row bound to the table and passes it
' through InitRow, which writes the row's identifier into the primary key column. Row properties
' hold no data themselves: every getter and setter casts the row's container back to its table
' type and reads or writes through that table's column field, so one table instance's column
' objects serve all of its rows.
Imports System.Xml.Serialization
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Schema

Namespace BaseTypes.PW.AKTE

Partial Public Class BV_ADRSBERView
    Inherits Specialized.ModelView

    Partial Public Class ADRSIDPABERTable
        Inherits Specialized.ModelTable

        Partial Public Class ADRSIDPABERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Adds a typed VALUEDB accessor to the row of ADRSIDPABERTable. The value is stored
            ''' under that table's VALUEDBColumn rather than in a field of the row.
            ''' </summary>
            Public Property VALUEDB As String

                Get
                    ' DirectCast throws InvalidCastException if the row's container is not an
                    ' ADRSIDPABERTable; it does not fall back to Nothing the way TryCast would.
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes go through the base Set(Of String) with the same column the getter
                    ' reads, so a value set here is what the getter returns.
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' View table registered under the name ADRSPOSTARTBER. Its layout matches ADRSRABERTable and
    ''' ADRSSZBERTable column for column, so changing a column here leaves the three layouts
    ''' different unless the same change is made in the other two.
    ''' </summary>
    Public Class ADRSPOSTARTBERTable
        Inherits Specialized.ModelTable

        ''' <summary>
        ''' Declared ReadOnly, so it can only be assigned in a constructor. That is why both
        ''' constructors below repeat every column assignment instead of moving them into a helper
        ''' such as AddColumns.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only non-string column: its default is 0, while every string column here
        ''' defaults to Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)

        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


        ''' <summary>
        ''' The parameterless constructor is Protected, so outside code cannot call it directly.
        ''' Clone in this class uses it, which leaves the copy without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSPOSTARTBER")
            ' PKEY is the only column of this table flagged with IsPKey = True.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' AddColumns reads the fields, so it must run after all eight assignments. Called
            ' earlier, it would add Nothing entries because the fields would still be unset.
            Me.AddColumns()
            ' InitClass runs last, once the Columns collection holds all eight columns.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor for a table that belongs to a BV_ADRSBERTable. The parent goes to the
        ''' base constructor together with the table name, and the column setup below is identical
        ''' to the parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            MyBase.New("ADRSPOSTARTBER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Builds the copy with the parameterless constructor, then copies the base Expressions and
        ''' ExtendedProperties into it. The shown code copies no rows and passes no parent, so the
        ''' result has the same layout and carries only those settings.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim d As ObroFen.Data.ModelTable = New ADRSPOSTARTBERTable()
            MyBase.Expressions.CopyTo(d.Expressions)
            ' d is typed as ModelTable, so it is cast to ModelRowContainer to reach the
            ' ExtendedProperties collection that receives the copy.
            MyBase.ExtendedProperties.CopyTo(DirectCast(d, ModelRowContainer).ExtendedProperties)
            Return d
        End Function

        ''' <summary>
        ''' Registers the columns in declaration order: PKEY first, then REFPKEY, IDX, VALUE,
        ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, and VALUEDB eighth.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Writes the row's RowIdentifier into the base PrimaryKeyColumn and hands back the same
        ''' row object, so NewRow returns the row it built, already keyed.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Each row made here is created with Me as its table, then keyed by InitRow before the
        ''' caller sees it. A row built with New ADRSPOSTARTBERRow directly skips that keying step.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSPOSTARTBERRow(Me))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow constructs. If the two disagree, code relying on
        ''' RowType describes a different row than the table produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ADRSPOSTARTBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' All three tables in this file report ViewTable as their kind.
                Return enumTableKind.ViewTable
            End Get
        End Property


        ''' <summary>
        ''' Row type of this table. Each property reads or writes one column of the owning table
        ''' through the base Get and Set, so the row keeps no typed fields of its own.
        ''' </summary>
        Public Class ADRSPOSTARTBERRow
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As ADRSPOSTARTBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' The container is cast to ADRSPOSTARTBERTable on every access; a container of
                    ' any other type raises InvalidCastException.
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    ' Uses Integer to match the ModelColumn(Of Integer) declared for IDXColumn;
                    ' the string accessors all use String.
                    Return Me.Get(Of Integer)(DirectCast(Me._container, ADRSPOSTARTBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, ADRSPOSTARTBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get

                    ' Shares its name with the VALUEDB accessor of ADRSIDPABERRow but resolves
                    ' against this table's own VALUEDBColumn.
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSPOSTARTBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    ''' <summary>
    ''' View table named ADRSRABER, built the same way as ADRSPOSTARTBERTable; only the table name
    ''' and the row type differ.
    ''' </summary>
    Public Class ADRSRABERTable
        Inherits Specialized.ModelTable

        ''' <summary>
        ''' ReadOnly like its counterparts in the other tables, so each of this table's columns is
        ''' assigned once per constructor.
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
        ''' Protected and used by Clone below, so a cloned ADRSRABERTable has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSRABER")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' The column assignments must come before AddColumns here too, since AddColumns adds
            ' whatever the fields hold at that moment.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Passes the name ADRSRABER and the parent to the base. The column objects created here
        ''' are new instances, not shared with the sibling tables.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            MyBase.New("ADRSRABER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Returns a new ADRSRABERTable rather than a copy of this instance's rows; only
        ''' Expressions and ExtendedProperties carry over.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim d As ObroFen.Data.ModelTable = New ADRSRABERTable()
            MyBase.Expressions.CopyTo(d.Expressions)
            MyBase.ExtendedProperties.CopyTo(DirectCast(d, ModelRowContainer).ExtendedProperties)
            Return d
        End Function

        ''' <summary>
        ''' Same add order as the other tables, so the eight columns of each table line up position
        ''' for position.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Keys each new row by copying its RowIdentifier into PrimaryKeyColumn.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSRABERRow(Me))
        End Function

        ''' <summary>
        ''' Kept in step with NewRow, which constructs ADRSRABERRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ADRSRABERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ViewTable
            End Get
        End Property


        ''' <summary>
        ''' Accessors of this row cast the container to ADRSRABERTable, so they work only while the
        ''' container is of that type.
        ''' </summary>
        Public Class ADRSRABERRow
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As ADRSRABERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSRABERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSRABERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSRABERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSRABERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    ' IDX reads as Integer, matching the 0 default given to IDXColumn in both
                    ' constructors.
                    Return Me.Get(Of Integer)(DirectCast(Me._container, ADRSRABERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, ADRSRABERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSRABERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSRABERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSRABERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSRABERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSRABERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSRABERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSRABERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSRABERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get

                    ' Resolves against ADRSRABERTable.VALUEDBColumn, so values written here never
                    ' land in another table's VALUEDB column object.
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSRABERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSRABERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    ''' <summary>
    ''' Third view table, named ADRSSZBER, with the same eight columns, row keying and clone
    ''' behaviour as the two tables above.
    ''' </summary>
    Public Class ADRSSZBERTable
        Inherits Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)

        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


        ''' <summary>
        ''' Reached through Clone. Being Protected, it cannot be called from outside the class and
        ''' its subclasses.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSSZBER")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            ' AddColumns first, then InitClass, in the same order as the other two tables.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Constructor for a table attached to a BV_ADRSBERTable parent. The parent reaches the
        ''' base together with the name ADRSSZBER.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            MyBase.New("ADRSSZBER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The clone carries only expressions and extended properties; rows and the parent table
        ''' stay with this instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim d As ObroFen.Data.ModelTable = New ADRSSZBERTable()
            MyBase.Expressions.CopyTo(d.Expressions)
            MyBase.ExtendedProperties.CopyTo(DirectCast(d, ModelRowContainer).ExtendedProperties)
            Return d
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Same keying rule as the other tables: the row's RowIdentifier becomes its primary key
        ''' value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Constructs the row with Me and returns it only after InitRow has keyed it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSSZBERRow(Me))
        End Function

        ''' <summary>
        ''' Reports ADRSSZBERRow, the same type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ADRSSZBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ViewTable
            End Get
        End Property


        ''' <summary>
        ''' Row type of ADRSSZBERTable. Each accessor pairs the base Get or Set with the matching
        ''' column field of the table.
        ''' </summary>
        Public Class ADRSSZBERRow
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As ADRSSZBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSSZBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSSZBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSSZBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSSZBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    ' Integer accessor for IDXColumn; the other seven accessors of this row are
                    ' strings.
                    Return Me.Get(Of Integer)(DirectCast(Me._container, ADRSSZBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, ADRSSZBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSSZBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSSZBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSSZBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSSZBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSSZBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSSZBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get

                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSSZBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSSZBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get

                    ' Resolves to ADRSSZBERTable.VALUEDBColumn, independent of the identically
                    ' named columns of the other tables.
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSSZBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)

                    Me.[Set](Of String)(DirectCast(Me._container, ADRSSZBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    Partial Public Class RT_ADRSKRZNAMEIDSBERTable
        Inherits Specialized.ModelTable


        ''' <summary>
        ''' The same eight column fields as the three tables above, with PKEY, REFPKEY and IDX
        ''' first. As ReadOnly fields, they can only be set in a constructor of this class.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)

        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    End Class


End Class
End Namespace
