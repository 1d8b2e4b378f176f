' Defines typed nested table and row classes of RGPOView for the RGKO__STATUS, RGKO__TAXKY and
' RGKO__USERDATAENIDBER tables. Each table has a PKEY, a REFPKEY and an Int32 IDX column, plus
' groups of string columns with the suffixes FIC, QMODE, INFOCONDPARAM and DB. The TAXKY and
' USERDATAENIDBER table classes set up their schema in the constructor in a fixed order. They
' create each ModelColumn, flag PKEY with IsPKey, register the columns through AddColumns and then
' call InitClass. NewRow builds the matching nested row class and passes it through InitRow, which
' writes the row's RowIdentifier into the primary key column. Each row property reads or writes
' one cell by casting the row's _container to its own table type and handing that table's column
' to the base Get or Set.
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Nested Classes"

    ' Summary:
    '     Encapsulates the contents of the RGKO__STATUS table.
    Partial Public Class RGKO__STATUSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ' Summary:
        '     The column PKEY.
        ' Summary:
        '     The column REFPKEY.
        ' Summary:
        '     The column IDX.
        ' Summary:
        '     The column VALUE.
        ' Summary:
        '     The column VALUEFIC.
        ' Summary:
        '     The column VALUEQMODE.
        ' Summary:
        '     The column VALUEINFOCONDPARAM.
        ' Summary:
        '     The column VALUEDB.


        Protected Sub AddColumns()
            ' Registers the column fields in a fixed order: PKEY, REFPKEY and IDX, then the VALUE
            ' group. This must run only after every field holds a ModelColumn, because a field
            ' that is still Nothing would be passed to Columns.Add as Nothing.
            Columns.Add(Me.PKEYColumn)
            Columns.Add(Me.REFPKEYColumn)
            Columns.Add(Me.IDXColumn)
            Columns.Add(Me.VALUEColumn)
            Columns.Add(Me.VALUEFICColumn)
            Columns.Add(Me.VALUEQMODEColumn)
            Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Columns.Add(Me.VALUEDBColumn)
        End Sub


        ''' <summary>
        ''' Runs on each row that NewRow creates. It copies the row's RowIdentifier into the cell of
        ''' the base's PrimaryKeyColumn, so a fresh row has a key before any property is set. It
        ''' returns the same row object, so NewRow can return the result directly.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds a RGKO__STATUSRow bound to this table and passes it through InitRow, so every row
        ''' obtained here already has its primary key cell filled. The declared return type is
        ''' ModelRowBase, so callers cast to RGKO__STATUSRow to reach the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable.RGKO__STATUSRow(Me))
        End Function

        ''' <summary>
        ''' Reports the concrete row class. It must name the same class that NewRow constructs, so
        ''' that code inspecting RowType agrees with the rows that are actually created.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable.RGKO__STATUSRow)
            End Get
        End Property
        ''' <summary>
        ''' Classifies this table as Misc. Each of the three table classes with a TableKind override
        ''' in this file returns this same value.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Misc
            End Get
        End Property

        ' Summary:
        '     Encapsulates the contents of rows of table RGKO__STATUS.
        Public Class RGKO__STATUSRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table is handed to the base constructor. The properties below cast _container
            ''' back to RGKO__STATUSTable with DirectCast, which throws InvalidCastException if
            ''' _container holds any other type.
            ''' </summary>
            Public Sub New(ByVal table As Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable)
                MyBase.New(table)
            End Sub

            ' Summary:
            '     Property PKEY.
            Public Property PKEY As System.String
                Get
                    ' Gets the cell value in two steps. It first casts the container to pick that
                    ' table's PKEYColumn, then calls the base Get(Of String) with that column for
                    ' this row.
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    ' Writes through the base Set. InitRow has already filled the primary key cell
                    ' from RowIdentifier, so an assignment here replaces that generated key.
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).PKEYColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property REFPKEY.
            Public Property REFPKEY As System.String
                Get
                    ' Uses the same cast-and-lookup pattern as PKEY, for REFPKEY. Each access
                    ' repeats the cast instead of caching the table, so the row keeps no column
                    ' references of its own.
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).REFPKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).REFPKEYColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property IDX.
            Public Property IDX As System.Int32
                Get
                    ' IDX is typed Int32, unlike the String properties around it. The type
                    ' argument given to Get and Set must match the type of the column being
                    ' accessed.
                    Return Me.Get(Of System.Int32)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).IDXColumn)
                End Get
                Set(ByVal value As System.Int32)
                    Me.Set(Of System.Int32)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).IDXColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUE.
            Public Property VALUE As System.String
                Get
                    ' The VALUE group consists of VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM
                    ' and VALUEDB. Each getter differs only in the column it picks from the
                    ' container.
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).VALUEColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEFIC.
            Public Property VALUEFIC As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    ' Each setter passes the value straight to the base Set for its column, with
                    ' no conversion or check in this class.
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).VALUEFICColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEQMODE.
            Public Property VALUEQMODE As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).VALUEQMODEColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEINFOCONDPARAM.
            Public Property VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEDB.
            Public Property VALUEDB As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    ' This is the last column in the order used by AddColumns for this table.
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__STATUSTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    ' Summary:
    '     Encapsulates the contents of the RGKO__TAXKY table.
    Public Class RGKO__TAXKYTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ' Summary:
        '     The column PKEY.
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column REFPKEY.
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column IDX.
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        ' Summary:
        '     The column VALUE.
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column VALUEFIC.
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column VALUEQMODE.
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column VALUEINFOCONDPARAM.
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column VALUEDB.
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

        ''' <summary>
        ''' This protected, parameterless constructor is what Clone uses. It creates the same
        ''' columns as the parent-bound constructor, but it gives the base only the table name and
        ''' no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RGKO__TAXKY")

            ' PKEY is the only column flagged IsPKey. The flag is set right after the column is
            ' created, before AddColumns registers it.
            PKEYColumn = New ModelColumn(Of System.String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
            ' IDX is the sole Int32 column. The row's IDX property reads it with Get(Of Int32), so
            ' the column type and that type argument must change together.
            IDXColumn = New ModelColumn(Of System.Int32)("IDX")
            ' The column names passed here are the names the columns are created with.
            VALUEColumn = New ModelColumn(Of System.String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")


            ' The order matters here. AddColumns reads the fields that were just assigned, and
            ' InitClass runs only once all eight columns have been added to Columns.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' This parent-bound constructor passes an RGKO__RGKOTable to the base together with the
        ''' table name. Its column setup repeats the protected constructor line for line, so a
        ''' column added to one and not the other would make clones differ in schema from
        ''' parent-bound tables.
        ''' </summary>
        Public Sub New(ByVal parentTable As Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__RGKOTable)
            MyBase.New("RGKO__TAXKY", parentTable)


            PKEYColumn = New ModelColumn(Of System.String)("PKEY")
            ' This constructor also flags PKEY as the key column before registration.
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
            IDXColumn = New ModelColumn(Of System.Int32)("IDX")
            VALUEColumn = New ModelColumn(Of System.String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")


            ' As in the other constructor, the columns are registered first and InitClass is
            ' called after them.
            Me.AddColumns()
            Me.InitClass()
        End Sub


        ''' <summary>
        ''' Creates a new instance through the protected constructor, which has no parent table, and
        ''' hands it to the base InitClone. The copy returned is whatever InitClone returns.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New RGKO__TAXKYTable)
        End Function


        ''' <summary>
        ''' Registers eight columns in this order: PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM, VALUEDB. Both constructors call it only after assigning every field.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(Me.PKEYColumn)
            Columns.Add(Me.REFPKEYColumn)
            Columns.Add(Me.IDXColumn)
            Columns.Add(Me.VALUEColumn)
            Columns.Add(Me.VALUEFICColumn)
            Columns.Add(Me.VALUEQMODEColumn)
            Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Columns.Add(Me.VALUEDBColumn)
        End Sub


        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary key cell and returns the same row. PKEY
        ''' is the only column here flagged IsPKey.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every RGKO__TAXKYRow handed out here has gone through InitRow, so its primary key cell
        ''' is already set.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable.RGKO__TAXKYRow(Me))
        End Function

        ''' <summary>
        ''' Must stay in step with the class that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable.RGKO__TAXKYRow)
            End Get
        End Property
        ''' <summary>
        ''' Returns Misc, the same value as the other tables in this file.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Misc
            End Get
        End Property

        ' Summary:
        '     Encapsulates the contents of rows of table RGKO__TAXKY.
        Public Class RGKO__TAXKYRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The typed parameter keeps the DirectCast calls in the properties valid for rows
            ''' built by NewRow.
            ''' </summary>
            Public Sub New(ByVal table As Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable)
                MyBase.New(table)
            End Sub

            ' Summary:
            '     Property PKEY.
            Public Property PKEY As System.String
                Get
                    ' Casts the container to RGKO__TAXKYTable to pick its PKEYColumn, then reads
                    ' the cell for this row through the base Get.
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    ' Overwrites the key that InitRow copied from RowIdentifier.
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).PKEYColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property REFPKEY.
            Public Property REFPKEY As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).REFPKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).REFPKEYColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property IDX.
            Public Property IDX As System.Int32
                Get
                    ' IDX is read with Get(Of Int32), which matches the Int32 column created in
                    ' both constructors.
                    Return Me.Get(Of System.Int32)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).IDXColumn)
                End Get
                Set(ByVal value As System.Int32)
                    ' The type argument matches IDXColumn's declared type ModelColumn(Of Int32).
                    Me.Set(Of System.Int32)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).IDXColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUE.
            Public Property VALUE As System.String
                Get
                    ' The VALUE-group properties each map one-to-one onto the field of the same
                    ' name plus the Column suffix.
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).VALUEColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEFIC.
            Public Property VALUEFIC As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).VALUEFICColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEQMODE.
            Public Property VALUEQMODE As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).VALUEQMODEColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEINFOCONDPARAM.
            Public Property VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEDB.
            Public Property VALUEDB As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    ' The DB-suffixed VALUE column is the last one registered for this table.
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__TAXKYTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    ' Summary:
    '     Encapsulates the contents of the RGKO__USERDATAENIDBER table.
    Public Class RGKO__USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ' Summary:
        '     The column PKEY.
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column REFPKEY.
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column IDX.
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        ' Summary:
        '     The column ID.
        Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column IDFIC.
        Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column IDQMODE.
        Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column IDINFOCONDPARAM.
        Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column IDDB.
        Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column VALUE.
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column VALUEFIC.
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column VALUEQMODE.
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column VALUEINFOCONDPARAM.
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        ' Summary:
        '     The column VALUEDB.
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

        ''' <summary>
        ''' This protected, parameterless constructor is used by Clone. It builds thirteen columns:
        ''' the key columns, then an ID group and a VALUE group that share the same five suffixes.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RGKO__USERDATAENIDBER")

            ' PKEY is created first and flagged IsPKey. No other column in this table is flagged.
            PKEYColumn = New ModelColumn(Of System.String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
            ' IDX is the only Int32 column in this table.
            IDXColumn = New ModelColumn(Of System.Int32)("IDX")
            ' The ID group is ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB. It mirrors the VALUE
            ' group below suffix for suffix.
            IDColumn = New ModelColumn(Of System.String)("ID")
            IDFICColumn = New ModelColumn(Of System.String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of System.String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of System.String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of System.String)("IDDB")
            ' The VALUE group uses the same five suffixes as the ID group.
            VALUEColumn = New ModelColumn(Of System.String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")


            ' InitClass is called only after AddColumns has registered all thirteen fields
            ' assigned above.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' This parent-bound constructor passes an RGKO__RGKOTable to the base. Its column list
        ''' must match the protected constructor's, or clones would carry a different schema.
        ''' </summary>
        Public Sub New(ByVal parentTable As Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__RGKOTable)
            MyBase.New("RGKO__USERDATAENIDBER", parentTable)


            PKEYColumn = New ModelColumn(Of System.String)("PKEY")
            ' The key flag is set before registration, as in the other constructor.
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
            IDXColumn = New ModelColumn(Of System.Int32)("IDX")
            IDColumn = New ModelColumn(Of System.String)("ID")
            IDFICColumn = New ModelColumn(Of System.String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of System.String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of System.String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of System.String)("IDDB")
            VALUEColumn = New ModelColumn(Of System.String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")


            ' The columns are registered first and InitClass is called after them.
            Me.AddColumns()
            Me.InitClass()
        End Sub


        ''' <summary>
        ''' Clone starts from a parentless instance built by the protected constructor, and
        ''' InitClone produces the returned copy.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New RGKO__USERDATAENIDBERTable)
        End Function


        ''' <summary>
        ''' Registers the columns in this order: the three key columns, then the ID group, then the
        ''' VALUE group. Each field must already be assigned when this runs.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(Me.PKEYColumn)
            Columns.Add(Me.REFPKEYColumn)
            Columns.Add(Me.IDXColumn)
            Columns.Add(Me.IDColumn)
            Columns.Add(Me.IDFICColumn)
            Columns.Add(Me.IDQMODEColumn)
            Columns.Add(Me.IDINFOCONDPARAMColumn)
            Columns.Add(Me.IDDBColumn)
            Columns.Add(Me.VALUEColumn)
            Columns.Add(Me.VALUEFICColumn)
            Columns.Add(Me.VALUEQMODEColumn)
            Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Columns.Add(Me.VALUEDBColumn)
        End Sub


        ''' <summary>
        ''' Copies RowIdentifier into the primary key cell of each new row and returns that row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Wraps a new RGKO__USERDATAENIDBERRow in InitRow. Callers cast the result to that row
        ''' type to use the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable.RGKO__USERDATAENIDBERRow(Me))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable.RGKO__USERDATAENIDBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Returns Misc, like the other tables here.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Misc
            End Get
        End Property

        ' Summary:
        '     Encapsulates the contents of rows of table RGKO__USERDATAENIDBER.
        Public Class RGKO__USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The rows' DirectCast of _container assumes the table passed here is a
            ''' RGKO__USERDATAENIDBERTable. The typed parameter enforces that for rows built through
            ''' this constructor.
            ''' </summary>
            Public Sub New(ByVal table As Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            ' Summary:
            '     Property PKEY.
            Public Property PKEY As System.String
                Get
                    ' Casts the container to pick its PKEYColumn, then reads the cell through the
                    ' base Get.
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    ' Replaces the key value that InitRow wrote from RowIdentifier.
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property REFPKEY.
            Public Property REFPKEY As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property IDX.
            Public Property IDX As System.Int32
                Get
                    ' Read as Int32, matching the type given to IDXColumn in both constructors.
                    Return Me.Get(Of System.Int32)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As System.Int32)
                    Me.Set(Of System.Int32)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property ID.
            Public Property ID As System.String
                Get
                    ' The ID-group properties follow the same pattern as the VALUE group. Only the
                    ' column field picked from the container differs.
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property IDFIC.
            Public Property IDFIC As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property IDQMODE.
            Public Property IDQMODE As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property IDINFOCONDPARAM.
            Public Property IDINFOCONDPARAM As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property IDDB.
            Public Property IDDB As System.String
                Get
                    ' IDDB closes the ID group, in the same order as AddColumns.
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUE.
            Public Property VALUE As System.String
                Get
                    ' The VALUE group starts here. It is stored in its own columns, separate from
                    ' the ID group, even though the suffixes are identical.
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEFIC.
            Public Property VALUEFIC As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEQMODE.
            Public Property VALUEQMODE As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEINFOCONDPARAM.
            Public Property VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ' Summary:
            '     Property VALUEDB.
            Public Property VALUEDB As System.String
                Get
                    Return Me.Get(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    ' VALUEDB is the last of the thirteen columns registered for this table.
                    Me.Set(Of System.String)(DirectCast(Me._container, Global.PO7DataClassLibrary.BaseTypes.P6.RGPO.RGPOView.RGKO__USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    ' Summary:
    '     Encapsulates the contents of the RGKO__USERDATZUIDBER table.
    Partial Public Class RGKO__USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ' Summary:
        '     The column PKEY.
        ' Summary:
        '     The column REFPKEY.
        ' Summary:
        '     The column IDX.
        ' Summary:
        '     The column ID.
        ' Summary:
        '     The column IDFIC.
        ' Summary:
        '     The column IDQMODE.
        ' Summary:
        '     The column IDINFOCONDPARAM.
        ' Summary:
        '     The column IDDB.
        ' Summary:
        '     The column VALUE.
        ' Summary:
        '     The column VALUEFIC.
        ' Summary:
        '     The column VALUEQMODE.
        ' Summary:
        '     The column VALUEINFOCONDPARAM.
        ' Summary:
        '     The column VALUEDB.

    End Class

#End Region ' Nested Classes

End Class
End Namespace
