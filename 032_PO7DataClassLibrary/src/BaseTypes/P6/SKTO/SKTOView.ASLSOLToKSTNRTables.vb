' Defines typed model tables nested in SKTOView, each a fixed set of named, typed columns with a
' strongly typed row class over them. ASLSOLTable, ASLSUSTable and KSTNRTable share one
' eight-column layout and differ only in the table name passed to the base class and in their row
' type. ASLHABRow gains two string properties, and KTKLTable gets its column fields and
' parameterless constructor. Each constructor creates the column objects, adds them to Columns in
' a fixed order and then calls InitClass. NewRow builds a typed row and passes it to InitRow,
' which copies the row's RowIdentifier into the primary-key column, and every row property reads
' and writes through its owning table's column objects.
#Region "Imports"
Imports ENV = PatGlobals
Imports PO7D = ObroFen
Imports PO7DAL = ObroFen.Data
Imports PO7DAG = ObroFen.Data.Generic
Imports PO7DAS = ObroFen.Data.Specialized

Imports System.Collections.Concurrent


Imports CALTEXT = PO7.Calculator.Text
Imports C = Patdiag.Constants
#End Region

Namespace BaseTypes.P6.SKTO

    Partial Public Class SKTOView
        Inherits PO7DAS.ModelView

        Partial Public Class ASLHABTable
            Inherits PO7DAS.ModelTable

            Partial Public Class ASLHABRow
                Inherits PO7DAL.ModelRow

                ''' <summary>
                ''' Reads the VALUEINFOCONDPARAM cell through the column object held by the owning
                ''' table, so the row must belong to an ASLHABTable. DirectCast throws
                ''' InvalidCastException if _container is any other table type.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLHABTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLHABTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Gets and sets the VALUEDB cell through the ASLHABTable column object, with the
                ''' same cast requirement on _container as VALUEINFOCONDPARAM.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLHABTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLHABTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Model table registered under the name "ASLSOL", with a primary key, an integer IDX and
        ''' six string columns. It reports itself as a concreteSlave table, and its rows are
        ''' ASLSOLRow instances.
        ''' </summary>
        Public Class ASLSOLTable
            Inherits PO7DAS.ModelTable

            ''' <summary>
            ''' Flagged with IsPKey in the constructor. InitRow fills it with the new row's
            ''' RowIdentifier, so a fresh row never starts with the Nothing default.
            ''' </summary>
            Public ReadOnly PKEYColumn As PO7DAG.ModelColumn(Of String)
            ''' <summary>
            ''' String column whose default is Nothing. It is not set by InitRow, so it stays
            ''' Nothing until a caller assigns it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As PO7DAG.ModelColumn(Of String)
            ''' <summary>
            ''' The only non-string column, an Integer defaulting to 0, so an unset IDX reads back
            ''' as 0, not Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As PO7DAG.ModelColumn(Of Integer)
            ''' <summary>
            ''' The remaining string columns all default to Nothing. The row properties of the same
            ''' names are their typed accessors.
            ''' </summary>
            Public ReadOnly VALUEColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As PO7DAG.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor with no parent table, used by Clone to create the empty
            ''' instance handed to InitClone. Being Protected, outside code must build the table
            ''' through the constructor that takes an SKTOTable.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ASLSOL")
                ' The With initializer sets IsPKey on the new column before it is stored in the
                ' ReadOnly field. ReadOnly fields can only be assigned here in the constructor.
                Me.PKEYColumn = New PO7DAG.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New PO7DAG.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New PO7DAG.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New PO7DAG.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New PO7DAG.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New PO7DAG.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New PO7DAG.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New PO7DAG.ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns must run after all eight fields are assigned. If it ran earlier, it
                ' would add Nothing entries to Columns instead of the column objects.
                Me.AddColumns()
                ' InitClass is called last, once the full column set is already present in
                ' Columns.
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor that ties the table to a parent SKTOTable through the base
            ''' constructor. Apart from the parent argument, its column setup matches the protected
            ''' constructor step for step.
            ''' </summary>
            Public Sub New(ByVal parentTable As SKTOTable)
                MyBase.New("ASLSOL", parentTable)
                Me.PKEYColumn = New PO7DAG.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New PO7DAG.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New PO7DAG.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New PO7DAG.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New PO7DAG.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New PO7DAG.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New PO7DAG.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New PO7DAG.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty ASLSOLTable through the protected constructor and lets InitClone
            ''' populate it. The result is whatever InitClone returns, typed as ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As PO7DAL.ModelTable
                Return MyBase.InitClone(New ASLSOLTable())
            End Function

            ''' <summary>
            ''' Adds columns in declaration order, so PKEY is at position 0 and VALUEDB at position
            ''' 7 in Columns. Reordering these calls changes column positions for any code that
            ''' addresses columns by index.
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
            ''' Stamps the row's own RowIdentifier into the base class's PrimaryKeyColumn and
            ''' returns the same row object. For example, a row whose RowIdentifier is R leaves
            ''' InitRow with a primary-key value of R.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As PO7DAL.ModelRow) As PO7DAL.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds an ASLSOLRow bound to this table and runs it through InitRow before returning
            ''' it. Rows obtained this way therefore already carry their primary key, unlike a row
            ''' created directly with New ASLSOLRow.
            ''' </summary>
            Public Overrides Function NewRow() As PO7DAL.ModelRowBase
                Return Me.InitRow(New ASLSOLRow(Me))
            End Function

            ''' <summary>
            ''' Exposes the typed row class as a System.Type, matching the object NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Global.System.Type
                Get
                    Return GetType(ASLSOLTable.ASLSOLRow)
                End Get
            End Property

            ''' <summary>
            ''' Hard-coded table kind; every instance of this class reports concreteSlave.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.concreteSlave
                End Get
            End Property

            ''' <summary>
            ''' Represents strongly named DataRow class.
            ''' </summary>
            Public Class ASLSOLRow
                Inherits PO7DAL.ModelRow

                ''' <summary>
                ''' The table passed in becomes the row's container. Every typed property later
                ''' casts that container back to ASLSOLTable to find its column.
                ''' </summary>
                Public Sub New(ByVal table As ASLSOLTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY overwrites the RowIdentifier value that InitRow stored. Any later
                ''' cell lookups use whatever value is assigned here.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSOLTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSOLTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for the REFPKEY column; Nothing unless a caller sets it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSOLTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSOLTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes through the Integer-typed IDX column, so Get and Set use Of
                ''' Integer here rather than Of String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, ASLSOLTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, ASLSOLTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for the VALUE column. Like the other string columns, it returns
                ''' Nothing when the cell was never set.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSOLTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSOLTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEFIC, read and written through the column object of the
                ''' same name on the owning ASLSOLTable.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSOLTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSOLTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEQMODE, same pattern as the other string cells.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSOLTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSOLTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEINFOCONDPARAM on ASLSOL rows. It is the same column name
                ''' that ASLHABRow exposes, but it is bound to this table's own column object.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSOLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSOLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEDB, the last column added by AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSOLTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSOLTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same eight-column layout and behaviour as ASLSOLTable, registered under the table name
        ''' "ASLSUS". Its rows are ASLSUSRow instances, and it also reports concreteSlave.
        ''' </summary>
        Public Class ASLSUSTable
            Inherits PO7DAS.ModelTable

            ''' <summary>
            ''' The primary-key column for ASLSUS rows, flagged IsPKey and filled from RowIdentifier
            ''' by InitRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As PO7DAG.ModelColumn(Of String)
            ''' <summary>
            ''' The Integer IDX column with default 0. The other columns here default to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As PO7DAG.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As PO7DAG.ModelColumn(Of String)

            ''' <summary>
            ''' Protected constructor without a parent, reached only through Clone or derived
            ''' classes. The columns are assigned before AddColumns and InitClass for the same
            ''' reason as in ASLSOLTable.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ASLSUS")
                Me.PKEYColumn = New PO7DAG.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New PO7DAG.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New PO7DAG.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New PO7DAG.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New PO7DAG.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New PO7DAG.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New PO7DAG.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New PO7DAG.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Parent-aware constructor passing "ASLSUS" and the SKTOTable to the base class. The
            ''' column set is identical to the protected constructor's.
            ''' </summary>
            Public Sub New(ByVal parentTable As SKTOTable)
                MyBase.New("ASLSUS", parentTable)
                Me.PKEYColumn = New PO7DAG.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New PO7DAG.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New PO7DAG.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New PO7DAG.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New PO7DAG.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New PO7DAG.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New PO7DAG.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New PO7DAG.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Returns an InitClone of a fresh ASLSUSTable, not an ASLSOLTable. The type created
            ''' here must match this class for the clone to carry the right row type.
            ''' </summary>
            Public Overrides Function Clone() As PO7DAL.ModelTable
                Return MyBase.InitClone(New ASLSUSTable())
            End Function

            ''' <summary>
            ''' Column order here matches ASLSOLTable exactly, so both tables address the same
            ''' column at the same position.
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
            ''' Assigns RowIdentifier to the primary key of each new ASLSUS row before it is handed
            ''' out.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As PO7DAL.ModelRow) As PO7DAL.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates an ASLSUSRow bound to this table, then initializes its key through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As PO7DAL.ModelRowBase
                Return Me.InitRow(New ASLSUSRow(Me))
            End Function

            ''' <summary>
            ''' Returns the ASLSUSRow type that NewRow produces.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Global.System.Type
                Get
                    Return GetType(ASLSUSTable.ASLSUSRow)
                End Get
            End Property

            ''' <summary>
            ''' Fixed as concreteSlave, the same kind as the other complete tables here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.concreteSlave
                End Get
            End Property

            ''' <summary>
            ''' Represents strongly named DataRow class.
            ''' </summary>
            Public Class ASLSUSRow
                Inherits PO7DAL.ModelRow

                ''' <summary>
                ''' Binds the row to its ASLSUSTable container, which the property casts rely on.
                ''' </summary>
                Public Sub New(ByVal table As ASLSUSTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The cast to ASLSUSTable means an ASLSUSRow placed in any other table type fails
                ''' on first property access.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSUSTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSUSTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSUSTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSUSTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer-typed IDX accessor; an unset cell yields 0 from the column default.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, ASLSUSTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, ASLSUSTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for the ASLSUS VALUE column.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSUSTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSUSTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEFIC on ASLSUS rows.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSUSTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSUSTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEQMODE on ASLSUS rows.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSUSTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSUSTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEINFOCONDPARAM on ASLSUS rows.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSUSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSUSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEDB on ASLSUS rows.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, ASLSUSTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, ASLSUSTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Third table with the shared eight-column layout, registered as "KSTNR". Its rows are
        ''' KSTNRRow instances, and its TableKind is concreteSlave.
        ''' </summary>
        Public Class KSTNRTable
            Inherits PO7DAS.ModelTable

            ''' <summary>
            ''' KSTNR primary key. It is marked IsPKey, so the base class's PrimaryKeyColumn used by
            ''' InitRow refers to it.
            ''' </summary>
            Public ReadOnly PKEYColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly IDXColumn As PO7DAG.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As PO7DAG.ModelColumn(Of String)

            ''' <summary>
            ''' Protected constructor used by Clone, passing only the table name "KSTNR".
            ''' </summary>
            Protected Sub New()
                MyBase.New("KSTNR")
                Me.PKEYColumn = New PO7DAG.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New PO7DAG.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New PO7DAG.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New PO7DAG.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New PO7DAG.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New PO7DAG.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New PO7DAG.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New PO7DAG.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor attaching the table to a parent SKTOTable. Column creation,
            ''' registration and InitClass run in the same order as in the other tables.
            ''' </summary>
            Public Sub New(ByVal parentTable As SKTOTable)
                MyBase.New("KSTNR", parentTable)
                Me.PKEYColumn = New PO7DAG.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New PO7DAG.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New PO7DAG.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New PO7DAG.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New PO7DAG.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New PO7DAG.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New PO7DAG.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New PO7DAG.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Clones by passing a new, empty KSTNRTable to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As PO7DAL.ModelTable
                Return MyBase.InitClone(New KSTNRTable())
            End Function

            ''' <summary>
            ''' Registers the eight KSTNR columns in the shared order, with PKEY first and VALUEDB
            ''' last.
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
            ''' Gives every new KSTNR row its RowIdentifier as primary-key value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As PO7DAL.ModelRow) As PO7DAL.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Produces an initialized KSTNRRow whose key is already set.
            ''' </summary>
            Public Overrides Function NewRow() As PO7DAL.ModelRowBase
                Return Me.InitRow(New KSTNRRow(Me))
            End Function

            ''' <summary>
            ''' Matches the row class created by NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Global.System.Type
                Get
                    Return GetType(KSTNRTable.KSTNRRow)
                End Get
            End Property

            ''' <summary>
            ''' Fixed concreteSlave kind for KSTNR.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.concreteSlave
                End Get
            End Property

            ''' <summary>
            ''' Represents strongly named DataRow class.
            ''' </summary>
            Public Class KSTNRRow
                Inherits PO7DAL.ModelRow

                ''' <summary>
                ''' Stores the KSTNRTable as the row's container for the casting property accessors.
                ''' </summary>
                Public Sub New(ByVal table As KSTNRTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the key through KSTNRTable.PKEYColumn. Setting it replaces the
                ''' RowIdentifier value that InitRow assigned.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KSTNRTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, KSTNRTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KSTNRTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, KSTNRTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor for the KSTNR IDX column, defaulting to 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, KSTNRTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, KSTNRTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for the KSTNR VALUE column.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KSTNRTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, KSTNRTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEFIC on KSTNR rows.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KSTNRTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, KSTNRTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEQMODE on KSTNR rows.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KSTNRTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, KSTNRTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEINFOCONDPARAM on KSTNR rows.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KSTNRTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, KSTNRTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed accessor for VALUEDB on KSTNR rows.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, KSTNRTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, KSTNRTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class KTKLTable
            Inherits PO7DAS.ModelTable

            ''' <summary>
            ''' KTKLTable declares the same eight column fields as the other tables, with PKEY as
            ''' the key column and IDX as the only Integer column.
            ''' </summary>
            Public ReadOnly PKEYColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly IDXColumn As PO7DAG.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As PO7DAG.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As PO7DAG.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor for the table named "KTKL". It creates the eight columns
            ''' with the same names and defaults as the other tables, then registers them with
            ''' AddColumns and calls InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("KTKL")
                Me.PKEYColumn = New PO7DAG.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New PO7DAG.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New PO7DAG.ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New PO7DAG.ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New PO7DAG.ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New PO7DAG.ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New PO7DAG.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New PO7DAG.ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

        End Class

    End Class

End Namespace
