' Defines the typed table and row classes nested in BV_RT_FABASMANBERView. Three tables,
' RT_LZZTDIFBER, RT_LZZTEINBER and RT_LZENDEBER, share one identical eight-column layout. A
' fourth, RT_ZHLUEBERBER, declares the same columns and a protected constructor. Each table keeps
' its columns as read-only fields, adds them to its Columns collection during construction and
' then calls InitClass. New rows come from NewRow, which builds the matching typed row and passes
' it through InitRow so the primary key column is filled from the row's RowIdentifier. The typed
' rows read and write values by casting their container back to their own table class and handing
' that table's column object to Get or Set.
Option Explicit On
Option Infer Off

Imports System.Data.SqlClient


Imports PatConst = PatConstants
Imports PO7DataAccessLibrary = ObroFen
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports SysLib = StringHlp
Imports Lib04
Imports ObroFen
Imports System.ComponentModel

Namespace BaseTypes.P6.AKTE

    ''' <summary>
    ''' Die verschiedenen Tabellen der View BV_RT_FABASMANBER
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class BV_RT_FABASMANBERView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Definiert die Struktur der Tabelle <see cref="BV_RT_FABASMANBERView.RT_LZZTDIFBERTable">RT_LZZTDIFBERTable</see>
        ''' </summary>
        ''' <remarks></remarks>
        Partial Public Class RT_LZZTDIFBERTable : Inherits ObroFen.Data.Specialized.ModelTable

            'Spaltendefinitionen
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY defaults to Nothing, like PKEY above it. Only PKEY is flagged IsPKey, so it
            ''' is the single key column of this layout.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only non-string column. Its column default is 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' VALUE and the four VALUE-prefixed columns after it are all strings with a default of
            ''' Nothing.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' This constructor is protected and takes no parent. Clone uses it to create the fresh
            ''' instance handed to InitClone.
            ''' </summary>
            Protected Sub New()
                ' The name passed to the base must stay RT_LZZTDIFBER. In Visual Basic the field
                ' initializers above run right after this base call, so every column field is
                ' already set when AddColumns reads it.
                MyBase.New("RT_LZZTDIFBER")
                ' AddColumns runs before InitClass, so the Columns collection already holds all
                ' eight columns when InitClass is called.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This public constructor attaches the table to a BV_RT_FABASMANBERTable parent by
            ''' passing it to the base. Otherwise it follows the same sequence as the protected
            ''' constructor: table name, then AddColumns, then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_RT_FABASMANBERTable)
                MyBase.New("RT_LZZTDIFBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is created through the protected parameterless constructor. It therefore
            ''' starts without a parent table and with its own new column objects. Whatever else is
            ''' copied into it is decided by InitClone in the base class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RT_LZZTDIFBERTable)
            End Function

            ''' <summary>
            ''' Die Spalte der Tabelle werden hier zugefügt
            ''' </summary>
            ''' <remarks></remarks>
            Protected Sub AddColumns()
                ' The order of these Add calls fixes the column order in Columns, eight in all,
                ' PKEY first and VALUEDB last. A column field declared above but left out here
                ' would not belong to the table's Columns collection.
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
            ''' NewRow calls this for the row it creates. It modifies the row it is given and
            ''' returns that same instance.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The inherited PrimaryKeyColumn receives the row's RowIdentifier, so a new row
                ' carries a key value before any caller assigns one. PKEYColumn is the only column
                ' marked IsPKey in this table.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a row bound to this table and passes it through InitRow. The declared return
            ''' type is ModelRowBase, so callers must cast the result to RT_LZZTDIFBERRow to reach
            ''' the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New RT_LZZTDIFBERRow(Me))
            End Function


            ''' <summary>
            ''' This must name the same class that NewRow constructs; otherwise code that relies on
            ''' RowType would disagree with the rows the table actually produces.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(RT_LZZTDIFBERRow)
                End Get
            End Property


            ' TableKind property
            Public Overrides ReadOnly Property TableKind() As PatConst.enumTableKind
                Get
                    ' The three complete tables in this file all report Native here.
                    Return PatConst.enumTableKind.Native
                End Get
            End Property


            ''' <summary>
            ''' Definiert die Struktur von einzelnen Datensätzen von <see cref="BV_RT_FABASMANBERView.RT_LZZTDIFBERTable">RT_LZZTDIFBERTable</see>
            ''' </summary>
            ''' <remarks></remarks>
            Public Class RT_LZZTDIFBERRow : Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The properties below cast _container to RT_LZZTDIFBERTable with DirectCast,
                ''' which throws InvalidCastException for any other type. Building the row with this
                ''' table type, as NewRow does, keeps that cast valid.
                ''' </summary>
                Public Sub New(ByVal table As RT_LZZTDIFBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Each property fetches its column object from the owning table and passes the
                ''' column object itself, not its name, to the generic Get or Set.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX uses Get(Of Integer) and Set(Of Integer) to match the Integer type of
                ''' IDXColumn. The type argument has to agree with the column's declared type.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, RT_LZZTDIFBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](Of Integer)(DirectCast(_container, RT_LZZTDIFBERTable).IDXColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' The setter parameter is called NewValue here instead of Value, which changes
                ''' nothing in how the value is stored.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).VALUEColumn)
                    End Get
                    Set(ByVal NewValue As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).VALUEColumn, NewValue)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEFIC and the string properties after it follow the same pattern as PKEY:
                ''' cast the container, pick the matching column, then get or set.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the last column added in AddColumns. Its getter and setter use the
                ''' same column object, as every property in this row class does.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTDIFBERTable).VALUEDBColumn, Value)
                    End Set
                End Property


            End Class

        End Class


        ''' <summary>
        ''' Definiert die Struktur der Tabelle <see cref="BV_RT_FABASMANBERView.RT_LZZTEINBERTable">RT_LZZTEINBERTable</see>
        ''' </summary>
        ''' <remarks></remarks>
        Public Class RT_LZZTEINBERTable : Inherits ObroFen.Data.Specialized.ModelTable

            'Spaltendefinitionen
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' RT_LZZTEINBERTable repeats the RT_LZZTDIFBER layout column for column; only the
            ''' table name and row type differ. A change to one layout has to be made in each table
            ''' separately.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' As in the first table, IDX is the only Integer column and defaults to 0.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' This is the protected parameterless constructor that Clone relies on. It uses the
            ''' same order as the other constructors: base with the table name, then AddColumns,
            ''' then InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RT_LZZTEINBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The parent passed here must be a BV_RT_FABASMANBERTable, the same parent type the
            ''' other tables in this view take.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_RT_FABASMANBERTable)
                MyBase.New("RT_LZZTEINBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone again goes through the protected constructor, so the copy starts without a
                ' parent table.
                Return InitClone(New RT_LZZTEINBERTable)
            End Function

            ''' <summary>
            ''' Die Spalte der Tabelle werden hier zugefügt
            ''' </summary>
            ''' <remarks></remarks>
            Protected Sub AddColumns()
                ' This follows the same add order as RT_LZZTDIFBERTable, so the two tables list
                ' their columns identically.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' A new row gets its key from RowIdentifier here before any caller can set PKEY.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' NewRow must create RT_LZZTEINBERRow and not the row class of another table,
                ' because that row's properties cast their container to RT_LZZTEINBERTable.
                Return InitRow(New RT_LZZTEINBERRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' This has to stay in step with the row class created in NewRow.
                    Return GetType(RT_LZZTEINBERRow)
                End Get
            End Property


            ' TableKind property
            Public Overrides ReadOnly Property TableKind() As PatConst.enumTableKind
                Get
                    ' This table reports Native, as the first table does.
                    Return PatConst.enumTableKind.Native
                End Get
            End Property


            ''' <summary>
            ''' Definiert die Struktur von einzelnen Datensätzen von <see cref="BV_RT_FABASMANBERView.RT_LZZTEINBERTable">RT_LZZTEINBERTable</see>
            ''' </summary>
            ''' <remarks></remarks>
            Public Class RT_LZZTEINBERRow : Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Rows of this class work only in RT_LZZTEINBERTable. The DirectCast in each
                ''' property fails with any other container.
                ''' </summary>
                Public Sub New(ByVal table As RT_LZZTEINBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTEINBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTEINBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTEINBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTEINBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX reads and writes through the Integer-typed column, so the type argument here
                ''' must remain Integer.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, RT_LZZTEINBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](Of Integer)(DirectCast(_container, RT_LZZTEINBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTEINBERTable).VALUEColumn)
                    End Get
                    Set(ByVal NewValue As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTEINBERTable).VALUEColumn, NewValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTEINBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTEINBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTEINBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTEINBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTEINBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTEINBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB closes the property list in the same order as the columns in AddColumns.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZZTEINBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZZTEINBERTable).VALUEDBColumn, Value)
                    End Set
                End Property


            End Class

        End Class


        ''' <summary>
        ''' Definiert die Struktur der Tabelle <see cref="BV_RT_FABASMANBERView.RT_LZENDEBERTable">RT_LZENDEBERTable</see>
        ''' </summary>
        ''' <remarks></remarks>
        Public Class RT_LZENDEBERTable : Inherits ObroFen.Data.Specialized.ModelTable

            'Spaltendefinitionen
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' RT_LZENDEBERTable is the third copy of the same eight-column layout, registered
            ''' under the table name RT_LZENDEBER.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Clone needs this protected constructor to produce an instance without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RT_LZENDEBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Like the other tables, it passes the name and parent to the base before adding
            ''' columns and calling InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_RT_FABASMANBERTable)
                MyBase.New("RT_LZENDEBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy comes from the protected constructor, so it has no parent table, just
                ' like the clones of the other two tables.
                Return InitClone(New RT_LZENDEBERTable)
            End Function

            ''' <summary>
            ''' Die Spalte der Tabelle werden hier zugefügt
            ''' </summary>
            ''' <remarks></remarks>
            Protected Sub AddColumns()
                ' The column order here matches the other tables. Keeping it aligned keeps the
                ' three layouts interchangeable in column position.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The row's RowIdentifier is stored in the primary key column, so every row made
                ' by NewRow has a key from the start.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' This creates RT_LZENDEBERRow, whose properties cast the container to
                ' RT_LZENDEBERTable.
                Return InitRow(New RT_LZENDEBERRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' This must match the class created in NewRow.
                    Return GetType(RT_LZENDEBERRow)
                End Get
            End Property


            ' TableKind property
            Public Overrides ReadOnly Property TableKind() As PatConst.enumTableKind
                Get
                    ' Native is reported here as well.
                    Return PatConst.enumTableKind.Native
                End Get
            End Property


            ''' <summary>
            ''' Definiert die Struktur von einzelnen Datensätzen von <see cref="BV_RT_FABASMANBERView.RT_LZENDEBERTable">RT_LZENDEBERTable</see>
            ''' </summary>
            ''' <remarks></remarks>
            Public Class RT_LZENDEBERRow : Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' As in the other row classes, constructing the row with this exact table type is
                ''' what keeps the DirectCast in every property from failing.
                ''' </summary>
                Public Sub New(ByVal table As RT_LZENDEBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZENDEBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZENDEBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZENDEBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZENDEBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' The Integer type argument matches IDXColumn, whose default is 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, RT_LZENDEBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](Of Integer)(DirectCast(_container, RT_LZENDEBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZENDEBERTable).VALUEColumn)
                    End Get
                    Set(ByVal NewValue As String)
                        [Set](Of String)(DirectCast(_container, RT_LZENDEBERTable).VALUEColumn, NewValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZENDEBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZENDEBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZENDEBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZENDEBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZENDEBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZENDEBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' This is the last typed property, mapped to the last column added in AddColumns.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, RT_LZENDEBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, RT_LZENDEBERTable).VALUEDBColumn, Value)
                    End Set
                End Property


            End Class

        End Class


        ''' <summary>
        ''' Definiert die Struktur der Tabelle <see cref="BV_RT_FABASMANBERView.RT_ZHLUEBERBERTable">RT_ZHLUEBERBERTable</see>
        ''' </summary>
        ''' <remarks></remarks>
        Partial Public Class RT_ZHLUEBERBERTable : Inherits ObroFen.Data.Specialized.ModelTable

            'Spaltendefinitionen
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' RT_ZHLUEBERBERTable declares the same eight column fields as the other tables. Its
            ''' constructor calls AddColumns and InitClass in the same order they do.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Because this constructor is protected, outside code cannot create the table through
            ''' it. It passes the name RT_ZHLUEBERBER to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RT_ZHLUEBERBER")
                ' As in every other table, AddColumns runs before InitClass.
                AddColumns()
                InitClass()
            End Sub

        End Class

    End Class

End Namespace
