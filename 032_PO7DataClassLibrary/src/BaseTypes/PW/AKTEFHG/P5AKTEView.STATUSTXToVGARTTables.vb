' Declares the typed in-memory table and row classes nested in P5AKTEView for the tables STATUSTX,
' STATUSTXID and VGART. It also adds two column properties to the STATUSSACH row and begins the
' AKTEEX01ST01 table. Each table constructor assigns its ReadOnly column fields, registers them
' through AddColumns and then calls InitClass. NewRow wraps a new typed row bound to its table in
' InitRow, which writes the row's RowIdentifier into the primary key column. Each typed row
' property casts the inherited _container back to its own table class to find the column field,
' then calls the base Get or Set. Clone returns a row-less copy of the table's structure.
Imports ObroFen
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Generic
Imports ETWLogging

Namespace BaseTypes.PW.AKTEFHG
    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "P5AKTEView Tables"


        ''' <summary>
        ''' Represents the typed table ModelTable - STATUSSACH.
        ''' </summary>
        Partial Public Class STATUSSACHTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Represents the typed row for the table STATUSSACH.
            ''' </summary>
            Partial Public Class STATUSSACHRow
                Inherits ObroFen.Data.ModelRow

#Region "Specific Class Initialization"

#Region "Wert"


                ''' <summary>
                ''' Column - VALUEINFOCONDPARAM (Online).
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        ' Get is a Visual Basic keyword, so the base-class accessor is called as
                        ' [Get]; the row reaches the column through its owning table, and CType
                        ' throws an InvalidCastException if _container is not a STATUSSACHTable.
                        Return [Get](CType(_container, STATUSSACHTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        ' The write goes through the base [Set] with the column object taken from
                        ' the owning STATUSSACHTable, so the value is stored under that table's
                        ' VALUEINFOCONDPARAM column rather than under a name looked up at run
                        ' time.
                        [Set](CType(_container, STATUSSACHTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Column - VALUEDB (Online).
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        ' Same pattern as VALUEINFOCONDPARAM: the typed column is fetched from the
                        ' container on every access, so the row holds no separate copy of its
                        ' columns.
                        Return [Get](CType(_container, STATUSSACHTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        ' Assigning Nothing is passed straight to the base [Set]; this property
                        ' adds no checking of its own.
                        [Set](CType(_container, STATUSSACHTable).VALUEDBColumn, value)
                    End Set
                End Property


#End Region


#End Region


            End Class


        End Class

#End Region

#Region "P5AKTEView Tables"

        ''' <summary>
        ''' Represents the typed table ModelTable - STATUSTX.
        ''' </summary>
        <Serializable()>
        Public Class STATUSTXTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns - STATUSTX"


            ''' <summary>
            ''' Represents the column PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column REFPKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column IDX.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Represents the column VALUE.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEFIC.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEQMODE.
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEINFOCONDPARAM.
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region


            ''' <summary>
            ''' Parameterless constructor, used by Clone to build an empty STATUSTXTable that has no
            ''' parent table. Column fields are ReadOnly, so Visual Basic only lets them be assigned
            ''' inside a constructor, which is why both constructors repeat the same eight
            ''' assignments.
            ''' </summary>
            Protected Sub New()
                ' Passes only the table name, so unlike the public constructor no parent
                ' P5AKTETable is handed to the base class.
                MyBase.New("STATUSTX")
                ' PKEY is the only column created with IsPKey = True; InitRow later writes each
                ' new row's RowIdentifier into the table's PrimaryKeyColumn.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only Integer column here and gets 0 as its second argument, while
                ' every String column gets Nothing.
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns reads the eight fields assigned above, so it has to run after them;
                ' called earlier, it would add Nothing references to Columns.
                Me.AddColumns()
                ' InitClass is called last, once all eight columns have been registered in
                ' Columns.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor taking the parent P5AKTETable; the column set it builds matches
            ''' the parameterless constructor's exactly, so a change to one constructor must be
            ''' copied to the other.
            ''' </summary>
            Public Sub New(parentTable As P5AKTETable)
                ' The table name "STATUSTX" and parentTable go to the base ModelTable; the rest of
                ' the setup is the same as in the constructor above.
                MyBase.New("STATUSTX", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds a new STATUSTXTable through the protected parameterless constructor, so the
            ''' copy gets the same eight columns and no parent table. This method adds no rows to
            ''' the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The variable is typed as the base ModelTable, which is why the
                ' ExtendedProperties copy below needs a cast to ModelRowContainer.
                Dim table As ObroFen.Data.ModelTable = New STATUSTXTable()
                ' Copies this table's Expressions into the new table's collection, so expressions
                ' defined on the source also exist on the clone.
                Expressions.CopyTo(table.Expressions)
                ' ExtendedProperties is reached through ModelRowContainer on the target, and the
                ' source's entries are copied into it.
                ExtendedProperties.CopyTo(CType(table, ModelRowContainer).ExtendedProperties)
                Return table
            End Function

            ''' <summary>
            ''' Registers the eight column fields in a fixed order: PKEY, REFPKEY, IDX, VALUE,
            ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. Any new column needs a ReadOnly
            ''' field, an assignment in both constructors and a line here.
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
            ''' Runs on every row NewRow creates: the row's RowIdentifier is stored in the
            ''' PrimaryKeyColumn, so a fresh row already carries a key before the caller sets any
            ''' other column.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes through the row's indexer with the inherited PrimaryKeyColumn; the PKEY
                ' property of the same row would then return this identifier until it is
                ' overwritten.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            ''' <summary>
            ''' Factory for rows of this table: it creates a STATUSTXRow bound to Me and passes it
            ''' through InitRow, so every row made this way carries a key and a _container that the
            ''' typed properties can cast to STATUSTXTable.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is returned as ModelRowBase; callers who want the typed properties cast
                ' it back to STATUSTXRow.
                Return Me.InitRow(New STATUSTXRow(Me))
            End Function


            ''' <summary>
            ''' Returns the type of Row.
            ''' </summary>
            <DebuggerNonUserCodeAttribute()>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Must name the same class that NewRow instantiates; if the row class is
                    ' renamed or replaced, both places have to change together.
                    Return GetType(STATUSTXRow)
                End Get
            End Property


            ''' <summary>
            ''' STATUSTX, STATUSTXID and VGART all report ComplexView here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' The same enumTableKind value is returned for every instance, whichever
                    ' constructor built it.
                    Return enumTableKind.ComplexView
                End Get
            End Property

            ''' <summary>
            ''' Represents the typed row for the table STATUSTX.
            ''' </summary>
            Public Class STATUSTXRow
                Inherits ObroFen.Data.ModelRow


#Region "Specific Class Initialization"

                ''' <summary>
                ''' Binds the row to its table by passing it to the base ModelRow; the typed
                ''' properties below depend on that table being a STATUSTXTable.
                ''' </summary>
                Public Sub New(table As STATUSTXTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The typed properties read the column objects from the owning table on every
                ''' call, so a row constructed for another table type fails at the CType cast
                ''' instead of reading the wrong column.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' Me.Get has the same meaning as the bracketed [Get] form used in
                        ' STATUSSACHRow, since qualifying the call with Me avoids the keyword
                        ' clash.
                        Return Me.Get(CType(_container, STATUSTXTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Setting PKEY replaces the RowIdentifier that InitRow wrote when the row
                        ' was created.
                        Me.Set(CType(_container, STATUSTXTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer property in this row; it goes through IDXColumn, a
                ''' ModelColumn(Of Integer) whose second constructor argument is 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        ' The value returned by Me.Get is returned as the property's Integer
                        ' result.
                        Return Me.Get(CType(_container, STATUSTXTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, STATUSTXTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class


        End Class

        ''' <summary>
        ''' Represents the typed table ModelTable - STATUSTXID.
        ''' </summary>
        <Serializable()>
        Public Class STATUSTXIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns - STATUSTXID"


            ''' <summary>
            ''' Represents the column PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column REFPKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column IDX.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Represents the column VALUE.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEFIC.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEQMODE.
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEINFOCONDPARAM.
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region


            ''' <summary>
            ''' Parameterless constructor for STATUSTXID, used by Clone. It builds the same eight
            ''' columns as STATUSTX in the same order, so the two tables differ only in name and row
            ''' class.
            ''' </summary>
            Protected Sub New()
                ' "STATUSTXID" is the name passed to the base ModelTable; a typo here gives a
                ' different table name even though all the column definitions stay the same.
                MyBase.New("STATUSTXID")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns must follow the assignments for the same reason as in STATUSTXTable:
                ' it adds the field references, which would still be Nothing if it ran first.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for use under a P5AKTETable parent; keep its column list
            ''' identical to the parameterless constructor above.
            ''' </summary>
            Public Sub New(parentTable As P5AKTETable)
                MyBase.New("STATUSTXID", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new STATUSTXIDTable with copied Expressions and ExtendedProperties but no
            ''' parent table, and this method copies no rows into it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim table As ObroFen.Data.ModelTable = New STATUSTXIDTable()
                Expressions.CopyTo(table.Expressions)
                ExtendedProperties.CopyTo(CType(table, ModelRowContainer).ExtendedProperties)
                Return table
            End Function

            ''' <summary>
            ''' Same eight columns in the same order as STATUSTXTable.AddColumns.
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
            ''' The same key rule as STATUSTX: each new row's RowIdentifier is written into
            ''' PrimaryKeyColumn, which in this table is the only column created with IsPKey = True.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            ''' <summary>
            ''' Creates a STATUSTXIDRow bound to this table; the row's properties cast _container to
            ''' STATUSTXIDTable, so rows must come from this factory or another STATUSTXIDTable.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New STATUSTXIDRow(Me))
            End Function


            ''' <summary>
            ''' Returns the type of Row.
            ''' </summary>
            <DebuggerNonUserCodeAttribute()>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Kept in step with the row class that NewRow constructs.
                    Return GetType(STATUSTXIDRow)
                End Get
            End Property


            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ComplexView
                End Get
            End Property

            ''' <summary>
            ''' Represents the typed row for the table STATUSTXID.
            ''' </summary>
            Public Class STATUSTXIDRow
                Inherits ObroFen.Data.ModelRow

#Region "Specific Class Initialization"

                ''' <summary>
                ''' The table argument becomes the row's container in the base class; all typed
                ''' properties of this row cast it to STATUSTXIDTable.
                ''' </summary>
                Public Sub New(table As STATUSTXIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY starts as the RowIdentifier assigned in InitRow and only changes when this
                ''' setter is called.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The Integer-typed property, read and written through IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, STATUSTXIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, STATUSTXIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last of the eight typed properties; each one maps to one column field with the
                ''' same name plus the suffix Column.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, STATUSTXIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STATUSTXIDTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class


        End Class

        ''' <summary>
        ''' Represents the typed table ModelTable - VGART.
        ''' </summary>
        <Serializable()>
        Public Class VGARTTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns - VGART"


            ''' <summary>
            ''' Represents the column PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column REFPKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column IDX.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Represents the column VALUE.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEFIC.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEQMODE.
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEINFOCONDPARAM.
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region


            ''' <summary>
            ''' Parameterless constructor for VGART, used by Clone. The layout is the same as
            ''' STATUSTX and STATUSTXID: eight columns, with PKEY as the only key.
            ''' </summary>
            Protected Sub New()
                ' Only this table name and the row class tell VGARTTable apart from the other two
                ' tables in this file.
                MyBase.New("VGART")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Registers the fields assigned above; the order of Columns.Add calls in
                ' AddColumns fixes the column order of the table.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for use under a P5AKTETable; it mirrors the protected one apart
            ''' from passing parentTable to the base.
            ''' </summary>
            Public Sub New(parentTable As P5AKTETable)
                MyBase.New("VGART", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Rebuilds the structure through the protected constructor, so the clone has the same
            ''' eight VGART columns, copied Expressions and ExtendedProperties, and no rows added by
            ''' this method.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim table As ObroFen.Data.ModelTable = New VGARTTable()
                Expressions.CopyTo(table.Expressions)
                ExtendedProperties.CopyTo(CType(table, ModelRowContainer).ExtendedProperties)
                Return table
            End Function

            ''' <summary>
            ''' Adds all eight columns; leaving one out would keep its field assigned but absent
            ''' from Columns.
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
            ''' Gives each new VGART row its RowIdentifier as the primary key value, so two rows
            ''' created in a row both have keys before any data is set.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            ''' <summary>
            ''' Only factory shown for VGARTRow; it binds the row to Me before InitRow writes the
            ''' key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New VGARTRow(Me))
            End Function


            ''' <summary>
            ''' Returns the type of Row.
            ''' </summary>
            <DebuggerNonUserCodeAttribute()>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Returns the row class that NewRow builds, so both must change together.
                    Return GetType(VGARTRow)
                End Get
            End Property


            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ComplexView
                End Get
            End Property

            ''' <summary>
            ''' Represents the typed row for the table VGART.
            ''' </summary>
            Public Class VGARTRow
                Inherits ObroFen.Data.ModelRow

#Region "Specific Class Initialization"

                ''' <summary>
                ''' The row keeps the VGARTTable as its container, and each typed property below
                ''' casts it back to that type.
                ''' </summary>
                Public Sub New(table As VGARTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes PKEY through the table's PKEYColumn; the initial value is the
                ''' RowIdentifier set by InitRow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, VGARTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, VGARTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is stored through a ModelColumn(Of Integer), unlike the seven String
                ''' columns.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, VGARTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VGARTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, VGARTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, VGARTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, VGARTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, VGARTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Like the other properties, VALUEDB looks up the column field on the container
                ''' each time it is called.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, VGARTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class


        End Class

        ''' <summary>
        ''' Represents the typed table ModelTable - AKTEEX01ST01.
        ''' </summary>
        <Serializable()>
        Partial Public Class AKTEEX01ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns - AKTEEX01ST01"

            ''' <summary>
            ''' Represents the column PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column USERDATZUIDBER.
            ''' </summary>
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column USERDATAENIDBER.
            ''' </summary>
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column REFPKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column REFPKEYMAIN.
            ''' </summary>
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Represents the column IDX.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Represents the column DATUM.
            ''' </summary>
            Public ReadOnly DATUMColumn As ModelColumn(Of Date)

            ''' <summary>
            ''' Represents the column NOTIZ.
            ''' </summary>
            Public ReadOnly NOTIZColumn As ModelColumn(Of String)


            ''' <summary>
            ''' Protected parameterless constructor for AKTEEX01ST01. Its column set differs from
            ''' the three tables above: it adds USERDATZUIDBER, USERDATAENIDBER, REFPKEYMAIN, DATUM
            ''' and NOTIZ, and it has no VALUE columns.
            ''' </summary>
            Protected Sub New()
                ' Passes only the table name to the base ModelTable, with no parent table.
                MyBase.New("AKTEEX01ST01")
                ' PKEY is again the only column created with IsPKey = True.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' REFPKEYMAIN is a second String reference column alongside REFPKEY, and it is
                ' created with Nothing like the other String columns.
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                ' DATUM is the only Date column in this file; it gets Date.MinValue as its second
                ' argument, where String columns get Nothing and IDX gets 0.
                Me.DATUMColumn = New ModelColumn(Of Date)("DATUM", Date.MinValue)
                Me.NOTIZColumn = New ModelColumn(Of String)("NOTIZ", Nothing)
                ' All eight ReadOnly column fields are assigned above this call, since Visual
                ' Basic allows ReadOnly fields to be assigned only inside a constructor.
                Me.AddColumns()
                ' As in the other tables, InitClass is called last, after AddColumns.
                Me.InitClass()
            End Sub


#End Region


        End Class

#End Region

    End Class
End Namespace
