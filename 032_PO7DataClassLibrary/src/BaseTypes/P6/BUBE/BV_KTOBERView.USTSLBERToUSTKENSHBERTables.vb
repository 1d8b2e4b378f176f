' Defines typed sub-tables, nested in BV_KTOBERView, that hold indexed string values under a
' parent record. USTSLBERTable, USTBETRAGBERTable and USTKENSHBERTable share one layout: a string
' primary key, REFPKEY, an Int32 IDX and five string value columns. Each of these tables is built
' by a constructor that names the table, registers the columns and only then calls InitClass. Rows
' come from NewRow, which binds a typed row to its table and stamps the primary key with the row's
' RowIdentifier. Each typed row reads and writes its fields by casting its container back to its
' own table class, so a row only works inside the table type it was made for.
Namespace BaseTypes.P6.BUBE
Partial Public Class BV_KTOBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Table Class"

    Partial Public Class BUBRUTTOBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class BUBRUTTOBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Like every accessor of this row, it passes the column object held by the containing
            ''' BUBRUTTOBERTable to Get or Set. DirectCast throws InvalidCastException if the
            ''' container is any other table type, so the row must stay inside a BUBRUTTOBERTable.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUBRUTTOBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BUBRUTTOBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Declared as System.Int32 while the getter and setter use Int32. Both spellings name
            ''' the same type, as does Integer in the sibling row classes.
            ''' </summary>
            Public Property IDX As System.Int32
                Get
                    Return Me.Get(Of Int32)(DirectCast(_container, BUBRUTTOBERTable).IDXColumn)
                End Get
                Set(ByVal value As Int32)
                    Me.Set(Of Int32)(DirectCast(_container, BUBRUTTOBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUBRUTTOBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BUBRUTTOBERTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB follow the same pattern as
            ''' VALUE. A new value needs both a matching column field on BUBRUTTOBERTable and an
            ''' accessor here that passes it.
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUBRUTTOBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BUBRUTTOBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUBRUTTOBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BUBRUTTOBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUBRUTTOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BUBRUTTOBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUBRUTTOBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BUBRUTTOBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Sub-table named USTSLBER whose rows carry a key, a back reference, an index and five string
    ''' values. Its public constructor only accepts a BV_KTOBERTable as parent.
    ''' </summary>
    Public Class USTSLBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Table"

        ''' <summary>
        ''' These columns are instance fields, so every table object, including a clone, owns its
        ''' own column objects. PKEY is the only column flagged IsPKey, and InitRow fills whatever
        ''' the base exposes as PrimaryKeyColumn.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' A plain string column with no key flag; nothing in this table checks that its value
        ''' matches a row of the parent table.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        ''' <summary>
        ''' IDX is the only non-string column, so rows read and write it through Get and Set with
        ''' Int32.
        ''' </summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Int32) = New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX")
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

#End Region


#Region "Ctor"

        ''' <summary>
        ''' Protected, so outside code cannot build an unparented table; Clone uses it to obtain a
        ''' blank instance of the same type.
        ''' </summary>
        Protected Sub New()
            ' In VB the field initializers above run right after MyBase.New returns, so the column
            ' objects already exist when AddColumns adds them.
            MyBase.New("USTSLBER")
            ' Columns are registered before InitClass, so InitClass runs with all eight columns in
            ' place; swapping these two calls would hand it a table without them.
            AddColumns()
            InitClass() 'Einige Werte Korrigieren
        End Sub

        ''' <summary>
        ''' Same build sequence as the protected constructor, except that the table name and the
        ''' parent BV_KTOBERTable go to the base constructor together.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_KTOBERTable)
            MyBase.New("USTSLBER", parentTable)
            AddColumns()
            InitClass() 'Einige Werte Korrigieren
        End Sub

        ''' <summary>
        ''' Starts from a fresh parentless instance and passes it to InitClone. The result is typed
        ''' as ModelTable, so callers cast back to USTSLBERTable to reach the typed column fields.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USTSLBERTable)
        End Function

#End Region

        ''' <summary>
        ''' Sets the order of the Columns collection: PKEY, REFPKEY, IDX, then the five VALUE
        ''' columns. Both constructors call it once, before InitClass.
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

#Region "Overrides"

        ''' <summary>
        ''' Stamps the new row's primary key with its RowIdentifier, so a row from NewRow has a key
        ''' before any caller sets PKEY. A caller can still overwrite it through the PKEY property.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a USTSLBERRow tied to this table and runs it through InitRow. The declared
        ''' return type is ModelRowBase, so callers cast to USTSLBERRow to use the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USTSLBERRow(Me))
        End Function

        ''' <summary>
        ''' Returns the same class that NewRow builds; if the row class is renamed or replaced, both
        ''' places have to change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USTSLBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports the table as enumTableKind.SubTable, in line with its constructor that takes a
        ''' BV_KTOBERTable parent.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property



#End Region

        ''' <summary>
        ''' Typed row whose properties all cast _container to USTSLBERTable and use that table's
        ''' column fields. A row only works through this class while its container is a
        ''' USTSLBERTable.
        ''' </summary>
        Public Class USTSLBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Only binds the row to its table. The key is filled afterwards by InitRow when the
            ''' row comes from NewRow.
            ''' </summary>
            Public Sub New(ByVal table As USTSLBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Writing PKEY goes straight to the primary key column and replaces the RowIdentifier
            ''' value that InitRow put there.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTSLBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTSLBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTSLBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTSLBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer here is the same type as the Int32 used by the column and by the Get and Set
            ''' calls.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Int32)(DirectCast(_container, USTSLBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Int32)(DirectCast(_container, USTSLBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTSLBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTSLBERTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This accessor and the ones below differ from VALUE only in the column field they
            ''' pass, so each one needs a field of that name on USTSLBERTable.
            ''' </summary>
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTSLBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTSLBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTSLBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTSLBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTSLBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTSLBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTSLBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTSLBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    ''' <summary>
    ''' Sub-table USTBETRAGBER with the same eight columns, constructors and row factory as
    ''' USTSLBERTable; only the table name and the row type differ. The three tables are separate
    ''' copies, so a change to one layout is not picked up by the others.
    ''' </summary>
    Public Class USTBETRAGBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Table"

        ''' <summary>
        ''' These column objects belong to this table alone; USTBETRAGBERRow resolves them through
        ''' its own container, never through USTSLBERTable.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Int32) = New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX")
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

#End Region


#Region "Ctor"

        ''' <summary>
        ''' Protected parameterless constructor used only by Clone, giving a table without a parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USTBETRAGBER")
            ' Runs after the field initializers have built the columns, and before InitClass, so
            ' InitClass sees the full column set.
            AddColumns()
            InitClass() 'Einige Werte Korrigieren
        End Sub

        ''' <summary>
        ''' Takes the same BV_KTOBERTable parent type as the USTSLBER table.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_KTOBERTable)
            MyBase.New("USTBETRAGBER", parentTable)
            AddColumns()
            InitClass() 'Einige Werte Korrigieren
        End Sub

        ''' <summary>
        ''' Builds a parentless USTBETRAGBERTable and hands it to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USTBETRAGBERTable)
        End Function

#End Region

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

#Region "Overrides"

        ''' <summary>
        ''' Puts the row's RowIdentifier into the primary key column, so every row from NewRow
        ''' starts with a key.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a USTBETRAGBERRow bound to this table; callers cast the ModelRowBase result to
        ''' reach PKEY, IDX and the value properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USTBETRAGBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USTBETRAGBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marked as a SubTable, like its two siblings in this file.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property



#End Region

        ''' <summary>
        ''' Every property casts _container to USTBETRAGBERTable. A row attached to another table
        ''' type fails with InvalidCastException on its first property access.
        ''' </summary>
        Public Class USTBETRAGBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USTBETRAGBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Assigning PKEY overrides the RowIdentifier-based key written by InitRow.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTBETRAGBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTBETRAGBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTBETRAGBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTBETRAGBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer here and Int32 in the column are the same type, so no conversion happens.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Int32)(DirectCast(_container, USTBETRAGBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Int32)(DirectCast(_container, USTBETRAGBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTBETRAGBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTBETRAGBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTBETRAGBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTBETRAGBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTBETRAGBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTBETRAGBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTBETRAGBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTBETRAGBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTBETRAGBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTBETRAGBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    ''' <summary>
    ''' Sub-table USTKENSHBER, a third copy of the same layout and row-creation path, differing only
    ''' in name and row type.
    ''' </summary>
    Public Class USTKENSHBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Table"

        ''' <summary>
        ''' Marked IsPKey; the base's PrimaryKeyColumn is what InitRow fills, and PKEY is the only
        ''' column flagged here.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Int32) = New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX")
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

#End Region


#Region "Ctor"

        ''' <summary>
        ''' Protected constructor used only by Clone; the table it builds has no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USTKENSHBER")
            ' Must follow MyBase.New and precede InitClass, so InitClass sees all eight columns.
            AddColumns()
            InitClass() 'Einige Werte Korrigieren
        End Sub

        ''' <summary>
        ''' Parent must be a BV_KTOBERTable, as for the other two sub-tables.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_KTOBERTable)
            MyBase.New("USTKENSHBER", parentTable)
            AddColumns()
            InitClass() 'Einige Werte Korrigieren
        End Sub

        ''' <summary>
        ''' Hands a fresh parentless USTKENSHBERTable to InitClone and returns it typed as
        ''' ModelTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USTKENSHBERTable)
        End Function

#End Region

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

#Region "Overrides"

        ''' <summary>
        ''' Sets the primary key to the row's RowIdentifier before the row is returned to the
        ''' caller.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Binds a new USTKENSHBERRow to this table and stamps its key through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USTKENSHBERRow(Me))
        End Function

        ''' <summary>
        ''' Kept in step with the row class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USTKENSHBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports SubTable, consistent with the constructor that takes a parent table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property



#End Region

        ''' <summary>
        ''' Typed row for USTKENSHBER; all its accessors depend on _container being a
        ''' USTKENSHBERTable.
        ''' </summary>
        Public Class USTKENSHBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Does not set a key itself; NewRow relies on InitRow for that.
            ''' </summary>
            Public Sub New(ByVal table As USTKENSHBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Setting PKEY replaces the RowIdentifier value that InitRow stored.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTKENSHBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTKENSHBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTKENSHBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTKENSHBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer and Int32 are one type, so IDX round-trips without conversion.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Int32)(DirectCast(_container, USTKENSHBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Int32)(DirectCast(_container, USTKENSHBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTKENSHBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTKENSHBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTKENSHBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTKENSHBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTKENSHBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTKENSHBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTKENSHBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTKENSHBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last accessor of the row; like the others, it throws InvalidCastException when the
            ''' row's container is not a USTKENSHBERTable.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, USTKENSHBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, USTKENSHBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    Partial Public Class USTKTONRBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Table"

#End Region


    End Class

#End Region

End Class
End Namespace
