' Defines, inside VGARView, typed model tables whose rows share one layout: a string key, a
' REFPKEY string, an integer IDX and a group of string value fields, plus an ID group for
' USERDATAENIDBER. Each table keeps its columns as read-only instance fields, registers them in
' Columns in a fixed order while it is built, and then calls InitClass. NewRow builds the typed
' row bound to the table and runs InitRow, which stamps the key column with the row's identifier.
' Typed row properties cast the row's container back to its table and read or write through that
' table's own column objects. Clone builds an empty instance through the protected constructor and
' hands it to InitClone.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PO7DataClassLibrary.BaseTypes.P6
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.VGAR

    Partial Public Class VGARView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Tables"

#Region "TAXERMTable"

        Partial Public Class TAXERMTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column accessors"

            ''' <summary>
            ''' PKEY is the only column in this table flagged IsPKey. InitRow fills PrimaryKeyColumn
            ''' on every row made by NewRow. VB runs these field initializers right after MyBase.New
            ''' returns, so the column objects already exist when the constructor body calls
            ''' AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only column here typed as Integer. The row's IDX property is Integer to
            ''' match, so Get and Set on it pass integers, not strings.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            ''' <summary>
            ''' VALUE and the four VALUE-prefixed columns after it form one group of strings.
            ''' USERDATAENIDBERTable repeats the same suffixes (FIC, QMODE, INFOCONDPARAM, DB) for
            ''' an ID group as well.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Adds each field to Columns in declaration order, so Columns holds PKEY, REFPKEY,
            ''' IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. A new column needs
            ''' both a field and a line here. A field left out of this list is absent from Columns,
            ''' even though the typed row would still have a property that passes it to Get and Set.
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

#End Region

#Region "ModelTable Generated Stuff"

#Region "Constructors"

            ''' <summary>
            ''' Builds a table with no parent and only the table name "TAXERM"; Clone uses it. The
            ''' steps run in this order: base setup, field initializers, AddColumns, then InitClass,
            ''' so InitClass runs with every column already in Columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TAXERM")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Passes the VGARTable parent and the table name to the base, then registers the
            ''' columns before InitClass, in the same order as the protected constructor.
            ''' </summary>
            Public Sub New(parentTable As VGARTable)
                MyBase.New("TAXERM", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Each instance owns fresh column objects, so the clone's columns are distinct from
            ''' this table's. InitClone gets the empty table and its result is returned as the base
            ''' ModelTable type, so callers that need TAXERMTable members must cast it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TAXERMTable())
            End Function

#End Region

            ''' <summary>
            ''' Copies the row's RowIdentifier into the key column so a new row starts with a key
            ''' and needs no separate key assignment. For example, a row whose RowIdentifier is r
            ''' reads back r from PKEY. It returns the same row object so NewRow can hand it back in
            ''' one expression.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Passes Me as the row's table, which the typed properties later expect to find as a
            ''' TAXERMTable. It then runs InitRow before returning, so callers always receive a row
            ''' whose key is already set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TAXERMRow(Me))
            End Function

            ''' <summary>
            ''' Reports TAXERMRow as the row class, so base code that works with Type values sees
            ''' the typed row rather than the generic ModelRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(TAXERMRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' The three tables in this file that override TableKind all return
                    ' DCTypeTable.
                    Return enumTableKind.DCTypeTable
                End Get
            End Property

#End Region

#Region "Typed Row"

            ''' <summary>
            ''' Holds no data fields of its own. Every property goes through the base Get and Set
            ''' using a column object taken from the row's container table.
            ''' </summary>
            Public Class TAXERMRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The properties cast _container with DirectCast. If the row's container is not a
                ''' TAXERMTable, each property access throws InvalidCastException.
                ''' </summary>
                Public Sub New(table As TAXERMTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY replaces the value InitRow copied from RowIdentifier.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' The column is looked up on the row's own table instance. Column objects
                        ' are per-instance fields, so a cloned table's PKEYColumn is a different
                        ' object from this one's.
                        Return [Get](DirectCast(_container, TAXERMTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXERMTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, TAXERMTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXERMTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' Reads through the Integer-typed IDXColumn. Any conversion between stored
                        ' value and Integer is left to the base Get.
                        Return [Get](DirectCast(_container, TAXERMTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, TAXERMTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, TAXERMTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXERMTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, TAXERMTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXERMTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, TAXERMTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXERMTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, TAXERMTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXERMTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' VALUEDB is the last column registered by AddColumns, so it is the last
                        ' entry in Columns.
                        Return [Get](DirectCast(_container, TAXERMTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, TAXERMTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "UAKTGRUTable"

        ''' <summary>
        ''' Same columns, construction order, key stamping and typed row as TAXERMTable; only the
        ''' table name and the class names differ. Unlike TAXERMTable, it is not declared Partial. A
        ''' change to the shared layout has to be repeated in each table by hand.
        ''' </summary>
        Public Class UAKTGRUTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column accessors"

            ''' <summary>
            ''' Every table in this file declares its own column objects; none of the tables shares
            ''' column instances with another.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Uses the same order as the TAXERMTable list. Code that reads columns by position
            ''' gets the same layout from both tables.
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

#End Region

#Region "ModelTable Generated Stuff"

#Region "Constructors"

            Protected Sub New()
                ' The name "UAKTGRU" is the only thing that sets this table apart from its
                ' siblings when the base sees it, apart from its class.
                MyBase.New("UAKTGRU")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As VGARTable)
                MyBase.New("UAKTGRU", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' New UAKTGRUTable() is allowed here because the parameterless constructor is
                ' Protected and the call comes from inside the class.
                Return InitClone(New UAKTGRUTable())
            End Function

#End Region

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PrimaryKeyColumn is read from this table. The stamped key is therefore written
                ' through this table's column, not through a column from another instance.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New UAKTGRURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(UAKTGRURow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.DCTypeTable
                End Get
            End Property

#End Region

#Region "Typed Row"

            ''' <summary>
            ''' Its properties cast _container to UAKTGRUTable. A UAKTGRURow cannot be read through
            ''' a TAXERMTable, even though both have the same column names.
            ''' </summary>
            Public Class UAKTGRURow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As UAKTGRUTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Each property access repeats the cast and the field lookup. Nothing is
                        ' cached on the row, so there is no per-row state to keep in sync if the
                        ' container's columns are read again.
                        Return [Get](DirectCast(_container, UAKTGRUTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, UAKTGRUTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, UAKTGRUTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, UAKTGRUTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, UAKTGRUTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, UAKTGRUTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, UAKTGRUTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, UAKTGRUTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, UAKTGRUTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, UAKTGRUTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, UAKTGRUTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, UAKTGRUTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, UAKTGRUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, UAKTGRUTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, UAKTGRUTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, UAKTGRUTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "ÜBERGKLATable"

        ''' <summary>
        ''' Both the class identifier and the table name use the letter Ü. VB accepts Unicode
        ''' letters in identifiers. Any code that matches this table by name must use the same
        ''' character.
        ''' </summary>
        Public Class ÜBERGKLATable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column accessors"

            ''' <summary>
            ''' Same column set as the other two VALUE-only tables, with PKEY again the single
            ''' column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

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

#End Region

#Region "ModelTable Generated Stuff"

#Region "Constructors"

            Protected Sub New()
                ' The name string must match the one in the parent constructor below. Both
                ' constructors pass "ÜBERGKLA", so a clone carries the same name as the original.
                MyBase.New("ÜBERGKLA")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As VGARTable)
                MyBase.New("ÜBERGKLA", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts without a parent table, because the protected constructor
                ' passes none to the base.
                Return InitClone(New ÜBERGKLATable())
            End Function

#End Region

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' For example, a row whose RowIdentifier is r reads back r from its PKEY property
                ' as soon as NewRow returns.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The new ÜBERGKLARow is bound to Me before InitRow writes its key, so the key is
                ' written through this table's PrimaryKeyColumn.
                Return InitRow(New ÜBERGKLARow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ÜBERGKLARow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.DCTypeTable
                End Get
            End Property

#End Region

#Region "Typed Row"

            ''' <summary>
            ''' It follows the same pattern as TAXERMRow and UAKTGRURow: one property per column,
            ''' each routed through the container table.
            ''' </summary>
            Public Class ÜBERGKLARow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ÜBERGKLATable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, ÜBERGKLATable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ÜBERGKLATable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, ÜBERGKLATable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ÜBERGKLATable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only property in this row class typed Integer; all the others are
                ''' String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, ÜBERGKLATable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, ÜBERGKLATable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, ÜBERGKLATable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ÜBERGKLATable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, ÜBERGKLATable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ÜBERGKLATable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, ÜBERGKLATable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ÜBERGKLATable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, ÜBERGKLATable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ÜBERGKLATable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' This closes the ÜBERGKLA row, whose property list matches the eight
                        ' columns added by AddColumns.
                        Return [Get](DirectCast(_container, ÜBERGKLATable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ÜBERGKLATable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "USERDATAENIDBERTable"

        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column accessors"

            ''' <summary>
            ''' Registered with PKEY, REFPKEY and IDX like the other tables. It then adds an ID
            ''' group of five string columns before the VALUE group, giving thirteen columns in
            ''' total.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            ''' <summary>
            ''' ID and its four suffixed columns mirror the VALUE group below them.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
            ''' <summary>
            ''' The VALUE group here matches the one in the three other tables in name and type.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#End Region

#Region "ModelTable Generated Stuff"

#Region "Constructors"

            ''' <summary>
            ''' Follows the same construction order as the other tables: base setup with the name
            ''' "USERDATAENIDBER", field initializers, AddColumns, then InitClass. All thirteen
            ''' columns therefore exist as objects before any registration step runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

#End Region

#End Region

        End Class

#End Region

#End Region

    End Class

End Namespace
