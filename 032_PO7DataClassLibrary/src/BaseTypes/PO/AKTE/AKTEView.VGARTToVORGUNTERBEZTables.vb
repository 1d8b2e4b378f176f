' Defines the column layout and typed row access for several sub-tables nested inside the AKTEView
' model view, each derived from the specialized ModelTable base. Each constructor shown first
' creates its ReadOnly ModelColumn fields, then registers them in a fixed order through
' AddColumns, and only then calls InitClass on the base. Where a table defines NewRow, it wraps a
' typed row object and passes it through InitRow, so the primary key cell is filled with the row's
' RowIdentifier before the base initialization runs. The typed row classes read and write cells by
' casting their container back to the owning table and using that table's column fields. Some
' columns also receive a "ColFunction" entry in ExtendedProperties as they are registered.
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.AKTE

    ''' <summary>
    ''' Sicht auf die Akte
    ''' </summary>
    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Table: VGARTGEBZAHLER"

        Partial Public Class VGARTGEBZAHLERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column descriptors are ReadOnly, so they can be assigned only in the
            ''' constructors. Both constructors build the same nine columns, and AddColumns
            ''' registers exactly these instances.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            ''' <summary>
            ''' Protected parameterless constructor used by Clone. It builds the full column set
            ''' without a parent AKTETable and calls only the name-taking base constructor.
            ''' </summary>
            Protected Sub New()
                ' The table name "VGARTGEBZAHLER" is repeated as a literal in the parent-aware
                ' constructor, so a rename must change both places.
                MyBase.New("VGARTGEBZAHLER")
                '
                ' add columns
                '
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                ' Only PKEY, created just above, has IsPKey set. REFPKEY and the VALUE columns are
                ' plain string columns whose default is Nothing.
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only Integer column in this table, so its default is 0 instead of
                ' Nothing.
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                '
                AddColumns()
                ' InitClass is called only after AddColumns has put every column into the base
                ' collection. AddColumns itself must run after the field assignments above,
                ' because it adds whatever the fields hold at that moment, and unassigned fields
                ' are Nothing.
                MyBase.InitClass()
            End Sub
            ''' <summary>
            ''' Public constructor for a table owned by an AKTETable. The parent is passed to the
            ''' base together with the same table name that the protected constructor uses.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("VGARTGEBZAHLER", parentTable)
                '
                ' add columns
                '
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                ' The column definitions here repeat the protected constructor one for one. A
                ' column added, renamed or given a new default has to be changed in both
                ' constructors, or clones and parented tables would differ.
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                '
                AddColumns()
                ' Same ordering rule as in the protected constructor: the columns are created,
                ' then registered, and the base initialization comes last.
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty table through the protected constructor and lets the base InitClone
            ''' fill it. The copy therefore has no parent AKTETable of its own unless InitClone
            ''' supplies one.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New VGARTGEBZAHLERTable)
            End Function

            ''' <summary>
            ''' The order of the Add calls fixes the column order in the base collection: PKEY
            ''' first, then REFPKEY, IDX, and the VALUE columns.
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
                ' After all nine columns are registered, VALUE1 is tagged with "DESC1" under the
                ' "ColFunction" key of its ExtendedProperties. It is the only tagged column in
                ' this table.
                MyBase.Columns.Add(Me.VALUE1Column)
                '
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "DESC1"
            End Sub
            ''' <summary>
            ''' Writes the row's RowIdentifier into the table's PrimaryKeyColumn before handing the
            ''' row to the base InitRow. The key is therefore already set when the base
            ''' initialization sees the row, and a new row never starts with a Nothing key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                '
                ' set primary key
                '
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                '
                result = MyBase.InitRow(result)
                '
                Return result
            End Function
        End Class
#End Region

#Region "Table: VGARTTable"

        Partial Public Class VGARTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' VGARTTable registers thirteen columns: the eight common ones and VALUE1 through
            ''' VALUE5. Each VALUE1 to VALUE5 column is tagged right after it is added, so the order
            ''' of the Add calls is also the order of the tagged columns.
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
                ' The "ColFunction" tags assigned to VALUE1 through VALUE5 are "Rela", "RelaText",
                ' "SHOWORIGIN", "SHOWVORGUNTERBEZ" and "SHOWBEZEICHNUNG", one per column.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "Rela"
                MyBase.Columns.Add(Me.VALUE2Column)
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "RelaText"
                MyBase.Columns.Add(Me.VALUE3Column)
                Me.VALUE3Column.ExtendedProperties("ColFunction") = "SHOWORIGIN"
                MyBase.Columns.Add(Me.VALUE4Column)
                Me.VALUE4Column.ExtendedProperties("ColFunction") = "SHOWVORGUNTERBEZ"
                MyBase.Columns.Add(Me.VALUE5Column)
                Me.VALUE5Column.ExtendedProperties("ColFunction") = "SHOWBEZEICHNUNG"
            End Sub
            ''' <summary>
            ''' Same key rule as in the other tables: the primary key cell takes the row's
            ''' RowIdentifier first, then the base InitRow runs and its returned row is passed back.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                '
                ' set primary key
                '
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                '
                result = MyBase.InitRow(result)
                '
                Return result
            End Function

            ''' <summary>
            ''' Creates a VGARTRow bound to this table and routes it through InitRow, so a row
            ''' obtained here already carries its primary key.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New VGARTRow(Me))
            End Function

            ''' <summary>
            ''' Reports VGARTRow as the row type, matching the class that NewRow instantiates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VGARTRow)
                End Get
            End Property

            ''' <summary>
            ''' Declares this table as a SubTable in PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for VGARTTable. Each property reads or writes one cell through the base
            ''' Get and Set, using the column field of the owning VGARTTable.
            ''' </summary>
            Public Class VGARTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Hands the owning table to the ModelRow base. The properties below rely on the
                ''' row's container being a VGARTTable.
                ''' </summary>
                Public Sub New(ByVal table As VGARTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' DirectCast throws an InvalidCastException if the container is not a
                        ' VGARTTable, so a VGARTRow works only inside that table type.
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is read and written as Integer through the IDX column, whose default is 0,
                ''' unlike the string columns that default to Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, VGARTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, VGARTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE2 through VALUE5 exist only on VGARTTable among the tables here. They map
                ''' to the columns tagged "RelaText", "SHOWORIGIN", "SHOWVORGUNTERBEZ" and
                ''' "SHOWBEZEICHNUNG".
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).VALUE4Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VGARTTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VGARTTable).VALUE5Column, value)
                    End Set
                End Property
            End Class
        End Class

#End Region

#Region "Table: STANDORTTable"

        ''' <summary>
        ''' Sub-table named "STANDORT" with the eight common columns, PKEY through VALUEDB. It has
        ''' no VALUE1 column and sets no ColFunction tags.
        ''' </summary>
        Public Class STANDORTTable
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
            ''' Protected constructor used by Clone. It creates the same eight columns as the
            ''' parent-aware constructor but passes no AKTETable to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STANDORT")
                '
                ' add columns
                '
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                '
                AddColumns()
                ' The base initialization runs only after all eight columns have been added.
                MyBase.InitClass()
            End Sub
            ''' <summary>
            ''' Constructor for a STANDORT table owned by an AKTETable. The column setup that
            ''' follows must stay identical to the protected constructor's.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("STANDORT", parentTable)
                '
                ' add columns
                '
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                '
                AddColumns()
                ' Called last for the same reason as in the protected constructor: every column
                ' must be registered before the base initialization.
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh STANDORTTable through the protected constructor and lets InitClone
            ''' copy the state into it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New STANDORTTable)
            End Function

            ''' <summary>
            ''' Registers the eight columns in a fixed order. No column in this table gets an
            ''' ExtendedProperties entry.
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
            ''' Puts the row's RowIdentifier into the primary key cell, then delegates to the base
            ''' InitRow and returns the row that the base returns.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                '
                ' set primary key
                '
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                '
                result = MyBase.InitRow(result)
                '
                Return result
            End Function

            ''' <summary>
            ''' Each row produced here is a STANDORTRow whose key was already filled by InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New STANDORTRow(Me))
            End Function

            ''' <summary>
            ''' Matches the type that NewRow creates, so the reported row type and the created rows
            ''' agree.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(STANDORTRow)
                End Get
            End Property

            ''' <summary>
            ''' STANDORT is reported as a SubTable, like the other tables in this file that override
            ''' TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for STANDORTTable. Its eight properties map one to one to the table's
            ''' column fields.
            ''' </summary>
            Public Class STANDORTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here becomes the container that the property accessors cast
                ''' back to STANDORTTable.
                ''' </summary>
                Public Sub New(ByVal table As STANDORTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' The cast ties this accessor to STANDORTTable. A STANDORTRow held by any
                        ' other table type fails here with an InvalidCastException.
                        Return Me.Get(Of String)(DirectCast(_container, STANDORTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, STANDORTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, STANDORTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, STANDORTTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer property, and its column default is 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, STANDORTTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, STANDORTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, STANDORTTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, STANDORTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, STANDORTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, STANDORTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, STANDORTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, STANDORTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, STANDORTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, STANDORTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last column of this table. Adding a column means adding a field,
                ''' creating it in both constructors, registering it in AddColumns and writing a
                ''' property here.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, STANDORTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, STANDORTTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
#End Region

#Region "Table: VORGUNTERBEZTable"

        ''' <summary>
        ''' Sub-table named "VORGUNTERBEZ", structurally identical to STANDORTTable: the same eight
        ''' columns, no ColFunction tags, and rows keyed by RowIdentifier.
        ''' </summary>
        Public Class VORGUNTERBEZTable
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
            ''' Protected constructor used by Clone. It creates the columns without a parent
            ''' AKTETable.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VORGUNTERBEZ")
                '
                ' add columns
                '
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                '
                AddColumns()
                ' InitClass follows AddColumns, so the base is initialized only with the full set
                ' of eight columns in place.
                MyBase.InitClass()
            End Sub
            ''' <summary>
            ''' Parent-aware constructor. It passes the owning AKTETable to the base along with the
            ''' name "VORGUNTERBEZ".
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTETable)
                MyBase.New("VORGUNTERBEZ", parentTable)
                '
                ' add columns
                '
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                '
                AddColumns()
                ' The same create, register, initialize order as in the protected constructor;
                ' swapping these steps would register Nothing columns or initialize the base
                ' before any column exists.
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Produces an empty VORGUNTERBEZTable through the protected constructor and hands it
            ''' to the base InitClone to populate.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New VORGUNTERBEZTable)
            End Function

            ''' <summary>
            ''' Fixed registration order for the eight columns. This table sets no extended
            ''' properties.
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
            ''' The primary key cell receives the row's RowIdentifier before the base InitRow
            ''' processes the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                '
                ' set primary key
                '
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                '
                result = MyBase.InitRow(result)
                '
                Return result
            End Function

            ''' <summary>
            ''' Wraps a new VORGUNTERBEZRow in InitRow, so callers always receive a row whose
            ''' primary key is already set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New VORGUNTERBEZRow(Me))
            End Function

            ''' <summary>
            ''' Reports VORGUNTERBEZRow, the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VORGUNTERBEZRow)
                End Get
            End Property

            ''' <summary>
            ''' Classified as a SubTable in PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for VORGUNTERBEZTable. Each property forwards to Get or Set with the
            ''' matching column field of the owning table.
            ''' </summary>
            Public Class VORGUNTERBEZRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Stores the owning table through the base constructor. The property casts below
                ''' expect it to be a VORGUNTERBEZTable.
                ''' </summary>
                Public Sub New(ByVal table As VORGUNTERBEZTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' DirectCast to VORGUNTERBEZTable fails with an InvalidCastException if
                        ' the row's container is a different table type.
                        Return Me.Get(Of String)(DirectCast(_container, VORGUNTERBEZTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VORGUNTERBEZTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VORGUNTERBEZTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VORGUNTERBEZTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The Integer accessor for IDX. Reading it from a new row returns the column
                ''' default of 0 unless it has been set.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, VORGUNTERBEZTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, VORGUNTERBEZTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VORGUNTERBEZTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VORGUNTERBEZTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VORGUNTERBEZTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VORGUNTERBEZTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VORGUNTERBEZTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VORGUNTERBEZTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VORGUNTERBEZTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VORGUNTERBEZTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the final property and corresponds to the last column added in
                ''' AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, VORGUNTERBEZTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, VORGUNTERBEZTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
#End Region

    End Class

End Namespace
