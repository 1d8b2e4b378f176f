' Defines three typed table schemas nested in VGARView, named PAERZGRU, PAVISBLATT and PAVISVGART,
' each built on ModelTable with its own set of ModelColumn fields. Each table's constructor passes
' the table name to the base class, registers its columns through AddColumns and only then calls
' InitClass. A new row is made through NewRow, which builds the typed row and passes it through
' InitRow so its primary key column receives the row's RowIdentifier. The PAERZGRU and PAVISBLATT
' row classes expose one typed property per column, and each property reaches the column object by
' casting its container back to the owning table.
Option Explicit On
Option Infer Off

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.VGAR

    Partial Public Class VGARView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class PAERZGRUTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Column objects are ReadOnly instance fields, so each table instance owns its own
            ''' set. The row properties below look them up through the table rather than storing
            ''' copies. PKEY is the only column in this table flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only Integer column here; every other column holds String values.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4")
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5")
            Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6")
            Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7")
            Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8")

            ''' <summary>
            ''' Parameterless and protected so that Clone can create an empty instance without a
            ''' parent table. It registers the same columns and runs the same InitClass step as the
            ''' public constructor.
            ''' </summary>
            Protected Sub New()

                MyBase.New("PAERZGRU")

                ' Spalten hinzufügen
                AddColumns()

                ' Initialisierungen ausführen
                InitClass()

            End Sub

            ''' <summary>
            ''' Used when the table hangs under a VGARTable. The base constructor receives the table
            ''' name "PAERZGRU" and the parent; the column setup that follows is identical to the
            ''' parameterless path.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARTable)

                MyBase.New("PAERZGRU", parentTable)

                ' Spalten hinzufügen
                AddColumns()

                ' Initialisierungen ausführen
                InitClass()

            End Sub

            ''' <summary>
            ''' Builds a fresh PAERZGRUTable through the protected constructor, so the clone already
            ''' has all sixteen columns registered before InitClone receives it and its result is
            ''' returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New PAERZGRUTable())

            End Function

            ''' <summary>
            ''' Columns are added in the order the fields are declared, so the position of each
            ''' column in Columns follows this sequence. Adding a field without adding it here
            ''' leaves it outside the Columns collection.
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
                Columns.Add(VALUE2Column)
                ' Tags VALUE2 with a "ColFunction" extended property. Only VALUE2 in this table
                ' carries such a tag; the other fifteen columns get none.
                VALUE2Column.ExtendedProperties("ColFunction") = "VG11Q"
                Columns.Add(VALUE3Column)
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                Columns.Add(VALUE6Column)
                Columns.Add(VALUE7Column)
                Columns.Add(VALUE8Column)

            End Sub

            ''' <summary>
            ''' Every row produced by NewRow passes through here. The base class's PrimaryKeyColumn
            ''' is set to the row's RowIdentifier, so a new row has a key value before any caller
            ''' touches it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Initialisierung des PrimaryKeys
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed PAERZGRURow bound to this table and hands it to InitRow, which
            ''' returns the same instance with its key filled.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PAERZGRURow(Me))
            End Function

            ''' <summary>
            ''' Reports PAERZGRURow as the row class, matching the type NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(PAERZGRURow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as TKStandard, the same value PAVISBLATTTable returns.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.TKStandard
                End Get
            End Property

            Partial Public Class PAERZGRURow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row is constructed with its owning PAERZGRUTable, which the base ModelRow
                ''' receives.
                ''' </summary>
                Public Sub New(ByVal table As PAERZGRUTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each accessor casts _container to PAERZGRUTable to reach the matching column
                ''' field, then reads or writes through the base [Get] and [Set]. CType throws
                ''' InvalidCastException if _container is not a PAERZGRUTable.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed as Integer to match IDXColumn, the only non-String column in this row.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, PAERZGRUTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes the column that AddColumns tags with the ColFunction extended
                ''' property; the accessor itself treats it like any other String column.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUE5Column, value)
                    End Set
                End Property

                Public Property VALUE6() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUE6Column, value)
                    End Set
                End Property

                Public Property VALUE7() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUE7Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last accessor; the properties follow the same order as the column fields and
                ''' AddColumns.
                ''' </summary>
                Public Property VALUE8() As String
                    Get
                        Return [Get](CType(_container, PAERZGRUTable).VALUE8Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAERZGRUTable).VALUE8Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class PAVISBLATTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Holds the same first eight columns as PAERZGRUTable, with PKEY flagged IsPKey, but
            ''' has no VALUE1 to VALUE8 columns.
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
            ''' Protected and parameterless for use by Clone; it registers the same eight columns
            ''' and then runs InitClass.
            ''' </summary>
            Protected Sub New()

                MyBase.New("PAVISBLATT")

                ' Spalten hinzufügen
                AddColumns()

                ' Initialisierungen ausführen
                InitClass()

            End Sub

            ''' <summary>
            ''' Passes the table name "PAVISBLATT" and the parent VGARTable to the base class before
            ''' adding columns and running InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARTable)

                MyBase.New("PAVISBLATT", parentTable)

                ' Spalten hinzufügen
                AddColumns()

                ' Initialisierungen ausführen
                InitClass()

            End Sub

            ''' <summary>
            ''' Creates an empty PAVISBLATTTable with all eight columns already registered, then
            ''' lets InitClone complete it and return it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New PAVISBLATTTable())

            End Function

            ''' <summary>
            ''' Column order in Columns follows this sequence. No column in this table receives a
            ''' ColFunction extended property.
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
            ''' Fills the base class's primary key column with the row's RowIdentifier so that each
            ''' row from NewRow starts with a key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Initialisierung des PrimaryKeys
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a PAVISBLATTRow bound to this table and returns it after InitRow has set its
            ''' key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PAVISBLATTRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow creates, PAVISBLATTRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(PAVISBLATTRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as TKStandard.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.TKStandard
                End Get
            End Property

            Partial Public Class PAVISBLATTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The owning PAVISBLATTTable is passed straight to the base ModelRow.
                ''' </summary>
                Public Sub New(ByVal table As PAVISBLATTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Casts _container to PAVISBLATTTable to reach PKEYColumn; a container of any
                ''' other type makes CType throw InvalidCastException.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, PAVISBLATTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAVISBLATTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, PAVISBLATTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAVISBLATTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer-typed to match IDXColumn, as in the PAERZGRU row.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, PAVISBLATTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, PAVISBLATTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, PAVISBLATTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAVISBLATTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, PAVISBLATTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAVISBLATTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, PAVISBLATTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAVISBLATTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, PAVISBLATTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAVISBLATTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Final accessor; this row exposes exactly the eight columns that AddColumns
                ''' registers.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, PAVISBLATTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PAVISBLATTTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class PAVISVGARTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Has the same eight base columns as PAVISBLATTTable plus VALUE1 to VALUE3, with PKEY
            ''' as the IsPKey column.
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
            ''' VALUE1 to VALUE3 are the columns that AddColumns tags with ColFunction values.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")

            ''' <summary>
            ''' Protected parameterless constructor that Clone uses; it adds all eleven columns and
            ''' runs InitClass.
            ''' </summary>
            Protected Sub New()

                MyBase.New("PAVISVGART")

                ' Spalten hinzufügen
                AddColumns()

                ' Initialisierungen ausführen
                InitClass()

            End Sub

            ''' <summary>
            ''' Passes the table name "PAVISVGART" and the parent VGARTable to the base class, then
            ''' follows the same AddColumns and InitClass order.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARTable)

                MyBase.New("PAVISVGART", parentTable)

                ' Spalten hinzufügen
                AddColumns()

                ' Initialisierungen ausführen
                InitClass()

            End Sub

            ''' <summary>
            ''' Creates a new PAVISVGARTTable with its eleven columns registered and passes it to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New PAVISVGARTTable())

            End Function

            ''' <summary>
            ''' Each ColFunction tag is set immediately after its column is added. In this table
            ''' three columns are tagged, each with a different value.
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
                ' VALUE1 receives the ColFunction value "CONTEXT".
                VALUE1Column.ExtendedProperties("ColFunction") = "CONTEXT"
                Columns.Add(VALUE2Column)
                ' VALUE2 receives the ColFunction value "QMODE".
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                ' VALUE3 receives the ColFunction value "INFOCONDPARAM", the last tag set in this
                ' table.
                VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"

            End Sub

            ''' <summary>
            ''' Sets the base class's primary key column to the row's RowIdentifier for every row
            ''' that NewRow creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Initialisierung des PrimaryKeys
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a PAVISVGARTRow bound to this table and returns it after InitRow has keyed
            ''' it. Unlike the other two tables, this class does not override RowType or TableKind.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PAVISVGARTRow(Me))
            End Function

        End Class

    End Class

End Namespace
