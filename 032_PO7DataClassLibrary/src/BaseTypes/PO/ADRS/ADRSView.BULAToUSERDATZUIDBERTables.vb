' Defines typed tables nested in ADRSView for the BULA, DEBWAEHRSL and USERDATZUIDBER tables, plus
' a Partial declaration of USERDATAENIDBERTable that only fixes its base type. Each table derives
' from ModelTable, holds its columns as read-only ModelColumn fields, registers them in Columns
' from its constructor and then calls InitClass. Rows are made through NewRow, which builds the
' nested typed row and passes it through InitRow before returning it. Each row property reads or
' writes one column through the base Get/Set by casting _container back to the owning table to
' reach the matching column field. All three tables start with the PKEY, REFPKEY and IDX columns,
' followed by groups of string columns that share the FIC, QMODE, INFOCONDPARAM and DB suffixes.
Imports ObroFen.Data
Imports ObroFen.Data.specialized
Imports ObroFen.Data.Generic
Imports PatConstants


Namespace BaseTypes.PO.ADRS
    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView


#Region "BULATable"
        Partial Public Class BULATable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Columns"

            ''' <summary>
            ''' Marked IsPKey, this is the table's key column; like every string column in this file
            ''' it is built with Nothing as the second constructor argument, and InitRow writes to
            ''' it through PrimaryKeyColumn rather than through this field.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY and IDX follow the key in all three tables of this file, so the same three
            ''' leading fields and row properties exist on every row type here.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column in the file and gets 0 as its second constructor
            ''' argument, so its row property uses Get/Set of Integer instead of String.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' VALUE heads a group of five string columns: the base name plus the FIC, QMODE,
            ''' INFOCONDPARAM and DB suffixes. DEBWAEHRSL and USERDATZUIDBER declare the same group.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 exists only in BULA, and it is the only column in this file that AddColumns
            ''' gives an extended property.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)

#End Region

#Region "New"


            ''' <summary>
            ''' Passes the table name "BULA" and the owning ADRSTable to the base, then registers
            ''' the columns before InitClass, so InitClass runs against a complete Columns
            ''' collection.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSTable)
                MyBase.New("BULA", parentTable)

                AddColumns()
                InitClass()
            End Sub
#End Region

#Region "Clone"

            ''' <summary>
            ''' Clone() creates a new table as a child of the view
            ''' </summary>
            ''' <remarks>The returned table has to be added to _PO7Tables collection</remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone is handed a new BULATable built with no parentTable argument, so the
                ' copy gets its own column objects from the field initializers instead of sharing
                ' this instance's.
                Return InitClone(New BULATable)
            End Function
#End Region

#Region "Add columns to collection"
            ''' <summary>
            ''' Each column field must be added here to become part of Columns. Declaring a field
            ''' without an Add leaves it out of the collection.
            ''' </summary>
            Protected Sub AddColumns()

                ' Added in declaration order: key, REFPKEY, IDX, then the VALUE group, with VALUE1
                ' last.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)

                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)

                ' Sets the ColFunction extended property to DESC1 on VALUE1 after the column is in
                ' the collection. No other column in the file gets this property.
                VALUE1Column.ExtendedProperties.Item("ColFunction") = "DESC1"

            End Sub

#End Region

#Region "Init"
            ''' <summary>
            ''' Runs on every row that NewRow creates. When the BBDB constant is defined, it copies
            ''' RowIdentifier into the primary key column, so a new row has a key before any caller
            ''' sets PKEY. Otherwise the row comes back untouched.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
#If BBDB Then
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
#End If

                ' Returns the same instance it was given, so NewRow hands the caller the row
                ' object it created.
                Return result

            End Function


#End Region

#Region "NewRow"

            ''' <summary>
            ''' Builds a BULARow bound to this table and runs it through InitRow. The declared
            ''' return type is ModelRowBase, so callers must cast to BULARow to use the typed
            ''' properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BULARow(Me))

            End Function

            ''' <summary>
            ''' Reports BULARow, the type NewRow creates. If a different row class is used, this
            ''' property and NewRow must change together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BULARow)
                End Get
            End Property

            ''' <summary>
            ''' All three tables in this file report SUPPORT as their kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SUPPORT
                End Get
            End Property

#End Region

#Region "BULARow"
            ''' <summary>
            ''' Typed row for BULA. Every property casts _container to BULATable with DirectCast to
            ''' reach its column field, so a BULARow whose container is any other table type throws
            ''' InvalidCastException on first property access.
            ''' </summary>
            Public Class BULARow
                Inherits ObroFen.Data.ModelRow

#Region "Ctor"
                Public Sub New(ByVal table As BULATable)
                    MyBase.New(table)

                End Sub

#End Region

#Region "Properties"

                ''' <summary>
                ''' The setter writes straight into the key column. In BBDB builds it overwrites the
                ''' RowIdentifier value that InitRow stored.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BULATable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, BULATable).PKEYColumn, value)
                    End Set
                End Property


                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BULATable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, BULATable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Uses Get/Set of Integer to match IDXColumn, which is declared as ModelColumn(Of
                ''' Integer).
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, BULATable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, BULATable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUE and the four properties after it map one to one onto the VALUE group
                ''' columns, in the same order as AddColumns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BULATable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, BULATable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BULATable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, BULATable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BULATable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, BULATable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BULATable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, BULATable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BULATable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, BULATable).VALUEDBColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The extra property only BULARow has, backed by the column that carries the
                ''' ColFunction setting.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BULATable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, BULATable).VALUE1Column, value)
                    End Set
                End Property


#End Region

            End Class


#End Region

        End Class
#End Region

#Region "DEBWAEHRSLTable"
        ''' <summary>
        ''' Has the same key columns and VALUE group as BULA but no VALUE1 and no extended property.
        ''' Unlike BULATable it is not Partial and declares its parameterless constructor here.
        ''' </summary>
        Public Class DEBWAEHRSLTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Fields"

            ' Data table columns
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)


#End Region

#Region "Ctor"
            ''' <summary>
            ''' Used for ModelRow.Clone, it will not add the table to the collection
            ''' </summary>
            Protected Sub New()
                ' Passes only the table name and no parent. It still calls AddColumns and then
                ' InitClass, so a table built this way has the full column set.
                MyBase.New("DEBWAEHRSL")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' The public constructor ties the table to an ADRSTable parent. Both constructors call
            ''' AddColumns and InitClass in the same order, so a change to one should be mirrored in
            ''' the other.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New("DEBWAEHRSL", parentTable)

                AddColumns()
                InitClass()

            End Sub

#End Region

#Region "Clone"
            ''' <summary>
            ''' Clone() creates a new table as a child of the view
            ''' </summary>
            ''' <remarks>The returned table has to be added to _PO7Tables collection</remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds the copy through the protected parentless constructor, so InitClone
                ' receives a table with fresh column objects and no parent.
                Return InitClone(New DEBWAEHRSLTable)
            End Function

#End Region

#Region "Add columns to collection"
            ''' <summary>
            ''' The same order as BULA without VALUE1. Nothing here sets ColFunction.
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

#Region "Init"

            ''' <summary>
            ''' Same BBDB-only key assignment as BULA. In non-BBDB builds PKEY is left for the
            ''' caller to set.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
#If BBDB Then
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
#End If

                Return result

            End Function


#End Region

#Region "NewRow"

            ''' <summary>
            ''' Every DEBWAEHRSLRow created here passes through InitRow before the caller sees it.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New DEBWAEHRSLRow(Me))

            End Function

            ''' <summary>
            ''' Must stay in step with the row class NewRow instantiates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(DEBWAEHRSLRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SUPPORT
                End Get
            End Property

#End Region

#Region "DEBWAEHRSLRow"
            ''' <summary>
            ''' Typed row for DEBWAEHRSL. The properties reach their columns by casting _container
            ''' to DEBWAEHRSLTable, so a row held by any other table type fails the DirectCast.
            ''' </summary>
            Public Class DEBWAEHRSLRow
                Inherits ObroFen.Data.ModelRow

#Region "Ctor"
                Public Sub New(ByVal table As DEBWAEHRSLTable)
                    MyBase.New(table)

                End Sub

#End Region

#Region "Properties"

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, DEBWAEHRSLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, DEBWAEHRSLTable).PKEYColumn, value)
                    End Set
                End Property


                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, DEBWAEHRSLTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, DEBWAEHRSLTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Integer accessor matching the Integer IDX column. All other properties on this
                ''' row are strings.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, DEBWAEHRSLTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, DEBWAEHRSLTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUE through VALUEDB follow the VALUE group in AddColumns order. This row has
                ''' no VALUE1 property.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, DEBWAEHRSLTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, DEBWAEHRSLTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, DEBWAEHRSLTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, DEBWAEHRSLTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, DEBWAEHRSLTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, DEBWAEHRSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, DEBWAEHRSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, DEBWAEHRSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, DEBWAEHRSLTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, DEBWAEHRSLTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class

#End Region

        End Class

#End Region

#Region "USERDATZUIDBERTable"
        ''' <summary>
        ''' Puts an ID group in front of the VALUE group, for thirteen columns in total: three key
        ''' columns and five in each group. It has no extended property and, like DEBWAEHRSL,
        ''' declares both constructors here.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Fields"

            ' Data table columns
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' The ID group repeats the VALUE group's suffixes one for one: ID, IDFIC, IDQMODE,
            ''' IDINFOCONDPARAM, IDDB.
            ''' </summary>
            Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)

            ''' <summary>
            ''' The VALUE group here matches the one in the other two tables, so code reading VALUE
            ''' columns by name finds them in all three.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)


#End Region

#Region "Ctor"
            ''' <summary>
            ''' Used for ModelRow.Clone, it will not add the table to the collection
            ''' </summary>
            Protected Sub New()
                ' Parentless constructor used by Clone. It builds the complete column set before
                ' InitClass, just like the public constructor.
                MyBase.New("USERDATZUIDBER")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Binds the table to its ADRSTable parent under the name USERDATZUIDBER.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New("USERDATZUIDBER", parentTable)

                AddColumns()
                InitClass()

            End Sub

#End Region

#Region "Clone"
            ''' <summary>
            ''' Clone() creates a new table as a child of the view
            ''' </summary>
            ''' <remarks>The returned table has to be added to _PO7Tables collection</remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone gets a new parentless USERDATZUIDBERTable whose columns come from its
                ' own field initializers.
                Return InitClone(New USERDATZUIDBERTable)
            End Function

#End Region

#Region "Add columns to collection"
            ''' <summary>
            ''' Columns are registered in three blocks, key columns, ID group and VALUE group, which
            ''' matches the field order and the row properties.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)

                ' The ID group goes in before the VALUE group. A column added to either group
                ' needs a field, an Add here and a row property.
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)

                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

#End Region

#Region "Init"

            ''' <summary>
            ''' The same BBDB-conditional key assignment as the other two tables, so the three
            ''' behave alike when NewRow creates a row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
#If BBDB Then
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
#End If

                Return result

            End Function


#End Region

#Region "NewRow"

            ''' <summary>
            ''' Creates the typed USERDATZUIDBERRow and runs it through InitRow. The declared return
            ''' type is ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' SUPPORT, the same kind as BULA and DEBWAEHRSL.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.SUPPORT
                End Get
            End Property

#End Region

#Region "USERDATZUIDBERRow"
            ''' <summary>
            ''' Typed row for USERDATZUIDBER. Every accessor casts _container to
            ''' USERDATZUIDBERTable, so the row must belong to that table type or the cast throws.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Ctor"
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)

                End Sub

#End Region

#Region "Properties"

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property


                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' ID and the four properties after it cover the ID group, in the order the columns
                ''' were added.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property


                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property


                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property


                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The VALUE properties start here and follow the VALUE group in the same order as
                ''' AddColumns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The last property, backed by VALUEDBColumn, the thirteenth and final column
                ''' registered in AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class

#End Region

        End Class

#End Region

#Region "USERDATAENIDBERTable"
        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Fields"




#End Region

        End Class
#End Region

    End Class

End Namespace
