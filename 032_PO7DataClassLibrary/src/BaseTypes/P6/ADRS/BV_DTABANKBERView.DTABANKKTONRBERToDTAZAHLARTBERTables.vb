' Defines the columns and typed row access for several nested tables of the BV_DTABANKBERView
' model view. DTABANKKTONRBERTable, DTABANKWSLBERTable and DTAZAHLARTBERTable each create the same
' eight column objects in their constructors and register them in Columns. Each hands out typed
' rows whose properties read and write those columns by casting the row's container back to the
' owning table. NewRow routes every fresh row through InitRow, which writes the row's
' RowIdentifier into the primary key column. DTABANKBLZBERTable's row gains two further accessors
' that follow the same container-cast pattern.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.ADRS

    Partial Public Class BV_DTABANKBERView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class DTABANKBLZBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            #Region "Row"

            Partial Public Class DTABANKBLZBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Typed accessor for the VALUEINFOCONDPARAM column. The DirectCast requires the
                ''' row's container to be a DTABANKBLZBERTable and throws InvalidCastException for
                ''' any other type. If the container is Nothing, the column access that follows
                ''' throws NullReferenceException instead.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKBLZBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        ' The property has no backing field of its own, so [Set] with the table's
                        ' column object is the only place this value goes.
                        [Set](DirectCast(_Container, DTABANKBLZBERTable).VALUEINFOCONDPARAMColumn, vNewValue)
                    End Set
                End Property
                ''' <summary>
                ''' Same pattern as VALUEINFOCONDPARAM, bound to the VALUEDB column of the owning
                ''' DTABANKBLZBERTable.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKBLZBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKBLZBERTable).VALUEDBColumn, vNewValue)
                    End Set
                End Property

            End Class

            #End Region

        End Class

        ''' <summary>
        ''' View table named DTABANKKTONRBER. Its column fields, constructors, ModelTable overrides
        ''' and row class match DTABANKWSLBERTable and DTAZAHLARTBERTable line for line apart from
        ''' the names. A layout change made here has to be repeated in the other two to keep them
        ''' alike.
        ''' </summary>
        Public Class DTABANKKTONRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            #Region "Öffentliches Interface"

            ''' <summary>
            ''' The columns are ReadOnly fields, so Visual Basic allows them to be assigned only
            ''' inside a constructor. That is why both constructors build every column themselves
            ''' rather than calling a shared setup method.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only non-string column, and its row property is typed Integer to match.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            #End Region

            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds the same columns as the public
            ''' constructor but passes only the table name to the base, with no parent table.
            ''' </summary>
            Protected Sub New()
                ' Keep this name identical to the one in the public constructor, otherwise a clone
                ' would carry a different table name than its source.
                MyBase.New("DTABANKKTONRBER")

                ' PKEY is the only column in this table flagged IsPKey, so it is the sole
                ' candidate for the PrimaryKeyColumn that InitRow fills.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = true
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' The second argument is 0 here, where every string column receives Nothing, in
                ' keeping with the Integer type of IDX.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns has to follow the column assignments. Called earlier, it would pass
                ' Nothing to Columns.Add, because the ReadOnly fields are still unset at that
                ' point.
                AddColumns()
                ' InitClass runs last, when Columns already holds all eight column objects.
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for normal use: the BV_DTABANKBERTable parent is handed to the base
            ''' constructor together with the table name.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_DTABANKBERTable)
                MyBase.New("DTABANKKTONRBER", parentTable)

                ' This column setup duplicates the parameterless constructor. Names, types, second
                ' arguments and the IsPKey flag must stay in step between the two, or a clone's
                ' layout drifts from its source.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = true
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            #Region "ModelTable Member"

            ''' <remarks>Designer: Wird aufgerufen um eine konkrete Kopie dieser Instanz zu erzeugen.</remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds the copy through the protected parameterless constructor, so the copy
                ' starts with its own new column objects and no parent argument. InitClone
                ' receives that instance, and its return value is what the caller gets.
                Return InitClone(New DTABANKKTONRBERTable())
            End Function

            ''' <summary>
            ''' Registers the column fields in a fixed order: PKEY, REFPKEY, IDX, then the five
            ''' VALUE columns. Each constructor calls it exactly once; a second call would hand the
            ''' same column objects to Columns.Add again.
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
            ''' Gives each new row a key. After the base initialisation, the row's RowIdentifier is
            ''' copied into the primary key column, so a row returned by NewRow already has a PKEY
            ''' value before any caller sets one.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                MyBase.InitRow(result)
                ' Because this assignment follows MyBase.InitRow, it replaces any value the base
                ' may have left in the key column.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <remarks>Designer: Konstruktor um eine konkrete ModelRow zu erzeugen.</remarks>
            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the typed row bound to this table and passes it through InitRow. A row
                ' created with the DTABANKKTONRBERRow constructor alone does not pass through this
                ' InitRow.
                Return InitRow(New DTABANKKTONRBERRow(Me))
            End Function

            ''' <remarks>Designer: Stellt den Typ der zugehörigen ModelRow zur Verfügung.</remarks>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must name the same class that NewRow instantiates, so code that relies on
                    ' RowType and the rows NewRow returns agree on one type.
                    Return GetType(DTABANKKTONRBERRow)
                End Get
            End Property

            ''' <remarks>Designer: Typ der zugeordneten Tabelle.</remarks>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Each of the three fully defined tables in this view reports ViewTable here.
                    Return enumTableKind.ViewTable
                End Get
            End Property

            #End Region

            #Region "Row"

            ''' <summary>
            ''' Typed row that keeps no values in fields. Each property forwards to [Get] or [Set]
            ''' with the matching column object of the owning DTABANKKTONRBERTable.
            ''' </summary>
            Public Class DTABANKKTONRBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Passes the owning table to the base row. Every property later casts _Container
                ''' to DTABANKKTONRBERTable, so that cast decides whether the accessors work at all.
                ''' </summary>
                Public Sub New(ByVal table As DTABANKKTONRBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' For rows from NewRow, this already holds the RowIdentifier written by InitRow;
                ''' assigning it afterwards overwrites that key.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKKTONRBERTable).PKEYColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKKTONRBERTable).PKEYColumn, vNewValue)
                    End Set
                End Property
                ''' <summary>
                ''' Unlike PKEY, REFPKEY is not written by this table's InitRow, so it keeps its
                ''' value until something assigns it.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKKTONRBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKKTONRBERTable).REFPKEYColumn, vNewValue)
                    End Set
                End Property
                ''' <summary>
                ''' [Get] is called with a ModelColumn(Of Integer), so the Integer property needs no
                ''' conversion of its own.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_Container, DTABANKKTONRBERTable).IDXColumn)
                    End Get
                    Set(ByVal vNewValue As Integer)
                        [Set](DirectCast(_Container, DTABANKKTONRBERTable).IDXColumn, vNewValue)
                    End Set
                End Property
                ''' <summary>
                ''' The five VALUE accessors below share one shape and differ only in the column
                ''' they pass.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKKTONRBERTable).VALUEColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKKTONRBERTable).VALUEColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKKTONRBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKKTONRBERTable).VALUEFICColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKKTONRBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKKTONRBERTable).VALUEQMODEColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKKTONRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKKTONRBERTable).VALUEINFOCONDPARAMColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKKTONRBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKKTONRBERTable).VALUEDBColumn, vNewValue)
                    End Set
                End Property

            End Class

            #End Region

        End Class

        ''' <summary>
        ''' View table named DTABANKWSLBER, with the same eight columns, the same key handling and
        ''' the same row pattern as DTABANKKTONRBERTable; only the table and row class names differ.
        ''' </summary>
        Public Class DTABANKWSLBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            #Region "Öffentliches Interface"

            ''' <summary>
            ''' ReadOnly column fields, assigned in both constructors below and registered by
            ''' AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            #End Region

            #Region "Construction and Termination"

            ''' <summary>
            ''' Parameterless constructor reached through Clone. Only the table name reaches the
            ''' base; no parent table is passed.
            ''' </summary>
            Protected Sub New()
                ' Must match the name used in the public constructor, so clones keep the table
                ' name.
                MyBase.New("DTABANKWSLBER")

                ' PKEY is this table's only IsPKey column and therefore the one InitRow can fill
                ' through PrimaryKeyColumn.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = true
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX again receives 0 as its second argument, while the string columns get
                ' Nothing.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Runs only after all eight fields are assigned, so no Nothing entry reaches
                ' Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that attaches the table to its BV_DTABANKBERTable parent through
            ''' the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_DTABANKBERTable)
                MyBase.New("DTABANKWSLBER", parentTable)

                ' Column setup repeated from the parameterless constructor; change both together.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = true
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            #End Region

            #Region "ModelTable Member"

            ''' <remarks>Designer: Wird aufgerufen um eine konkrete Kopie dieser Instanz zu erzeugen.</remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy comes from the parameterless constructor and is finished by InitClone,
                ' whose result is returned.
                Return InitClone(New DTABANKWSLBERTable())
            End Function

            ''' <summary>
            ''' Same registration order as the other tables: key, reference key, index, then the
            ''' VALUE columns.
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
            ''' Base initialisation runs first, then the row's RowIdentifier becomes its primary key
            ''' value, overriding whatever the base set there.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                MyBase.InitRow(result)
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <remarks>Designer: Konstruktor um eine konkrete ModelRow zu erzeugen.</remarks>
            Public Overrides Function NewRow() As ModelRowBase
                ' Creates a DTABANKWSLBERRow owned by this table and runs it through InitRow
                ' before returning it.
                Return InitRow(New DTABANKWSLBERRow(Me))
            End Function

            ''' <remarks>Designer: Stellt den Typ der zugehörigen ModelRow zur Verfügung.</remarks>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Kept in step with the class created in NewRow.
                    Return GetType(DTABANKWSLBERRow)
                End Get
            End Property

            ''' <remarks>Designer: Typ der zugeordneten Tabelle.</remarks>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reported as a ViewTable, like its two sibling tables here.
                    Return enumTableKind.ViewTable
                End Get
            End Property

            #End Region

            #Region "Row"

            ''' <summary>
            ''' Row class for DTABANKWSLBERTable; every accessor casts the container to that table
            ''' type and uses its column objects.
            ''' </summary>
            Public Class DTABANKWSLBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table given here is the one the accessors expect to find as _Container.
                ''' </summary>
                Public Sub New(ByVal table As DTABANKWSLBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Holds the RowIdentifier-based key for rows created through NewRow.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKWSLBERTable).PKEYColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKWSLBERTable).PKEYColumn, vNewValue)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKWSLBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKWSLBERTable).REFPKEYColumn, vNewValue)
                    End Set
                End Property
                ''' <summary>
                ''' Integer accessor backed by the ModelColumn(Of Integer) IDX column.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_Container, DTABANKWSLBERTable).IDXColumn)
                    End Get
                    Set(ByVal vNewValue As Integer)
                        [Set](DirectCast(_Container, DTABANKWSLBERTable).IDXColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKWSLBERTable).VALUEColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKWSLBERTable).VALUEColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKWSLBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKWSLBERTable).VALUEFICColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKWSLBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKWSLBERTable).VALUEQMODEColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKWSLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKWSLBERTable).VALUEINFOCONDPARAMColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_Container, DTABANKWSLBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTABANKWSLBERTable).VALUEDBColumn, vNewValue)
                    End Set
                End Property

            End Class

            #End Region

        End Class

        ''' <summary>
        ''' View table named DTAZAHLARTBER, built exactly like DTABANKKTONRBERTable: eight columns,
        ''' PKEY as the key column, and typed rows that forward to the table's columns.
        ''' </summary>
        Public Class DTAZAHLARTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            #Region "Öffentliches Interface"

            ''' <summary>
            ''' ReadOnly column fields; only the two constructors can assign them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            #End Region

            ''' <summary>
            ''' Parameterless constructor for Clone, passing the name without a parent table.
            ''' </summary>
            Protected Sub New()
                ' Same name as in the public constructor, so a clone reports the same table name.
                MyBase.New("DTAZAHLARTBER")

                ' Only column flagged IsPKey in this table.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = true
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' Integer column; its second argument is 0 instead of Nothing.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Must come after the assignments above so every field added to Columns is a real
                ' column object.
                AddColumns()
                ' Called once the column collection is complete.
                InitClass()
            End Sub

            ''' <summary>
            ''' Regular constructor linking the table to its BV_DTABANKBERTable parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_DTABANKBERTable)
                MyBase.New("DTAZAHLARTBER", parentTable)

                ' Mirrors the parameterless constructor's column setup; both must describe the
                ' same layout.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = true
                }
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            #Region "ModelTable Member"

            ''' <remarks>Designer: Wird aufgerufen um eine konkrete Kopie dieser Instanz zu erzeugen.</remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone goes through the parameterless constructor and InitClone, as in the other
                ' two tables.
                Return InitClone(New DTAZAHLARTBERTable())
            End Function

            ''' <summary>
            ''' Registers the eight columns in the shared order used by all three tables.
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
            ''' Fills the key of each row handed to it with the row's RowIdentifier after the base
            ''' has initialised the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                MyBase.InitRow(result)
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <remarks>Designer: Konstruktor um eine konkrete ModelRow zu erzeugen.</remarks>
            Public Overrides Function NewRow() As ModelRowBase
                ' Only path in this file that runs a new DTAZAHLARTBERRow through InitRow.
                Return InitRow(New DTAZAHLARTBERRow(Me))
            End Function

            ''' <remarks>Designer: Stellt den Typ der zugehörigen ModelRow zur Verfügung.</remarks>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must match the row class that NewRow creates.
                    Return GetType(DTAZAHLARTBERRow)
                End Get
            End Property

            ''' <remarks>Designer: Typ der zugeordneten Tabelle.</remarks>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Also a ViewTable.
                    Return enumTableKind.ViewTable
                End Get
            End Property

            #End Region

            #Region "Row"

            ''' <summary>
            ''' Row class for DTAZAHLARTBERTable; the accessors read and write by casting the
            ''' container to that table type.
            ''' </summary>
            Public Class DTAZAHLARTBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Hands the owning table to the base row, which the accessors later cast back from
                ''' _Container.
                ''' </summary>
                Public Sub New(ByVal table As DTAZAHLARTBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Receives the RowIdentifier from InitRow when the row is created through NewRow.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_Container, DTAZAHLARTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTAZAHLARTBERTable).PKEYColumn, vNewValue)
                    End Set
                End Property
                ''' <summary>
                ''' Not set by InitRow; it stays as loaded or assigned.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_Container, DTAZAHLARTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTAZAHLARTBERTable).REFPKEYColumn, vNewValue)
                    End Set
                End Property
                ''' <summary>
                ''' Typed Integer through the IDX column; no conversion happens in the property.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_Container, DTAZAHLARTBERTable).IDXColumn)
                    End Get
                    Set(ByVal vNewValue As Integer)
                        [Set](DirectCast(_Container, DTAZAHLARTBERTable).IDXColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_Container, DTAZAHLARTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTAZAHLARTBERTable).VALUEColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_Container, DTAZAHLARTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTAZAHLARTBERTable).VALUEFICColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_Container, DTAZAHLARTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTAZAHLARTBERTable).VALUEQMODEColumn, vNewValue)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_Container, DTAZAHLARTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTAZAHLARTBERTable).VALUEINFOCONDPARAMColumn, vNewValue)
                    End Set
                End Property
                ''' <summary>
                ''' Last accessor of this row, bound to the VALUEDB column of the owning
                ''' DTAZAHLARTBERTable through the same cast as the others.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_Container, DTAZAHLARTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal vNewValue As String)
                        [Set](DirectCast(_Container, DTAZAHLARTBERTable).VALUEDBColumn, vNewValue)
                    End Set
                End Property

            End Class

            #End Region

        End Class

        Partial Public Class DTAWEISUNGBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            #Region "Öffentliches Interface"

            #End Region

        End Class

    End Class

End Namespace
