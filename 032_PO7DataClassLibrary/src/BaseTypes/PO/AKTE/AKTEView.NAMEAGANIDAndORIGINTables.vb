' Declares three typed tables nested in the partial AKTEView class: NAMEAGANIDTable, ORIGINTable
' and USERDATZUIDBERTable. Each table holds its typed columns in public read-only fields. A
' constructor creates every column object first, then AddColumns registers them in Columns in a
' fixed order, and only then does InitClass run. NAMEAGANIDTable and ORIGINTable also create rows
' through NewRow, which builds a typed row object and passes it to InitRow so the primary key
' column starts out holding the row's RowIdentifier. Each typed row property reads or writes its
' value by looking up the matching column field on the owning table.
Namespace BaseTypes.PO.AKTE

    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Table named "NAMEAGANID" with a PKEY, REFPKEY and IDX column, five VALUE columns, and
        ''' eight extra string columns VALUE1 to VALUE8 that AddColumns tags with a "ColFunction"
        ''' extended property. Row access goes through the nested NAMEAGANIDRow class.
        ''' </summary>
        Public Class NAMEAGANIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These fields are ReadOnly, so VB only lets a constructor assign them. That is why
            ''' both constructors below build every column themselves instead of sharing a helper
            ''' method. Row properties read these fields to find the column they access.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Int32 column in this table, and it defaults to 0 rather than
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' VALUE1 to VALUE8 differ from the other string columns only in that AddColumns gives
            ''' each one its own "ColFunction" tag.
            ''' </summary>
            Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE8Column As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor with no parent table. Clone calls it because it cannot
            ''' reach the parent, and it builds the same column set as the public constructor.
            ''' </summary>
            Protected Sub New()
                ' "NAMEAGANID" is the table name passed to the base ModelTable. It must match the
                ' name the public constructor passes.
                MyBase.New("NAMEAGANID")

                ' PKEY is the only column here with IsPKey set to True. Every other column keeps
                ' the default.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY",
                                                                                                Nothing)
                ' The second constructor argument is the column default. For IDX it is 0, while
                ' every string column uses Nothing.
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX",
                                                                                       0)
                ' The VALUE columns and VALUE1 to VALUE8 all default to Nothing, so a new row
                ' leaves them empty until a caller sets them.
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE",
                                                                                          Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC",
                                                                                          Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE",
                                                                                          Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM",
                                                                                          Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB",
                                                                                          Nothing)
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1",
                                                                                          Nothing)
                VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2",
                                                                                          Nothing)
                VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3",
                                                                                          Nothing)
                VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4",
                                                                                          Nothing)
                VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5",
                                                                                          Nothing)
                VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6",
                                                                                          Nothing)
                VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7",
                                                                                          Nothing)
                VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE8",
                                                                                          Nothing)
                ' Must run after every field assignment above. AddColumns reads these fields, and
                ' before they are assigned it would hand unassigned fields to Columns.Add.
                AddColumns()
                ' InitClass runs last, after the full column set is registered in Columns.
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for a table attached to a parent AKTETable. It repeats the column
            ''' setup of the protected constructor, so a column added to one constructor must also
            ''' be added to the other.
            ''' </summary>
            Public Sub New(parentTable As AKTETable)
                MyBase.New("NAMEAGANID", parentTable)
                ' The PKEY primary-key flag must match the protected constructor, or a clone would
                ' differ from the table it was cloned from.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY",
                                                                                                Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX",
                                                                                       0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE",
                                                                                          Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC",
                                                                                          Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE",
                                                                                          Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM",
                                                                                          Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB",
                                                                                          Nothing)
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1",
                                                                                          Nothing)
                VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2",
                                                                                          Nothing)
                VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3",
                                                                                          Nothing)
                VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4",
                                                                                          Nothing)
                VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5",
                                                                                          Nothing)
                VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6",
                                                                                          Nothing)
                VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7",
                                                                                          Nothing)
                VALUE8Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE8",
                                                                                          Nothing)
                ' Same order as the protected constructor: assign the column fields, register
                ' them, then call InitClass.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh table through the protected constructor, so the clone has its own new
            ''' column objects, and hands it to the base InitClone. The parent table is not passed
            ''' along here.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New NAMEAGANIDTable())
            End Function

            ''' <summary>
            ''' The order of the Columns.Add calls sets the order of the columns in Columns: PKEY
            ''' first, then REFPKEY, IDX, the five VALUE columns, and finally VALUE1 to VALUE8.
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
                ' From VALUE1 on, each column gets a "ColFunction" extended property right after
                ' it is added. The eight tags are "DESCBW", "BIDI", "ICOIDX", "ICOREV", "EQAL",
                ' "UP", "DOWN" and "DIRECT", one per column. The columns before VALUE1 get no tag.
                Columns.Add(VALUE1Column)
                VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
                Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
                Columns.Add(VALUE6Column)
                VALUE6Column.ExtendedProperties("ColFunction") = "UP"
                Columns.Add(VALUE7Column)
                VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
                Columns.Add(VALUE8Column)
                ' VALUE8 is the last column registered, so its "ColFunction" tag "DIRECT" is the
                ' last one set.
                VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
            End Sub

            ''' <summary>
            ''' Copies the row's RowIdentifier into the cell of the base class's PrimaryKeyColumn
            ''' and returns the same row object. A row made by NewRow therefore already has a key
            ''' value before any caller sets one.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a NAMEAGANIDRow bound to this table and passes it through InitRow. Callers
            ''' that go through NewRow get the key pre-filled, while a row created directly with New
            ''' NAMEAGANIDRow skips that step.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Dim result As ObroFen.Data.ModelRow = New NAMEAGANIDRow(Me)
                Return InitRow(result)
            End Function

            ''' <summary>
            ''' Reports NAMEAGANIDRow as the row type, which is the same class NewRow instantiates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(NAMEAGANIDRow)
                End Get
            End Property

            ''' <summary>
            ''' This table and ORIGINTable both report the same kind, ParameterSplitted.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ParameterSplitted
                End Get
            End Property

            ''' <summary>
            ''' Typed row for NAMEAGANIDTable. Each property casts _container to NAMEAGANIDTable and
            ''' reads or writes through that table's column field. DirectCast throws
            ''' InvalidCastException if _container holds any other type.
            ''' </summary>
            Public Class NAMEAGANIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As NAMEAGANIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the PKEY cell. On a row made by NewRow it first holds whatever
                ''' InitRow wrote into the primary key column.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Int32 accessor for IDX. The column default is 0.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        [Set](DirectCast(_container, NAMEAGANIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This setter names its parameter newValue instead of value. That does not change
                ''' behaviour, since the argument is passed straight to [Set].
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 is the column tagged "ColFunction" = "DESCBW" in AddColumns. The property
                ''' itself only reads and writes the string.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5 As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUE5Column, value)
                    End Set
                End Property

                Public Property VALUE6 As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUE6Column, value)
                    End Set
                End Property

                Public Property VALUE7 As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUE7Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last typed accessor of the row. It targets VALUE8Column, the column tagged
                ''' "DIRECT".
                ''' </summary>
                Public Property VALUE8 As String
                    Get
                        Return [Get](DirectCast(_container, NAMEAGANIDTable).VALUE8Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, NAMEAGANIDTable).VALUE8Column, value)
                    End Set
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Table named "ORIGIN". It has the same first eight columns as NAMEAGANIDTable (PKEY,
        ''' REFPKEY, IDX and the five VALUE columns) but no VALUE1 to VALUE8 and no "ColFunction"
        ''' tags. Rows are ORIGINRow instances.
        ''' </summary>
        Public Class ORIGINTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These are ReadOnly fields assigned in each constructor. ORIGINRow looks them up to
            ''' reach its cells, so renaming one breaks the matching row property.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used only by Clone. It builds the same eight columns as
            ''' the public constructor, without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ORIGIN")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY",
                                                                                                Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX",
                                                                                       0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE",
                                                                                          Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC",
                                                                                          Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE",
                                                                                          Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM",
                                                                                          Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB",
                                                                                          Nothing)
                ' The column fields must be assigned before AddColumns reads them, and InitClass
                ' follows once the columns are registered.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for an ORIGIN table under a parent AKTETable. Its column list and
            ''' defaults must stay in step with the protected constructor.
            ''' </summary>
            Public Sub New(parentTable As AKTETable)
                MyBase.New("ORIGIN", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY",
                                                                                                Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX",
                                                                                       0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE",
                                                                                          Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC",
                                                                                          Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE",
                                                                                          Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM",
                                                                                          Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB",
                                                                                          Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the protected constructor, so the copy gets its own column objects,
            ''' and the base InitClone finishes the setup.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ORIGINTable())
            End Function

            ''' <summary>
            ''' Registers the eight columns in their fixed order, from PKEY to VALUEDB. No extended
            ''' properties are set here.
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
            ''' Same rule as in NAMEAGANIDTable: the row's RowIdentifier goes into the base
            ''' PrimaryKeyColumn cell, and the same row is returned.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates an ORIGINRow for this table and pre-fills its key through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Dim result As ObroFen.Data.ModelRow = New ORIGINRow(Me)
                Return InitRow(result)
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ORIGINRow)
                End Get
            End Property

            ''' <summary>
            ''' ParameterSplitted, the same kind NAMEAGANIDTable reports.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ParameterSplitted
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ORIGINTable. Every property casts _container to ORIGINTable, so the
            ''' row only works while its container is that table type.
            ''' </summary>
            Public Class ORIGINRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ORIGINTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The PKEY cell. On a row made by NewRow it starts with the value InitRow copied
                ''' in.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, ORIGINTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ORIGINTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, ORIGINTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ORIGINTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return [Get](DirectCast(_container, ORIGINTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        [Set](DirectCast(_container, ORIGINTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' As in NAMEAGANIDRow, the setter parameter is named newValue and is forwarded
                ''' unchanged.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, ORIGINTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        [Set](DirectCast(_container, ORIGINTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, ORIGINTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ORIGINTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, ORIGINTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ORIGINTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, ORIGINTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ORIGINTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last accessor of ORIGINRow, for the VALUEDB column, which is also the last
                ''' column AddColumns registers.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, ORIGINTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, ORIGINTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' USERDATZUIDBERTable keeps the PKEY, REFPKEY and IDX layout of the other tables. It
            ''' adds an ID group of five string columns before the VALUE group of five.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)
            ''' <summary>
            ''' The ID group repeats the VALUE group's pattern: a base column plus FIC, QMODE,
            ''' INFOCONDPARAM and DB variants, all strings defaulting to Nothing.
            ''' </summary>
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' The VALUE group has the same five columns as in ORIGINTable.
            ''' </summary>
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor for the "USERDATZUIDBER" table. It creates all thirteen
            ''' column objects before calling AddColumns and InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")

                ' PKEY is the primary key column here as well, flagged through IsPKey.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY",
                                                                                                Nothing)
                ' IDX again defaults to 0, the only non-Nothing default in this table.
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX",
                                                                                       0)
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID",
                                                                                          Nothing)
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC",
                                                                                          Nothing)
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE",
                                                                                          Nothing)
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM",
                                                                                          Nothing)
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB",
                                                                                          Nothing)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE",
                                                                                          Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC",
                                                                                          Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE",
                                                                                          Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM",
                                                                                          Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB",
                                                                                          Nothing)
                ' The column fields are assigned above this call, so AddColumns sees them set, and
                ' InitClass still runs after it.
                AddColumns()
                InitClass()
            End Sub

        End Class

    End Class

End Namespace
