' Declares the GEMID, HGRU, LANDSLSTR and SORTKY tables nested in GEBOView, each a ModelTable
' whose columns are PKEY, REFPKEY, an integer IDX and several string VALUE columns; GEMID adds
' VALUE1, and LANDSLSTR adds VALUE1 and VALUE2, each tagged with a "ColFunction" extended
' property. Every constructor builds its column objects, registers them with AddColumns in a fixed
' order, then calls InitClass. NewRow creates the table's typed row and passes it through InitRow,
' which stamps the primary key with the row's RowIdentifier before the base setup runs. The typed
' rows read and write each value by casting their _container back to the owning table and using
' that table's column object as the key. Clone passes a fresh instance from the parameterless
' constructor to the base InitClone.
Option Strict Off
Option Explicit On

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.GEBO
Partial Public Class GEBOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class GEMIDTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' Builds a GEMID table attached to a GEBOTable parent by passing the fixed name "GEMID"
        ''' and the parent to the base, then creates and registers the columns.
        ''' </summary>
        Public Sub New(parentTable As GEBOTable)
            MyBase.New("GEMID", parentTable)

            ' PKEY is the only column flagged IsPKey. String columns default to Nothing, so a
            ' value the row never sets reads back as Nothing, not an empty string.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX is the only integer column, and its default is 0.
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)

            ' Every column field is assigned before AddColumns runs, because AddColumns reads
            ' those fields. Calling it earlier would pass Nothing to Columns.Add. InitClass runs
            ' last, so it sees the full column set.
            AddColumns()
            InitClass()
        End Sub


        ''' <summary>
        ''' Clone builds an empty table through the parameterless constructor instead of the parent
        ''' overload, then lets the base InitClone fill it from this instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New GEMIDTable())
        End Function

        ''' <summary>
        ''' Column order here sets the order of the Columns collection: PKEY first, IDX third,
        ''' VALUE1 last. Reordering these calls changes every position-based access to this table.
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
        End Sub

        ''' <summary>
        ''' The row's RowIdentifier is written into the base's PrimaryKeyColumn before
        ''' MyBase.InitRow, so the base setup receives a row that already has its key. A new row
        ''' therefore never starts with the string default of Nothing in that column.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
        End Function 'InitRow

        ''' <summary>
        ''' This is the only row factory shown here. It creates a GEMIDRow bound to this table and
        ''' routes it through InitRow, so rows made this way get their key stamped.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New GEMIDRow(Me))
        End Function 'NewRow

        ''' <summary>
        ''' Reports GEMIDRow as the row class, matching the type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(GEMIDRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks the table as a ParentChild table, consistent with the constructor that takes a
        ''' GEBOTable parent.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ParentChild
            End Get
        End Property


        ''' <summary>
        ''' Typed row for GEMID. Each property casts _container to GEMIDTable and uses that table's
        ''' column object as the lookup key for [Get] and [Set]; CType throws InvalidCastException
        ''' if the container is some other table type.
        ''' </summary>
        Public Class GEMIDRow
            Inherits ObroFen.Data.ModelRow


            Public Sub New(table As GEMIDTable)
                MyBase.New(table)

            End Sub 'New

            ''' <summary>
            ''' Writing PKEY overwrites the RowIdentifier value that InitRow placed in the primary
            ''' key.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, GEMIDTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GEMIDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, GEMIDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GEMIDTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' With Option Strict Off, any narrowing from what [Get] returns to Integer happens
            ''' implicitly. A value that cannot convert fails at run time, not at compile time.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, GEMIDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, GEMIDTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VB is case-insensitive, so inside this setter the parameter value hides the property
            ''' VALUE. The call passes the incoming argument, not the current column contents.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, GEMIDTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GEMIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, GEMIDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GEMIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, GEMIDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GEMIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, GEMIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GEMIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, GEMIDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GEMIDTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 exists on GEMID and LANDSLSTR rows but not on HGRU rows.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](CType(_container, GEMIDTable).VALUE1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, GEMIDTable).VALUE1Column, value)
                End Set
            End Property

        End Class 'GEMIDRow

    End Class 'GEMIDTable
    ''' <summary>
    ''' Same structure as GEMIDTable, registered under the name "HGRU", with eight columns: there is
    ''' no VALUE1.
    ''' </summary>
    Public Class HGRUTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column fields are ReadOnly, so they can be assigned only in a constructor. Both
        ''' constructors below must therefore create every column themselves.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


        ''' <summary>
        ''' The parameterless constructor passes only the name "HGRU" to the base and sets no
        ''' parent. Clone uses it as the empty target.
        ''' </summary>
        Protected Sub New()
            MyBase.New("HGRU")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Parent overload. Its column setup repeats the parameterless constructor step for step,
        ''' so a column added to one must also be added to the other, or clones and parented tables
        ''' will differ.
        ''' </summary>
        Public Sub New(parentTable As GEBOTable)
            MyBase.New("HGRU", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub


        ''' <summary>
        ''' The copy comes from the protected parameterless constructor, so it has no parent unless
        ''' InitClone sets one.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New HGRUTable())
        End Function

        ''' <summary>
        ''' The order matches GEMID for the first eight columns, so shared columns sit at the same
        ''' positions in both tables.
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
        ''' Same keying rule as GEMID: the RowIdentifier goes into PrimaryKeyColumn before the base
        ''' InitRow runs.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
        End Function 'InitRow

        ''' <summary>
        ''' Returns an HGRURow bound to this table, already keyed through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New HGRURow(Me))
        End Function 'NewRow

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(HGRURow)
            End Get
        End Property

        ''' <summary>
        ''' Also reported as ParentChild, like the other tables in this view.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ParentChild
            End Get
        End Property


        ''' <summary>
        ''' Typed row for HGRU, with one property per registered column. The accessors fail with
        ''' InvalidCastException if _container is not an HGRUTable.
        ''' </summary>
        Public Class HGRURow
            Inherits ObroFen.Data.ModelRow


            Public Sub New(table As HGRUTable)
                MyBase.New(table)

            End Sub 'New

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, HGRUTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, HGRUTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, HGRUTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, HGRUTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The IDX default is 0 from the column definition, so an unset row reads 0 here, not
            ''' Nothing.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, HGRUTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, HGRUTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, HGRUTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, HGRUTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, HGRUTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, HGRUTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, HGRUTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, HGRUTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, HGRUTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, HGRUTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the last property because HGRUTable registers no further columns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, HGRUTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, HGRUTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class 'HGRURow

    End Class 'HGRUTable
    ''' <summary>
    ''' LANDSLSTR table: the same eight base columns plus VALUE1 and VALUE2. These are the only
    ''' columns in this file that carry extended properties.
    ''' </summary>
    Public Class LANDSLSTRTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' VALUE1Column and VALUE2Column are the columns AddColumns tags with "ColFunction".
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)


        ''' <summary>
        ''' Creates all ten columns before AddColumns, which also writes the extended properties on
        ''' VALUE1Column and VALUE2Column. Those writes would hit Nothing if the fields were still
        ''' unassigned.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LANDSLSTR")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Parent overload with the same ten columns. Any change to the column set must be made in
        ''' both constructors.
        ''' </summary>
        Public Sub New(parentTable As GEBOTable)
            MyBase.New("LANDSLSTR", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

            AddColumns()
            InitClass()
        End Sub


        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New LANDSLSTRTable())
        End Function

        ''' <summary>
        ''' Columns are registered in the same order as GEMID up to VALUE1, then VALUE2, giving ten
        ''' in total.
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
            ' The tag is set right after the column joins the collection. It is stored in
            ' ExtendedProperties under the key "ColFunction" with the literal value "GALBETO". Keep
            ' both strings spelled exactly as they are.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Columns.Add(VALUE2Column)
            ' VALUE2 gets the same "ColFunction" key as VALUE1, with the literal "BULAANZ". Its
            ' tag is also written only after it joins the collection.
            VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
        End Sub

        ''' <summary>
        ''' Same rule: the primary key is set from RowIdentifier, then base initialization runs.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return MyBase.InitRow(result)
        End Function 'InitRow

        ''' <summary>
        ''' Returns a LANDSLSTRRow bound to this table and keyed through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LANDSLSTRRow(Me))
        End Function 'NewRow

        ''' <summary>
        ''' Matches the row class NewRow creates, so code that checks RowType sees LANDSLSTRRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LANDSLSTRRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ParentChild
            End Get
        End Property


        ''' <summary>
        ''' Typed row for LANDSLSTR. It adds VALUE1 and VALUE2 accessors to the shared set, all
        ''' resolved through a cast of _container to LANDSLSTRTable.
        ''' </summary>
        Public Class LANDSLSTRRow
            Inherits ObroFen.Data.ModelRow


            Public Sub New(table As LANDSLSTRTable)
                MyBase.New(table)

            End Sub 'New

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, LANDSLSTRTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, LANDSLSTRTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, LANDSLSTRTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, LANDSLSTRTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, LANDSLSTRTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, LANDSLSTRTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, LANDSLSTRTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, LANDSLSTRTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, LANDSLSTRTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, LANDSLSTRTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, LANDSLSTRTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, LANDSLSTRTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, LANDSLSTRTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, LANDSLSTRTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, LANDSLSTRTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, LANDSLSTRTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 reads and writes the column tagged "GALBETO" in AddColumns. The tag lives on
            ''' the column, not on the row value.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](CType(_container, LANDSLSTRTable).VALUE1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, LANDSLSTRTable).VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE2 reads and writes the column tagged "BULAANZ". The property itself stores a
            ''' plain string.
            ''' </summary>
            Public Property VALUE2 As String
                Get
                    Return [Get](CType(_container, LANDSLSTRTable).VALUE2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, LANDSLSTRTable).VALUE2Column, value)
                End Set
            End Property

        End Class 'LANDSLSTRRow

    End Class 'LANDSLSTRTable
    Partial Public Class SORTKYTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' SORTKY holds the same eight ReadOnly columns as HGRU, without VALUE1 or VALUE2.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


        ''' <summary>
        ''' Parameterless constructor used by Clone. It registers the name "SORTKY" without a
        ''' parent, assigns all eight columns, then calls AddColumns and InitClass in that order.
        ''' </summary>
        Protected Sub New()
            MyBase.New("SORTKY")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Parent overload that mirrors the parameterless constructor. The two must stay identical
        ''' in their column set for clones to match.
        ''' </summary>
        Public Sub New(parentTable As GEBOTable)
            MyBase.New("SORTKY", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub


        ''' <summary>
        ''' Clone starts from an empty SORTKY table built by the protected constructor and lets
        ''' InitClone copy this table into it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New SORTKYTable())
        End Function

    End Class 'SORTKYTable
End Class 'GEBOView
End Namespace
