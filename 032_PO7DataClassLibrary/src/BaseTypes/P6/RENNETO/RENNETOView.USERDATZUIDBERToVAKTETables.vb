' Defines typed sub-tables nested in RENNETOView, each a ModelTable with its own row class, built
' from column objects held as read-only fields. A table's constructor passes its name (and, when
' given, a parent RENNETOTable) to the base, then calls AddColumns to append the core columns and
' InitClass to append any extra ones, so those two steps fix the column order. NewRow creates a
' row tied to the table, and InitRow stamps the row's RowIdentifier into the primary key column
' before returning it. Row properties cast their container back to the owning table type and read
' or write through Get/Set with that table's column objects, so a row works only inside the table
' type it was built for. Every TableKind override shown returns Read.
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Imports ObroFen.Data

Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PatConstants

Namespace BaseTypes.P6.RENNETO


    Partial Public Class RENNETOView

        Inherits ObroFen.Data.Specialized.ModelView

#Region "Table Definitions"

        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Appends thirteen columns in a fixed order: the key pair, IDX, then an ID group (ID,
            ''' IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) followed by the matching VALUE group. Each
            ''' column object is added once per table instance, so calling this twice on the same
            ''' table would add the same objects again.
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
            ''' Gives every new row a primary key at creation by copying the row's own RowIdentifier
            ''' into PrimaryKeyColumn. A row therefore never starts with a Nothing key. Callers that
            ''' set PKEY afterwards replace this value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the row bound to this table and routes it through InitRow so the key is
            ''' filled before anyone sees the row. The declared return type is ModelRowBase, so
            ''' callers cast to USERDATZUIDBERRow to reach the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow instantiates; if the row class is renamed or
            ''' replaced, both places have to change together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks the table as the Read kind from PatConstants; what that kind allows is decided
            ''' by the code that consumes TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get

                    Return PatConstants.enumTableKind.Read

                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties hold no data themselves. Each getter or setter casts
            ''' _container to USERDATZUIDBERTable to find the column object, then delegates to the
            ''' base Get/Set. The DirectCast throws InvalidCastException if the row sits in a
            ''' different table type.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Holds the value InitRow copied from RowIdentifier unless a caller overwrites it.
                ''' Writing here changes the row's primary key.
                ''' </summary>
                Public Property [PKEY] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)

                    End Set
                End Property

                Public Property [REFPKEY] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' Typed as Integer through Get(Of Integer), unlike the string-valued columns
                ''' around it.
                ''' </summary>
                Public Property [IDX] As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)

                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)

                    End Set
                End Property

                Public Property [ID] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)

                    End Set
                End Property

                Public Property [IDFIC] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)

                    End Set
                End Property

                Public Property [IDQMODE] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)

                    End Set
                End Property

                Public Property [IDINFOCONDPARAM] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)

                    End Set
                End Property

                Public Property [IDDB] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)

                    End Set
                End Property

                Public Property [VALUE] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)

                    End Set
                End Property

                Public Property [VALUEFIC] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)

                    End Set
                End Property

                Public Property [VALUEQMODE] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)

                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)

                    End Set
                End Property

                Public Property [VALUEDB] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)

                    End Set
                End Property

            End Class 'USERDATZUIDBERRow

        End Class
        ''' <summary>
        ''' Table named "UZ" with eight core columns from AddColumns plus five more (VALUE1 to
        ''' VALUE5) from InitClass, thirteen in total. It has the same key, IDX and VALUE layout as
        ''' VAKTETable, but without the ID columns of USERDATZUIDBERTable.
        ''' </summary>
        Public Class UZTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Field initializers run after the base constructor call and before the rest of the
            ''' constructor body, so every column object exists by the time AddColumns and InitClass
            ''' add them. IsPKey marks PKEY as the key column. String columns default to Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' The only non-string column; its default is 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 to VALUE5 are not added by AddColumns but by InitClass, so they always come
            ''' after the eight core columns. UZRow exposes no typed property for them.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)


            ' Protected Constructor
            ' Der Basis-Table hat keinen ParentTable
            Protected Sub New()
                ' Tabellen-Name und Spalten-Erzeugung
                MyBase.New("UZ")
                ' Runs before InitClass so the core eight columns occupy the first positions and
                ' the VALUE1 to VALUE5 columns follow them.
                AddColumns()
                ' Adds the five extra columns and then runs the base InitClass; it must come after
                ' AddColumns for the column order described above.
                InitClass()

            End Sub

            'public Constructor
            ' Parent-Table kann vorhanden sein
            Public Sub New(parentTable As RENNETOTable)
                ' Tabellen-Name und Spalten-Erzeugung
                MyBase.New("UZ", parentTable)
                ' With a parent RENNETOTable the same two column steps run in the same order, so a
                ' table with a parent and one without have identical columns.
                AddColumns()
                ' Same column steps as the parameterless constructor, only after a base call that
                ' also received the parent table.
                InitClass()

            End Sub

            ''' <summary>
            ''' Creates a fresh instance through the protected parameterless constructor, so it has
            ''' the full thirteen-column layout and no parent table. That instance is then handed to
            ''' InitClone, whose result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New UZTable)

            End Function

            ''' <summary>
            ''' Appends the eight core columns in order: PKEY, REFPKEY, IDX, then the five
            ''' VALUE-family columns. The extra VALUE1 to VALUE5 columns are left to InitClass.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Stamps the row's RowIdentifier into the primary key column so each new UZ row starts
            ''' with a key.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Wraps the new UZRow in InitRow so the key is set before the row is returned as
                ' ModelRowBase.
                Return InitRow(New UZRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Kept in step with NewRow, which builds the same UZRow type.
                    Return GetType(UZRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get

                    ' Same Read kind as the other tables in this file.
                    Return PatConstants.enumTableKind.Read

                End Get
            End Property

            ''' <summary>
            ''' Called from both constructors right after AddColumns. The five columns added here
            ''' land at positions nine to thirteen, after the core eight.
            ''' </summary>
            Protected Overrides Sub InitClass()

                ' Neue Columns aufnehmen
                Me.Columns.Add(VALUE1Column)
                Me.Columns.Add(VALUE2Column)
                Me.Columns.Add(VALUE3Column)
                Me.Columns.Add(VALUE4Column)
                Me.Columns.Add(VALUE5Column)

                ' abgeleitete Daten initialisieren
                ' Sub MyBase.IniClass wird immer zum Schluss aufgerufen
                MyBase.InitClass()

            End Sub

            ''' <summary>
            ''' Typed row for UZTable; each property casts _container to UZTable to find its column
            ''' object. The cast throws if the row is placed in any other table type.
            ''' </summary>
            Public Class UZRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As UZTable)
                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Returns the key that InitRow filled from RowIdentifier unless it has been
                ''' overwritten since.
                ''' </summary>
                Public Property [PKEY] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, UZTable).PKEYColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, UZTable).PKEYColumn, value)

                    End Set
                End Property

                Public Property [REFPKEY] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, UZTable).REFPKEYColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, UZTable).REFPKEYColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' Integer-valued; a row whose IDX was never set reads the column default of 0.
                ''' </summary>
                Public Property [IDX] As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(Me._container, UZTable).IDXColumn)

                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(Me._container, UZTable).IDXColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' String-valued like the other VALUE-family properties; an unset value reads as
                ''' the column default Nothing.
                ''' </summary>
                Public Property [VALUE] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, UZTable).VALUEColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, UZTable).VALUEColumn, value)

                    End Set
                End Property

                Public Property [VALUEFIC] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, UZTable).VALUEFICColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, UZTable).VALUEFICColumn, value)

                    End Set
                End Property

                Public Property [VALUEQMODE] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, UZTable).VALUEQMODEColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, UZTable).VALUEQMODEColumn, value)

                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, UZTable).VALUEINFOCONDPARAMColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, UZTable).VALUEINFOCONDPARAMColumn, value)

                    End Set
                End Property

                Public Property [VALUEDB] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, UZTable).VALUEDBColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, UZTable).VALUEDBColumn, value)

                    End Set
                End Property

            End Class 'UZRow

        End Class
        ''' <summary>
        ''' Table named "VAKTE" with the same eight core columns as UZTable and no extra ones. It
        ''' does not override InitClass, so the constructors call the base version directly after
        ''' AddColumns.
        ''' </summary>
        Public Class VAKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Created as field initializers, so these column objects exist before AddColumns runs
            ''' in either constructor. PKEY is flagged with IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' Integer column with default 0; all other columns here are strings defaulting to
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


            ' Protected Constructor
            ' Der Basis-Table hat keinen ParentTable
            Protected Sub New()
                ' Tabellen-Name und Spalten-Erzeugung
                MyBase.New("VAKTE")
                ' Adds the eight core columns before the base InitClass runs.
                AddColumns()
                ' Resolves to the base InitClass, since this class adds no override of its own.
                InitClass()

            End Sub

            'public Constructor
            ' Parent-Table kann vorhanden sein
            Public Sub New(parentTable As RENNETOTable)
                ' Tabellen-Name und Spalten-Erzeugung
                MyBase.New("VAKTE", parentTable)
                ' Same two steps as the protected constructor, after the base call that received
                ' the parent table.
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Builds a parentless VAKTETable with the eight columns through the protected
            ''' constructor and passes it to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New VAKTETable)

            End Function

            ''' <summary>
            ''' Column order: PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
            ''' VALUEDB.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column so a new VAKTE row always
            ''' has a key.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Returns the initialised VAKTERow typed as ModelRowBase; callers cast it to use
                ' the typed properties.
                Return InitRow(New VAKTERow(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Must match the row type that NewRow builds.
                    Return GetType(VAKTERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get

                    ' Same Read kind as the sibling tables.
                    Return PatConstants.enumTableKind.Read

                End Get
            End Property

            ''' <summary>
            ''' Typed row for VAKTETable; every property casts _container to VAKTETable to find its
            ''' column. Use it only in that table type, or the cast throws InvalidCastException.
            ''' </summary>
            Public Class VAKTERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As VAKTETable)
                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Starts out equal to the row's RowIdentifier because of InitRow; setting it
                ''' replaces the key.
                ''' </summary>
                Public Property [PKEY] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VAKTETable).PKEYColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VAKTETable).PKEYColumn, value)

                    End Set
                End Property

                Public Property [REFPKEY] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VAKTETable).REFPKEYColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VAKTETable).REFPKEYColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' Reads through Get(Of Integer); an unset value yields the column default 0.
                ''' </summary>
                Public Property [IDX] As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(Me._container, VAKTETable).IDXColumn)

                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(Me._container, VAKTETable).IDXColumn, value)

                    End Set
                End Property

                Public Property [VALUE] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VAKTETable).VALUEColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VAKTETable).VALUEColumn, value)

                    End Set
                End Property

                Public Property [VALUEFIC] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VAKTETable).VALUEFICColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VAKTETable).VALUEFICColumn, value)

                    End Set
                End Property

                Public Property [VALUEQMODE] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VAKTETable).VALUEQMODEColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VAKTETable).VALUEQMODEColumn, value)

                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VAKTETable).VALUEINFOCONDPARAMColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VAKTETable).VALUEINFOCONDPARAMColumn, value)

                    End Set
                End Property

                Public Property [VALUEDB] As String
                    Get
                        Return [Get](Of String)(DirectCast(Me._container, VAKTETable).VALUEDBColumn)

                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(Me._container, VAKTETable).VALUEDBColumn, value)

                    End Set
                End Property

            End Class 'VAKTERow

        End Class
        Partial Public Class WBELASTENUIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Column objects for the "WBELASTENUID" table: the same eight core columns as
            ''' VAKTETable plus VALUE1. As field initializers they exist before the constructor's
            ''' AddColumns and InitClass calls.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 is declared alongside the core columns with a Nothing default.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)


            ' Protected Constructor
            Protected Sub New()
                ' Tabellen-Name und Spalten-Erzeugung
                MyBase.New("WBELASTENUID")
                ' Follows the same order as the sibling tables: the base constructor names the
                ' table "WBELASTENUID", then AddColumns runs before InitClass.
                AddColumns()
                InitClass()

            End Sub

        End Class

#End Region

    End Class

End Namespace
