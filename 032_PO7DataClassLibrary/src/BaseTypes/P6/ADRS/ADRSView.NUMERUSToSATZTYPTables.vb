' Defines the typed schema for three reference tables nested in ADRSView, and declares the column
' fields of a fourth, SPRSLTable. Each of the three complete tables is built from a fixed list of
' ModelColumn fields, and each has a row class that reads and writes those columns by column
' object rather than by name. Each constructor passes its table name to the base, registers its
' columns through AddColumns and then calls InitClass. NewRow wraps a typed row and runs it
' through InitRow, so the row's primary key column starts out holding its RowIdentifier.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.ADRS
    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class NUMERUSTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Schema"
            ''' <summary>
            ''' This is the only column in this table flagged IsPKey. VB runs this initializer, like
            ''' every field initializer here, right after MyBase.New returns and before the rest of
            ''' the constructor, so the column object already exists when AddColumns registers it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {
               .IsPKey = True
            }

            ''' <summary>
            ''' Plain string column; this class sets no key flag or relation on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

            ''' <summary>
            ''' Typed Integer, so the IDX row property below exposes it as a plain Integer.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' VALUE1 through VALUE5 exist only in this table; the other tables stop at
            ''' VALUEDBColumn.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")

            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")

            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")

            ''' <summary>
            ''' The one Double column in the file; every other column here is String except IDX,
            ''' which is Integer.
            ''' </summary>
            Public ReadOnly VALUE4Column As New ModelColumn(Of Double)("VALUE4")

            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5")

#Region "Construction..."
            ''' <summary>
            ''' Protected, so outside code cannot build a table without a parent; within this class
            ''' only Clone calls it. It supplies the table name but no parent ADRSTable.
            ''' </summary>
            Protected Sub New()
                MyBase.New("NUMERUS")

                ' Field initializers have already run at this point, so every column object passed
                ' to Columns.Add is non-null.
                AddColumns()

                ' Runs last, after every column has been registered, so the full column set is in
                ' place when it is called.
                InitClass()
            End Sub

            ''' <summary>
            ''' Public route for building the table under an ADRSTable. Keep the name string
            ''' identical to the one in the protected constructor, or a clone would carry a
            ''' different table name from its original.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("NUMERUS", parentTable)

                AddColumns()

                InitClass()
            End Sub
            ''' <summary>
            ''' Builds the copy through the protected constructor, so the clone already has its full
            ''' column set and has run InitClass before InitClone receives it. The result is typed
            ''' as the base ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New NUMERUSTable())
            End Function
#End Region

            '' must be called by derived classes in Sub New() after adding new columns and relations
            Protected Sub AddColumns()
                ' Registration order sets each column's position in Columns, with PKEY first.
                ' Reordering these calls changes the positions seen by any code that reads columns
                ' by index.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' Each ColFunction tag is set right after its column is added. Of VALUE1 through
                ' VALUE5, only VALUE4 gets no ColFunction entry.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                ' The tags live on the column objects, which each table instance creates through
                ' its own field initializers. A clone gets its tags from its own constructor
                ' running AddColumns, before InitClone is involved.
                VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
            End Sub

            ''' <summary>
            ''' Seeds a new row's primary key with its RowIdentifier, so a row from NewRow has a key
            ''' value before any caller sets PKEY. The method returns the same row object it was
            ''' given.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates the typed NUMERUSRow and returns it after InitRow. Callers get a keyed row
            ''' typed as ModelRowBase and must cast it to NUMERUSRow to use the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New NUMERUSRow(Me))
            End Function
#End Region

#Region "Typed Access"
            ''' <summary>
            ''' Reports NUMERUSRow as the row class, which matches what NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(NUMERUSRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as enumTableKind.Ref; PERSARTTable and SATZTYPTable return the same
            ''' kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Ref
                End Get
            End Property

            ''' <summary>
            ''' Every property here goes through the base [Get]/[Set] helpers with this table's own
            ''' column objects. A row must therefore belong to a NUMERUSTable, because the
            ''' DirectCast of _container throws InvalidCastException otherwise.
            ''' </summary>
            Public Class NUMERUSRow
                Inherits ObroFen.Data.ModelRow

#Region "Construction..."
                ''' <summary>
                ''' Takes the owning table, which the properties later recover through _container;
                ''' NewRow passes Me here. Constructing a row directly skips InitRow, so its key is
                ''' not seeded from RowIdentifier.
                ''' </summary>
                Public Sub New(table As NUMERUSTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region "Column Access..."
                ''' <summary>
                ''' Writing PKEY replaces the RowIdentifier value that InitRow placed in the primary
                ''' key column.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, NUMERUSTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, NUMERUSTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, NUMERUSTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, NUMERUSTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes with Of Integer to match IDXColumn's declared type; change both
                ''' together.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, NUMERUSTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, NUMERUSTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, NUMERUSTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, NUMERUSTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, NUMERUSTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, NUMERUSTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, NUMERUSTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, NUMERUSTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, NUMERUSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, NUMERUSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, NUMERUSTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, NUMERUSTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1, VALUE2, VALUE3 and VALUE5 read columns that carry a ColFunction tag.
                ''' These accessors treat them like any other string column, so the tag has no
                ''' effect here.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, NUMERUSTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, NUMERUSTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, NUMERUSTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, NUMERUSTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, NUMERUSTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, NUMERUSTable).VALUE3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Of Double mirrors VALUE4Column's declared type. Changing one without the other
                ''' would pass mismatched type arguments to [Get]/[Set].
                ''' </summary>
                Public Property VALUE4 As Double
                    Get
                        Return [Get](Of Double)(DirectCast(_container, NUMERUSTable).VALUE4Column)
                    End Get
                    Set(value As Double)
                        [Set](Of Double)(DirectCast(_container, NUMERUSTable).VALUE4Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last accessor. There is one property per column registered in AddColumns, in the
                ''' same order.
                ''' </summary>
                Public Property VALUE5 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, NUMERUSTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, NUMERUSTable).VALUE5Column, value)
                    End Set
                End Property
#End Region

            End Class
#End Region 'Typed Access
        End Class

        ''' <summary>
        ''' Same structure as NUMERUSTable, but with only the eight leading columns and no
        ''' ColFunction tags.
        ''' </summary>
        Public Class PERSARTTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Schema"
            ''' <summary>
            ''' Key column, flagged IsPKey; InitRow fills it with each new row's RowIdentifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {
               .IsPKey = True
            }

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#Region "Construction..."
            ''' <summary>
            ''' Parentless constructor, called within this class only by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PERSART")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' The table name here matches the one in the protected constructor, which keeps clones
            ''' named like their originals.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("PERSART", parentTable)

                AddColumns()

                InitClass()
            End Sub
            ''' <summary>
            ''' The clone runs the full constructor path, including AddColumns and InitClass, before
            ''' InitClone receives the instance.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PERSARTTable())
            End Function
#End Region

            '' must be called by derived classes in Sub New() after adding new columns and relations
            Protected Sub AddColumns()
                ' Registers eight columns in the same order as the first eight of NUMERUSTable;
                ' none gets an extended property.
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
            ''' Same key seeding as NUMERUSTable.InitRow: the primary key column receives the row's
            ''' RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Within this class, a PERSARTRow gets its initial key only through this path.
            ''' Constructing PERSARTRow directly skips InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PERSARTRow(Me))
            End Function
#End Region

#Region "Typed Access"
            ''' <summary>
            ''' Must name the same class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PERSARTRow)
                End Get
            End Property

            ''' <summary>
            ''' Ref kind, as for the other two complete tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Ref
                End Get
            End Property

            ''' <summary>
            ''' The properties cast _container to PERSARTTable, so a PERSARTRow works only inside a
            ''' PERSARTTable.
            ''' </summary>
            Public Class PERSARTRow
                Inherits ObroFen.Data.ModelRow

#Region "Construction..."
                Public Sub New(table As PERSARTTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region "Column Access..."
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PERSARTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PERSARTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PERSARTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PERSARTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor, paired with IDXColumn's Of Integer declaration.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, PERSARTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, PERSARTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PERSARTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PERSARTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PERSARTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PERSARTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PERSARTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PERSARTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PERSARTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PERSARTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last of the eight accessors, one per column in AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, PERSARTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PERSARTTable).VALUEDBColumn, value)
                    End Set
                End Property
#End Region

            End Class
#End Region 'Typed Access
        End Class

        ''' <summary>
        ''' Column layout and behaviour are identical to PERSARTTable; only the table name, the row
        ''' class and the cast targets differ.
        ''' </summary>
        Public Class SATZTYPTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Schema"
            ''' <summary>
            ''' Flagged IsPKey and seeded from RowIdentifier by InitRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {
               .IsPKey = True
            }

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#Region "Construction..."
            ''' <summary>
            ''' Within this class, reached only through Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SATZTYP")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' The name must equal the one in the protected constructor, so clones and originals
            ''' share it.
            ''' </summary>
            Public Sub New(parentTable As ADRSTable)
                MyBase.New("SATZTYP", parentTable)

                AddColumns()

                InitClass()
            End Sub
            ''' <summary>
            ''' Returns a fully constructed SATZTYPTable after InitClone has processed it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SATZTYPTable())
            End Function
#End Region

            '' must be called by derived classes in Sub New() after adding new columns and relations
            Protected Sub AddColumns()
                ' Same eight columns in the same order as PERSARTTable.AddColumns.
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
            ''' Gives the primary key column the row's RowIdentifier and returns the same row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Constructing SATZTYPRow directly bypasses this method and therefore skips InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SATZTYPRow(Me))
            End Function
#End Region

#Region "Typed Access"
            ''' <summary>
            ''' Must match the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(SATZTYPRow)
                End Get
            End Property

            ''' <summary>
            ''' Ref kind, as for NUMERUSTable and PERSARTTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Ref
                End Get
            End Property

            ''' <summary>
            ''' The properties cast _container to SATZTYPTable, so using one of these rows in
            ''' another table type throws InvalidCastException.
            ''' </summary>
            Public Class SATZTYPRow
                Inherits ObroFen.Data.ModelRow

#Region "Construction..."
                Public Sub New(table As SATZTYPTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region "Column Access..."
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SATZTYPTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, SATZTYPTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SATZTYPTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, SATZTYPTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Of Integer matches IDXColumn; change both together.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, SATZTYPTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, SATZTYPTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SATZTYPTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, SATZTYPTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SATZTYPTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, SATZTYPTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SATZTYPTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, SATZTYPTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SATZTYPTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, SATZTYPTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last of the eight accessors, in the same order as AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SATZTYPTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, SATZTYPTable).VALUEDBColumn, value)
                    End Set
                End Property
#End Region

            End Class
#End Region 'Typed Access
        End Class

        Partial Public Class SPRSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Schema"
            ''' <summary>
            ''' Unlike the tables above, these fields have no initializers, so each stays Nothing
            ''' until a constructor of SPRSLTable assigns it. VB lets a ReadOnly field be set only
            ''' in its own class's constructors or initializer. Nothing in this declaration flags
            ''' PKEY as IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Declared Of Integer, like IDX in the other tables.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Last of eight fields that match the shared columns of PERSARTTable and SATZTYPTable
            ''' in name, type and order.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region
        End Class

    End Class
End Namespace 'BaseTypes.P6.ADRS
