' Defines typed table and row classes for three view tables nested in BV_ADRSBERView:
' ADRSBERTable, ADRSFKTBERTable and ADRSIDPABERTable. ADRSFKTBERTable and ADRSIDPABERTable declare
' their columns as read-only ModelColumn fields, register them in their constructors and then call
' InitClass. Their NewRow builds the matching nested row class and passes it through InitRow,
' which seeds the primary key column from the row's RowIdentifier. Every row property reaches its
' column by casting the row's _container back to its owning table type, then delegates to the base
' [Get] or [Set]. All three tables report the VIEWTABLE kind.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PW.AKTEFHGIIS

    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Table definitions"


        Partial Public Class ADRSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "Instancing and initialization"


#End Region

            ''' <summary>
            ''' Creates an ADRSBERRow bound to this table and passes it through InitRow before
            ''' returning it. Callers should use NewRow rather than the row constructor if they want
            ''' the row initialized.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSBERRow(Me))
            End Function


#Region "Properties"

            ''' <summary>
            ''' Complete Type
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Reports the nested row class, so generic code that handles this table can
                    ' tell which row type NewRow produces.
                    Return GetType(ADRSBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Property gives kind of table 
            ''' </summary>
            ''' <value>The kind of table</value>
            ''' <returns>Table kind (PatConstants.enumTableKind)</returns>
            ''' <remarks></remarks>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Marks this table as a view table; ADRSFKTBERTable and ADRSIDPABERTable
                    ' return the same kind.
                    Return enumTableKind.VIEWTABLE
                End Get
            End Property


#End Region

#Region "Specialized methods, properties and types"

            ''' <summary>
            ''' Table row class
            ''' </summary>
            ''' <remarks></remarks>
            Public Class ADRSBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Instancing and initialization"

                ''' <summary>
                ''' Only hands the owning table to the base row. The accessors below cast _container
                ''' to ADRSBERTable, so the row is expected to belong to a table of that type.
                ''' </summary>
                Public Sub New(ByVal table As ADRSBERTable)
                    MyBase.New(table)
                End Sub

#End Region

#Region "Properties"

                ''' <summary>
                ''' Each accessor here casts _container to ADRSBERTable to reach the column field,
                ''' then delegates to the base [Get] or [Set]. If the container is not an
                ''' ADRSBERTable, the cast throws InvalidCastException.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, ADRSBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, ADRSBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Int32 property in this row; it goes through IDXColumn in the
                ''' same way as the string columns.
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return [Get](CType(_container, ADRSBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](CType(_container, ADRSBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The five VALUE properties share one pattern, so adding a variant means adding a
                ''' column on the table and a matching accessor here.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, ADRSBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, ADRSBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, ADRSBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, ADRSBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, ADRSBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

#Region "Relation properties"
#End Region

            End Class
#End Region

        End Class

        ''' <summary>
        ''' Typed view table named ADRSFKTBER with thirteen columns: the key pair PKEY and REFPKEY,
        ''' the integer IDX, five ID columns and five VALUE columns that share the same suffixes.
        ''' </summary>
        Public Class ADRSFKTBERTable
            ' Table char attributes (such as CodeBase inheritance, overrides)
            Inherits ObroFen.Data.Specialized.ModelTable
#Region "Column definitions"
            ''' <summary>
            ''' PKEY is the only column flagged IsPKey; every string column here defaults to
            ''' Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only integer column and defaults to 0 instead of Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' The ID columns mirror the VALUE columns below suffix for suffix, so a change to one
            ''' group usually needs the same change to the other.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region
#Region "Instancing and initialization"
            ''' <summary>
            ''' Protected parameterless constructor, used by Clone. It names the table ADRSFKTBER
            ''' but passes no parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSFKTBER")
                ' Columns are registered before InitClass, so InitClass runs against a table whose
                ' full column set is already in place.
                Me.AddColumns()
                ' Further initialization
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that links the table to a BV_ADRSBERTable parent through the base
            ''' constructor. It then registers the columns and calls InitClass in the same order as
            ''' the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSBERTable)
                MyBase.New("ADRSFKTBER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh ADRSFKTBERTable through the parameterless constructor, so the copy
            ''' has all thirteen columns but no parent table. It then copies the Expressions and
            ''' ExtendedProperties collections into it; the shown code copies no rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim r As New ADRSFKTBERTable()
                Me.Expressions.CopyTo(r.Expressions)
                Me.ExtendedProperties.CopyTo(r.ExtendedProperties)
                Return r
            End Function

            ''' <summary>
            ''' Adds the column fields to Columns in declaration order, each once. A new column
            ''' field also needs a matching Add here before it becomes part of the table.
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
            ''' Writes the row's RowIdentifier into this table's primary key column and returns the
            ''' same row. For example, a row whose RowIdentifier is R1 starts with PKEY set to R1
            ''' when PKEY is the primary key column.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The cast to ModelRowBase reaches RowIdentifier on the passed row. The write goes
                ' through the row's Item indexer, keyed by PrimaryKeyColumn.
                result.Item(Me.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Constructs the typed row and runs it through InitRow, so rows from NewRow carry
            ''' their key. A row built directly with the ADRSFKTBERRow constructor skips this step.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSFKTBERRow(Me))
            End Function

#End Region
#Region "Properties"

            ''' <summary>
            ''' Complete Type
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Reports ADRSFKTBERRow as the row class, matching what NewRow creates.
                    Return GetType(ADRSFKTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Property gives kind of table 
            ''' </summary>
            ''' <value>The kind of table</value>
            ''' <returns>Table kind (PatConstants.enumTableKind)</returns>
            ''' <remarks></remarks>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Same view-table kind as the other two tables.
                    Return enumTableKind.VIEWTABLE
                End Get
            End Property
#End Region
#Region "Specialized methods, properties and types"

            ''' <summary>
            ''' Table row class
            ''' </summary>
            ''' <remarks></remarks>
            Public Class ADRSFKTBERRow
                Inherits ObroFen.Data.ModelRow

#Region "Instancing and initialization"

                ''' <summary>
                ''' Only hands the owning table to the base row. Every accessor below casts
                ''' _container to ADRSFKTBERTable.
                ''' </summary>
                Public Sub New(ByVal table As ADRSFKTBERTable)
                    MyBase.New(table)
                End Sub

#End Region
#Region "Properties"

                ''' <summary>
                ''' Each accessor here casts _container to ADRSFKTBERTable to reach its column
                ''' field, then delegates to the base [Get] or [Set]. A row whose container is
                ''' another table type throws InvalidCastException on first access.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Int32 accessor over IDXColumn, which defaults to 0; every other property in this
                ''' row is a string.
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](CType(_container, ADRSFKTBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The five ID properties map one to one onto the ID columns declared on the table.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The five VALUE properties map one to one onto the VALUE columns and mirror the
                ''' ID group above.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, ADRSFKTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSFKTBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region
#Region "Relation properties"
#End Region

            End Class
#End Region

        End Class

        Partial Public Class ADRSIDPABERTable
            ' Table char attributes (such as CodeBase inheritance, overrides)
            Inherits ObroFen.Data.Specialized.ModelTable
#Region "Column definitions"
            ''' <summary>
            ''' Same column layout as ADRSFKTBERTable: PKEY is the only column flagged IsPKey, and
            ''' string columns default to Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only integer column and defaults to 0.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region
#Region "Instancing and initialization"
            ''' <summary>
            ''' Protected parameterless constructor, used by Clone. It names the table ADRSIDPABER
            ''' and passes no parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSIDPABER")
                ' Columns are registered before InitClass runs, the same order as in the public
                ' constructor.
                Me.AddColumns()
                ' Further initialization
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Links the table to its BV_ADRSBERTable parent through the base constructor, then
            ''' registers columns and calls InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_ADRSBERTable)
                MyBase.New("ADRSIDPABER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new ADRSIDPABERTable with its own column set but no parent table, carrying
            ''' over only the Expressions and ExtendedProperties collections; the shown code copies
            ''' no rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim r As New ADRSIDPABERTable()
                Me.Expressions.CopyTo(r.Expressions)
                Me.ExtendedProperties.CopyTo(r.ExtendedProperties)
                Return r
            End Function

            ''' <summary>
            ''' Registers all thirteen column fields in declaration order; a new column field needs
            ''' a matching Add here.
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
            ''' Seeds the primary key column with the row's RowIdentifier and returns the same row,
            ''' so each row made by NewRow starts with a filled key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Constructs an ADRSIDPABERRow and runs it through InitRow. A row built directly with
            ''' its constructor skips that key seeding.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSIDPABERRow(Me))
            End Function

#End Region
#Region "Properties"

            ''' <summary>
            ''' Complete Type
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Reports ADRSIDPABERRow as the row class that NewRow produces.
                    Return GetType(ADRSIDPABERRow)
                End Get
            End Property

            ''' <summary>
            ''' Property gives kind of table 
            ''' </summary>
            ''' <value>The kind of table</value>
            ''' <returns>Table kind (PatConstants.enumTableKind)</returns>
            ''' <remarks></remarks>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Same view-table kind as the other two tables.
                    Return enumTableKind.VIEWTABLE
                End Get
            End Property
#End Region
#Region "Specialized methods, properties and types"

            ''' <summary>
            ''' Table row class
            ''' </summary>
            ''' <remarks></remarks>
            Partial Public Class ADRSIDPABERRow
                Inherits ObroFen.Data.ModelRow

#Region "Instancing and initialization"

                ''' <summary>
                ''' Only hands the owning table to the base row. The accessors below cast _container
                ''' to ADRSIDPABERTable.
                ''' </summary>
                Public Sub New(ByVal table As ADRSIDPABERTable)
                    MyBase.New(table)
                End Sub

#End Region
#Region "Properties"

                ''' <summary>
                ''' Each accessor here casts _container to ADRSIDPABERTable to reach its column
                ''' field, then delegates to the base [Get] or [Set]; an incompatible container
                ''' throws InvalidCastException.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSIDPABERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSIDPABERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Int32 accessor over IDXColumn, which defaults to 0.
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](CType(_container, ADRSIDPABERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The ID properties map one to one onto the ID columns of ADRSIDPABERTable.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSIDPABERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSIDPABERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSIDPABERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSIDPABERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSIDPABERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The VALUE properties map onto the VALUE columns of ADRSIDPABERTable in the same
                ''' order they are declared there.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSIDPABERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSIDPABERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSIDPABERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, ADRSIDPABERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSIDPABERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

#End Region
#Region "Relation properties"
#End Region

            End Class
#End Region

        End Class


#End Region

    End Class

End Namespace
