' Defines three table types, one per table name, nested in the BV_RT_FABASMANBERView model view,
' each with the same eight columns and its own typed row class. Building a table, from either
' constructor, calls the base constructor with the table name, then registers the column fields in
' the Columns collection, then calls InitClass. NewRow creates a row bound to the table and passes
' it through InitRow, which writes the row's RowIdentifier into the primary key column. Each row
' property casts the row's container back to its own table type and reads or writes through that
' table's column object, so a row only works inside the table type it was built for. Every table
' reports itself as a ViewTable.
Option Strict On
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE

    Partial Public Class BV_RT_FABASMANBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        '''  Table RT_LZBASSTGBER
        ''' </summary>
        Public Class RT_LZBASSTGBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Protected so that outside code must use the parent-taking constructor; Clone uses
            ''' this one to build a copy with no parent table. VB runs the column field initializers
            ''' right after MyBase.New returns, so AddColumns below sees real column objects, not
            ''' Nothing.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RT_LZBASSTGBER")
                ' Columns are registered before InitClass runs, so InitClass finds the full set of
                ' eight columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public path for creating the table under a BV_RT_FABASMANBERTable parent. It repeats
            ''' the column registration and InitClass call of the protected constructor, so both
            ''' paths give the same column layout.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable)
                MyBase.New("RT_LZBASSTGBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy through the protected constructor, so the clone gets its own new
            ''' column objects and no parent link before InitClone works on it. The return type is
            ''' the base ModelTable, so callers must cast the result to reach the typed column
            ''' fields.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RT_LZBASSTGBERTable)
            End Function

#Region "Col "

            ''' <summary>
            ''' Column fields are per instance, not Shared, so two tables never share a ModelColumn
            ''' object. PKEY is the only column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Int32 column and the only one given 0 rather than Nothing as its
            ''' second constructor argument.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) =
                New ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Add columns and link columns to variables"

            ''' <summary>
            ''' The order of these calls sets the order of Columns, from PKEY first to VALUEDB last.
            ''' A new column needs both a field above and an Add here, because the row properties
            ''' reach columns through the fields, not through this collection.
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
            ''' Every row from NewRow passes through here, so its key starts as its RowIdentifier.
            ''' For example, a row whose RowIdentifier is "A1" comes back with "A1" in the primary
            ''' key column before any caller sets it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

#End Region

#Region "New/Linq Row"

            ''' <summary>
            ''' The row is bound to Me and goes through InitRow before it is returned. A row made
            ''' directly with New RT_LZBASSTGBERRow skips InitRow and so does not get its key filled
            ''' in.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RT_LZBASSTGBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow creates, so that code reading RowType agrees
            ''' with the rows this table actually produces.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RT_LZBASSTGBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row for RT_LZBASSTGBERTable. The shown code keeps no fields in this class, and
            ''' each property goes through the container table's column objects.
            ''' </summary>
            Public Class RT_LZBASSTGBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The typed parameter means the container starts as an RT_LZBASSTGBERTable, which
                ''' every CType cast in the properties below depends on.
                ''' </summary>
                Public Sub New(ByVal table As RT_LZBASSTGBERTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' The getter returns whatever InitRow stamped unless a caller has set PKEY since.
                ''' Assigning here replaces that stamped key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' CType on a reference throws InvalidCastException if _container is not an
                        ' RT_LZBASSTGBERTable. The cast is repeated in every accessor rather than
                        ' being stored once.
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        Return [Get](table.PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        [Set](table.PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        Return [Get](table.REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        [Set](table.REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Int32 property. With Option Strict On, a Long or Double must be
                ''' converted explicitly before it is assigned here.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        Return [Get](table.IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        [Set](table.IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE through VALUEDB all follow the same cast-then-Get/Set pattern on their own
                ''' column field. Renaming a column field means changing the matching accessor here
                ''' too.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        Return [Get](table.VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        [Set](table.VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        Return [Get](table.VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        [Set](table.VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        Return [Get](table.VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        [Set](table.VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        Return [Get](table.VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        [Set](table.VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        Return [Get](table.VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASSTGBERTable = CType(_container, RT_LZBASSTGBERTable)
                        [Set](table.VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

#Region "TableKind"

            ''' <summary>
            ''' All three tables in this view return ViewTable here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ViewTable
                End Get
            End Property

#End Region

        End Class

        ''' <summary>
        '''  Table RT_LZBASDATBER
        ''' </summary>
        Public Class RT_LZBASDATBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same construction order as RT_LZBASSTGBERTable, with a base call, column
            ''' registration and then InitClass. Only the table name passed to the base differs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RT_LZBASDATBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public path for creating the table under a BV_RT_FABASMANBERTable parent. It
            ''' registers the same columns in the same order as the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable)
                MyBase.New("RT_LZBASDATBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the protected, parentless constructor, so it owns new column
            ''' objects before InitClone works on it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RT_LZBASDATBERTable)
            End Function

#Region "Col "

            ''' <summary>
            ''' Same eight columns as RT_LZBASSTGBERTable, with the same names, types and key flag.
            ''' These are still separate objects owned by this table instance.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) =
                New ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Add columns and link columns to variables"

            ''' <summary>
            ''' Changing the order of these calls changes column positions in Columns. Keep it
            ''' matched with the other two tables if they are meant to share one layout.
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
            ''' Copies RowIdentifier into the primary key column, the same as the other tables. A
            ''' row with RowIdentifier "B7" leaves NewRow keyed "B7".
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

#End Region

#Region "New/Linq Row"

            ''' <summary>
            ''' Creates an RT_LZBASDATBERRow bound to this table and stamps its key through InitRow
            ''' before handing it back.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RT_LZBASDATBERRow(Me))
            End Function

            ''' <summary>
            ''' Kept matched with the class that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RT_LZBASDATBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row for RT_LZBASDATBERTable. Its accessors only work while _container is that
            ''' table type.
            ''' </summary>
            Public Class RT_LZBASDATBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to a table of the matching type, which the accessor casts below
                ''' depend on.
                ''' </summary>
                Public Sub New(ByVal table As RT_LZBASDATBERTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY As String
                    Get
                        ' Fails with InvalidCastException if the row's container is some other
                        ' table type, for example an RT_LZBASSTGBERTable with the same column
                        ' names.
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        Return [Get](table.PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        [Set](table.PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        Return [Get](table.REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        [Set](table.REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Int32 accessor; Option Strict On requires an explicit conversion from wider
                ''' numeric types.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        Return [Get](table.IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        [Set](table.IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The string properties from VALUE to VALUEDB each reach their own column field
                ''' through the container table.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        Return [Get](table.VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        [Set](table.VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        Return [Get](table.VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        [Set](table.VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        Return [Get](table.VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        [Set](table.VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        Return [Get](table.VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        [Set](table.VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        Return [Get](table.VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZBASDATBERTable = CType(_container, RT_LZBASDATBERTable)
                        [Set](table.VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

#Region "TableKind"

            ''' <summary>
            ''' Reports ViewTable, like the two sibling tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ViewTable
                End Get
            End Property

#End Region

        End Class

        ''' <summary>
        '''  Table RT_LZENDMANBER
        ''' </summary>
        Public Class RT_LZENDMANBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parentless construction used by Clone. It follows the same base call, AddColumns and
            ''' InitClass order as the other two tables.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RT_LZENDMANBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public path for creating the table under a BV_RT_FABASMANBERTable parent. It gives
            ''' the same column layout as the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_RT_FABASMANBERView.BV_RT_FABASMANBERTable)
                MyBase.New("RT_LZENDMANBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is built from a fresh parentless instance, so column objects are never
            ''' shared with the source table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RT_LZENDMANBERTable)
            End Function

#Region "Col "

            ''' <summary>
            ''' Same eight column definitions as the other two tables. PKEY is again the only column
            ''' marked IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) =
                New ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) =
                New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Add columns and link columns to variables"

            ''' <summary>
            ''' Registers the columns in the same order as the other two tables, so each column sits
            ''' at the same position in all three.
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
            ''' Sets the key column to RowIdentifier. Callers that assign PKEY afterwards replace
            ''' that value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

#End Region

#Region "New/Linq Row"

            ''' <summary>
            ''' The only supported way to get an RT_LZENDMANBERRow with its key already set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RT_LZENDMANBERRow(Me))
            End Function

            ''' <summary>
            ''' Must stay matched with the row class that NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RT_LZENDMANBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Typed row for RT_LZENDMANBERTable. Every property casts _container to this table
            ''' type before using its column fields.
            ''' </summary>
            Public Class RT_LZENDMANBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The typed argument keeps the container as RT_LZENDMANBERTable, as the casts
                ''' below require.
                ''' </summary>
                Public Sub New(ByVal table As RT_LZENDMANBERTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY As String
                    Get
                        ' The cast throws if the row sits in a different table type, even one with
                        ' identical column names.
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        Return [Get](table.PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        [Set](table.PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        Return [Get](table.REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        [Set](table.REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Int32 column; values from wider numeric types need an explicit conversion under
                ''' Option Strict On.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        Return [Get](table.IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        [Set](table.IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE through VALUEDB use the same Get/Set path through their own column
                ''' objects.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        Return [Get](table.VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        [Set](table.VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        Return [Get](table.VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        [Set](table.VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        Return [Get](table.VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        [Set](table.VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        Return [Get](table.VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        [Set](table.VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        Return [Get](table.VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Dim table As RT_LZENDMANBERTable = CType(_container, RT_LZENDMANBERTable)
                        [Set](table.VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

#Region "TableKind"

            ''' <summary>
            ''' Reports ViewTable, the same as the other two tables in this view.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ViewTable
                End Get
            End Property

#End Region

        End Class

        Partial Public Class RT_LZZTDIFBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Col "

#End Region


        End Class

    End Class

End Namespace
