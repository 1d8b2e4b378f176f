' Defines four typed tables nested in APDFView, each paired with a row class whose properties read
' and write the table's column objects. A table's constructor passes its name, and optionally a
' parent APDFTable, to ModelTable. It then registers its columns in a fixed order and calls
' InitClass last. NewRow builds the typed row and sends it through InitRow, which writes the row's
' RowIdentifier into the primary-key column. Row accessors reach their column by casting the row's
' _container back to the owning table type, so a row's typed properties work only against that
' table type.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PS.APDF

    Partial Public Class APDFView

        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class BASECONTEXTTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Each Add registers the same field instance that the row accessors pass to Get and
            ''' Set, so the collection and the typed properties share one object per column. The
            ''' order of these calls is the order of the table's Columns collection.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is registered first; InitRow fills it for every row that NewRow creates.
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
                MyBase.Columns.Add(Me.VALUE1Column)
                ' The ColFunction tag goes on the column object after it is added. Code that finds
                ' a column by this tag, not by its name, gets VALUE1 as the GALBETO column, so
                ' changing the tag string breaks such lookups.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"

                ' VALUE2 follows the same add-then-tag order. Its tag is QMODE, while the
                ' VALUEQMODE column gets no tag in this method, so a lookup by tag QMODE returns
                ' VALUE2 and not VALUEQMODE.
                MyBase.Columns.Add(Me.VALUE2Column)
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            End Sub

            ''' <summary>
            ''' InitRow copies the row's RowIdentifier into the primary-key column and returns the
            ''' same row object. NewRow can therefore build and initialise the row in one
            ''' expression. A fresh row starts with that identifier as its key rather than an empty
            ''' value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The typed row is constructed against this table before InitRow seeds its key.
            ''' Callers receive ModelRowBase and must cast to BASECONTEXTRow to use the named
            ''' properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New BASECONTEXTRow(Me))
            End Function

            ''' <summary>
            ''' RowType must name the same class that NewRow instantiates; if the row class is
            ''' renamed or replaced, both need the change.
            ''' </summary>
            Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BASECONTEXTRow)
                End Get
            End Property

            ''' <summary>
            ''' All four tables here report INFODESCR, so TableKind alone does not tell them apart.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.INFODESCR
                End Get
            End Property

            ''' <summary>
            ''' Every property casts _container to BASECONTEXTTable to find its column field. A row
            ''' whose container is any other table type makes that DirectCast throw
            ''' InvalidCastException on first access.
            ''' </summary>
            Public Class BASECONTEXTRow

                Inherits ModelRow

                ''' <summary>
                ''' Taking BASECONTEXTTable instead of a general table means this constructor cannot
                ''' build the row for an unrelated table type.
                ''' </summary>
                Public Sub New(table As BASECONTEXTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads the value that InitRow seeded from RowIdentifier; assigning here
                ''' overwrites that key.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, BASECONTEXTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, BASECONTEXTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, BASECONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, BASECONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' IDX is the one Integer-typed accessor in this row; the rest are strings.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, BASECONTEXTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](DirectCast(_container, BASECONTEXTTable).IDXColumn, value)
                    End Set
                End Property


                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, BASECONTEXTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, BASECONTEXTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, BASECONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, BASECONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, BASECONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, BASECONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, BASECONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, BASECONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, BASECONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, BASECONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1() As String
                    Get
                        Return Me.Get(DirectCast(_container, BASECONTEXTTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, BASECONTEXTTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' This property and a ColFunction lookup for QMODE reach the same column object.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return Me.Get(DirectCast(_container, BASECONTEXTTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, BASECONTEXTTable).VALUE2Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Holds the same first eight columns as BASECONTEXT, in the same order, but without
        ''' VALUE1, VALUE2 or any ColFunction tags.
        ''' </summary>
        Public Class COREFUNCTIONTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column declared with IsPKey = True; string columns default to
            ''' Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX defaults to 0 rather than Nothing, so an unset IDX reads as 0, not as an empty
            ''' value.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' The protected parameterless constructor names the table but attaches no parent.
            ''' Clone depends on it, so it must stay reachable from inside the class.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COREFUNCTION")
                ' Columns are registered before InitClass runs, so InitClass sees the full column
                ' set.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The public constructor uses the same table name as the protected one and also
            ''' attaches the table to a parent APDFTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As APDFView.APDFTable)
                MyBase.New("COREFUNCTION", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clone passes a new parentless COREFUNCTIONTable, already holding its eight columns,
            ''' to InitClone and returns whatever InitClone gives back.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New COREFUNCTIONTable)
            End Function

            ''' <summary>
            ''' The Add order here must match the field list for the column order to stay as
            ''' declared. None of these columns gets a ColFunction tag.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Seeds the primary key from RowIdentifier exactly as in the other tables, so every
            ''' new COREFUNCTION row starts with a key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds COREFUNCTIONRow bound to this table, then seeds its key through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New COREFUNCTIONRow(Me))
            End Function

            ''' <summary>
            ''' Kept in step with the class created in NewRow.
            ''' </summary>
            Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(COREFUNCTIONRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.INFODESCR
                End Get
            End Property

            ''' <summary>
            ''' Same accessor scheme as BASECONTEXTRow: each property casts _container to
            ''' COREFUNCTIONTable. Using the row with a table of another type throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class COREFUNCTIONRow

                Inherits ModelRow

                Public Sub New(table As COREFUNCTIONTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Holds the RowIdentifier-based key that InitRow set, unless it is reassigned
                ''' here.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, COREFUNCTIONTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, COREFUNCTIONTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, COREFUNCTIONTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, COREFUNCTIONTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Backed by the Integer column whose declared default is 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, COREFUNCTIONTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](DirectCast(_container, COREFUNCTIONTable).IDXColumn, value)
                    End Set
                End Property


                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, COREFUNCTIONTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, COREFUNCTIONTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, COREFUNCTIONTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, COREFUNCTIONTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, COREFUNCTIONTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, COREFUNCTIONTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, COREFUNCTIONTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, COREFUNCTIONTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, COREFUNCTIONTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, COREFUNCTIONTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Carries COREFUNCTION's eight columns plus VALUE1, the only column this table tags with
        ''' ColFunction.
        ''' </summary>
        Public Class ICONTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is again the only IsPKey column, and InitRow fills it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 is declared last and added last, so it sits at the end of the column order.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)

            ''' <summary>
            ''' Parentless constructor, used by Clone; columns are added before InitClass as in the
            ''' other tables.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ICON")
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches to a parent APDFTable under the name ICON, the same name the parentless
            ''' constructor uses.
            ''' </summary>
            Public Sub New(ByVal parentTable As APDFView.APDFTable)
                MyBase.New("ICON", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The new ICONTable already has all nine columns and VALUE1's tag before InitClone
            ''' receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ICONTable)
            End Function

            ''' <summary>
            ''' The order matches the field declarations. The VALUE1 tag is set only after the
            ''' column is added, as in BASECONTEXT.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
                MyBase.Columns.Add(Me.VALUE1Column)
                ' Here VALUE1 is tagged with its own name. In BASECONTEXT the same column name is
                ' tagged GALBETO, so a tag lookup cannot assume the tag equals the column name.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "VALUE1"
            End Sub

            ''' <summary>
            ''' New ICON rows get their RowIdentifier as the primary key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates ICONRow against this table and seeds its key before returning it as
            ''' ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ICONRow(Me))
            End Function

            Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ICONRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.INFODESCR
                End Get
            End Property

            ''' <summary>
            ''' Each accessor casts _container to ICONTable. The row only works inside an ICONTable.
            ''' </summary>
            Public Class ICONRow

                Inherits ModelRow

                Public Sub New(table As ICONTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, ICONTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, ICONTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' IDX maps to the Integer column whose default is 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](DirectCast(_container, ICONTable).IDXColumn, value)
                    End Set
                End Property


                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, ICONTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, ICONTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, ICONTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, ICONTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, ICONTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 here is the column tagged with its own name, so the property and a tag
                ''' lookup for VALUE1 reach the same column.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(DirectCast(_container, ICONTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, ICONTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class LISTPKEYTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Declares the same eight columns as COREFUNCTION; PKEY is the key column and IDX
            ''' defaults to 0.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parentless constructor that Clone relies on; all eight columns are in place before
            ''' InitClass runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LISTPKEY")
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a parent APDFTable under the name LISTPKEY.
            ''' </summary>
            Public Sub New(ByVal parentTable As APDFView.APDFTable)
                MyBase.New("LISTPKEY", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' InitClone receives a new, fully columned LISTPKEYTable with no parent.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New LISTPKEYTable)
            End Function

            ''' <summary>
            ''' Registers all eight columns in field order, with no ColFunction tags.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Gives each new LISTPKEY row a key equal to its RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a LISTPKEYRow bound to this table with its key already set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New LISTPKEYRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same row class that NewRow creates.
            ''' </summary>
            Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(LISTPKEYRow)
                End Get
            End Property

            ''' <summary>
            ''' Same INFODESCR kind as the other three tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.INFODESCR
                End Get
            End Property

            Partial Public Class LISTPKEYRow

                Inherits ModelRow

                ''' <summary>
                ''' Requires a LISTPKEYTable, the type that every accessor below casts _container
                ''' to.
                ''' </summary>
                Public Sub New(table As LISTPKEYTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Holds the key that InitRow seeded; assigning it replaces the RowIdentifier
                ''' value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, LISTPKEYTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, LISTPKEYTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String column that defaults to Nothing; nothing in this table fills it when a
                ''' row is created.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, LISTPKEYTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](DirectCast(_container, LISTPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Integer-typed accessor backed by the IDX column, which defaults to 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, LISTPKEYTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](DirectCast(_container, LISTPKEYTable).IDXColumn, value)
                    End Set
                End Property


            End Class

        End Class

    End Class

End Namespace
