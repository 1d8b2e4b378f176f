' Defines typed in-memory tables for three child collections of an AKTE record, each with a row
' class whose properties read and write cells through the table's own column objects. Three tables
' share the same eight-column layout, and LANDSL adds two more columns tagged with a "ColFunction"
' extended property. In each table's constructor, the name goes to the base first, then AddColumns
' registers the columns, then InitClass runs. NewRow builds the typed row and passes it through
' InitRow, which stamps the row's identifier into the primary key. Clone uses the protected
' parameterless constructor, so clones are built without a parent table.
Imports ObroFen
Imports ObroFen.Data

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEView
        Inherits Data.Specialized.ModelView

#Region "Base table definitions"

        ''' <summary>
        ''' Child table named "LAGORT", reporting TableKind SUB. Its columns are instance fields, so
        ''' each LAGORTTable owns its own column objects and rows must reach them through their
        ''' container.
        ''' </summary>
        Public Class LAGORTTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Passed to the base constructor by both constructors, so clones and parented
            ''' instances carry the same name.
            ''' </summary>
            Friend Const TABLE_NAME As String = "LAGORT"

            ''' <summary>
            ''' Only column here flagged IsPKey; InitRow fills the base's PrimaryKeyColumn with the
            ''' row identifier, so a key set by hand can be replaced when a row goes through
            ''' InitRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' Plain string column; nothing in this table fills or checks it, so callers set it
            ''' themselves.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' The only Integer column in the layout; the IDX row property reads and writes it as
            ''' Integer.
            ''' </summary>
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Protected so only this class and derived code can build a parentless instance; Clone
            ''' relies on it. VB runs the ReadOnly field initializers after MyBase.New, so the
            ''' columns exist before AddColumns uses them.
            ''' </summary>
            Protected Sub New()
                MyBase.New(TABLE_NAME)

                ' AddColumns must come before InitClass so that any base setup in InitClass
                ' already sees the full column set.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public route for building the table under an AKTETable; the column setup steps match
            ''' the parameterless constructor, so both layouts are identical.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New(TABLE_NAME, parentTable)

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Hands a fresh parentless LAGORTTable to the base InitClone, which returns the
            ''' finished copy; the new instance already holds its own eight columns from the
            ''' protected constructor.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New LAGORTTable())
            End Function

            ''' <summary>
            ''' Insertion order sets column order: PKEY first and VALUEDB eighth. Moving or dropping
            ''' a line changes positions that any index-based access relies on.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Called by NewRow on every new typed row before it is returned, so no row from NewRow
            ''' leaves without a key value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                ' Writes the row's own RowIdentifier into the primary key cell, tying the key to
                ' the row object rather than to the data.
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Builds a LAGORTRow bound to this table, then routes it through InitRow; the result
            ''' is typed as ModelRowBase, so callers cast back to LAGORTRow to use the properties.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New LAGORTRow(Me))
            End Function

            ''' <summary>
            ''' Reports the nested row class, matching what NewRow builds, so base code that
            ''' inspects row types sees the same class.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(LAGORTRow)
                End Get
            End Property

            ''' <summary>
            ''' All three fully shown tables return SUB here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SUB
                End Get
            End Property

            ''' <summary>
            ''' Typed row for LAGORTTable. Each property casts _container to LAGORTTable and uses
            ''' that instance's column objects, so the row only works inside a LAGORTTable; any
            ''' other container type makes CType throw InvalidCastException.
            ''' </summary>
            Public Class LAGORTRow
                Inherits Data.ModelRow


                Public Sub New(table As LAGORTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the key cell; a value set here can be replaced by InitRow if
                ''' the row is passed through it afterwards.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' The cast is repeated on every access instead of cached, so the row
                        ' always follows whatever _container currently holds.
                        Return MyBase.Get(CType(_container, LAGORTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LAGORTTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, LAGORTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LAGORTTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer wrapper over IDXColumn; the value passes through the base Get and Set
                ''' unchanged in this class.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, LAGORTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(CType(_container, LAGORTTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(_container, LAGORTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LAGORTTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(_container, LAGORTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LAGORTTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(_container, LAGORTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LAGORTTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(_container, LAGORTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LAGORTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Last property, matching the last column added in AddColumns; a new column needs
                ''' both a field, an AddColumns entry and a property like this.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(_container, LAGORTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LAGORTTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Child table named "LANDSL"; same layout and lifecycle as LAGORTTable, plus VALUE1 and
        ''' VALUE2 with ExtendedProperties entries.
        ''' </summary>
        Public Class LANDSLTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Shared by both constructors so clones keep the name "LANDSL".
            ''' </summary>
            Friend Const TABLE_NAME As String = "LANDSL"

            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' Extra string columns beyond the shared eight; they are the only columns in this file
            ''' given a "ColFunction" extended property.
            ''' </summary>
            Public ReadOnly VALUE1Column As New Data.Generic.ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As New Data.Generic.ModelColumn(Of String)("VALUE2")

            ''' <summary>
            ''' Parentless constructor used by Clone; the extended properties are set inside
            ''' AddColumns, so clones get them too.
            ''' </summary>
            Protected Sub New()
                MyBase.New(TABLE_NAME)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parented constructor; same steps as the protected one, so both carry ten columns
            ''' with the same tags.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New(TABLE_NAME, parentTable)

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Clones start from a new LANDSLTable whose constructor already added and tagged all
            ''' ten columns before InitClone runs.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New LANDSLTable())
            End Function

            ''' <summary>
            ''' Adds ten columns in order, PKEY through VALUE2; counting from zero, VALUE1 lands at
            ''' position 8 and VALUE2 at 9, after the eight shared columns.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
                ' Each extra column is added first and tagged right after; the tag lives on the
                ' column object, so it goes with the column wherever that object is used.
                MyBase.Columns.Add(VALUE1Column)
                ' Stores "ColFunction" = "GALBETO" on VALUE1Column; Item assignment adds the entry
                ' or overwrites an existing one with the same key.
                VALUE1Column.ExtendedProperties.Item("ColFunction") = "GALBETO"
                MyBase.Columns.Add(VALUE2Column)
                ' Same key on VALUE2Column with "BULAANZ"; each column has its own
                ' ExtendedProperties, so the two values stay separate.
                VALUE2Column.ExtendedProperties.Item("ColFunction") = "BULAANZ"

            End Sub

            ''' <summary>
            ''' Same key stamping as LAGORTTable: the row identifier becomes the primary key value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates a LANDSLRow and passes it through InitRow so its key is set before callers
            ''' see it.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New LANDSLRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(LANDSLRow)
                End Get
            End Property

            ''' <summary>
            ''' SUB, as in the other tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SUB
                End Get
            End Property

            ''' <summary>
            ''' Typed row for LANDSLTable with ten properties; as in LAGORTRow, each access casts
            ''' _container, so the row must sit in a LANDSLTable.
            ''' </summary>
            Public Class LANDSLRow
                Inherits Data.ModelRow


                Public Sub New(table As LANDSLTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(_container, LANDSLTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LANDSLTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, LANDSLTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LANDSLTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, LANDSLTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(CType(_container, LANDSLTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(_container, LANDSLTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LANDSLTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(_container, LANDSLTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LANDSLTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(_container, LANDSLTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LANDSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(_container, LANDSLTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LANDSLTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Wraps the tagged VALUE1Column; the row properties read and write it like any
                ''' other string cell.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return MyBase.Get(CType(_container, LANDSLTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LANDSLTable).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' Last property, paired with the last column AddColumns registers.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return MyBase.Get(CType(_container, LANDSLTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, LANDSLTable).VALUE2Column, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Child table named "NAMEAGANID"; same eight columns and lifecycle as LAGORTTable, with no
        ''' extended properties.
        ''' </summary>
        Public Class NAMEAGANIDTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Passed to the base by both constructors.
            ''' </summary>
            Friend Const TABLE_NAME As String = "NAMEAGANID"

            ''' <summary>
            ''' IsPKey column; InitRow puts each new row's RowIdentifier into the base's
            ''' PrimaryKeyColumn.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB")

            Protected Sub New()
                MyBase.New(TABLE_NAME)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Parented constructor, same order as the others: base first, then AddColumns, then
            ''' InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New(TABLE_NAME, parentTable)

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Copies start from a parentless NAMEAGANIDTable built by the protected constructor.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New NAMEAGANIDTable())
            End Function

            ''' <summary>
            ''' Eight columns in the shared order, so position-based code written for LAGORT fits
            ''' this table as well.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Sets the key cell from RowIdentifier for each row NewRow creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Typed row creation followed by key stamping in InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New NAMEAGANIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(NAMEAGANIDRow)
                End Get
            End Property

            ''' <summary>
            ''' SUB, like the other two tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SUB
                End Get
            End Property

            ''' <summary>
            ''' Typed row for NAMEAGANIDTable; each property casts _container to that type on every
            ''' access.
            ''' </summary>
            Public Class NAMEAGANIDRow
                Inherits Data.ModelRow


                Public Sub New(table As NAMEAGANIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Key property; InitRow sets it from RowIdentifier when the row is created through
                ''' NewRow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(_container, NAMEAGANIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, NAMEAGANIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, NAMEAGANIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, NAMEAGANIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer access to IDXColumn, as in the other row classes.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, NAMEAGANIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(CType(_container, NAMEAGANIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(_container, NAMEAGANIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, NAMEAGANIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(_container, NAMEAGANIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, NAMEAGANIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(_container, NAMEAGANIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, NAMEAGANIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(_container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(_container, NAMEAGANIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(_container, NAMEAGANIDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        Partial Public Class STANDORTTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Table name passed to the base by the constructor below.
            ''' </summary>
            Friend Const TABLE_NAME As String = "STANDORT"


            ''' <summary>
            ''' Protected parameterless constructor following the same order as the other tables:
            ''' name to the base, then AddColumns, then InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New(TABLE_NAME)

                ' Columns are registered before InitClass, as in every other table here.
                AddColumns()
                InitClass()
            End Sub

        End Class

#End Region
    End Class

End Namespace
