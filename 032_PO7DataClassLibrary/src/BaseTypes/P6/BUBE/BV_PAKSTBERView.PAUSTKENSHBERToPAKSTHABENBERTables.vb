' Declares four typed tables nested in the BV_PAKSTBERView model view. Each is a ModelTable with
' the same column layout: a string PKEY flagged as primary key, a string REFPKEY, an integer IDX
' and five string value columns. A table passes its name (and, in the public constructors, a
' parent BV_PAKSTBERTable) to the base, registers its column objects through AddColumns and then
' calls InitClass. NewRow wraps the matching nested row class and passes it to InitRow, which
' writes the row's own identifier into the primary key. Row properties cast the row's container
' back to the owning table and use that table's column fields as keys, so a row only works inside
' the table type that created it.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.BUBE

    Partial Public Class BV_PAKSTBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Table definition <PAUSTKENSHBERTable>"

        Partial Public Class PAUSTKENSHBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Registers the column objects with the base column collection in a fixed order: PKEY,
            ''' REFPKEY, IDX, then the five value columns. The base collection holds the columns in
            ''' this order, so any code that reads columns by position depends on it staying the
            ''' same in all four tables.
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
            ''' Gives each row built through NewRow its primary key before the caller sees it. The
            ''' value the row reports as RowIdentifier is copied into the table's PrimaryKeyColumn,
            ''' and the same row object is returned so NewRow can return the call directly. A row
            ''' created without passing through here gets no such key.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Overrides the base row factory. It builds a PAUSTKENSHBERRow bound to this table, so
            ''' the row's typed properties can cast their container back to PAUSTKENSHBERTable, and
            ''' then keys it through InitRow. The declared return type is ModelRowBase, so callers
            ''' cast to PAUSTKENSHBERRow to reach the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PAUSTKENSHBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the concrete row class to code that only knows the base table type. It must
            ''' name the same class that NewRow constructs, or the two would disagree about what a
            ''' row of this table is.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PAUSTKENSHBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns a fixed table kind rather than one derived from the table's data. All four
            ''' tables in this view return the same enumTableKind member.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DEVTBL_WWWTABLE
                End Get
            End Property

#Region "Row defintion <PAUSTKENSHBERRow>"

            ''' <summary>
            ''' Class for table PAUSTKENSHBER.
            ''' </summary>
            Public Class PAUSTKENSHBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Passes the owning table to the base row constructor. The properties below read
                ''' the owner from _container and cast it to PAUSTKENSHBERTable, so the table given
                ''' here must be of that type.
                ''' </summary>
                Public Sub New(table As PAUSTKENSHBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Typed access to the primary key. The value normally equals the RowIdentifier
                ''' that InitRow wrote. Setting it replaces that key for this row only.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' DirectCast through CObj fails with InvalidCastException if the container
                        ' is not a PAUSTKENSHBERTable, so a row can never silently read a column
                        ' belonging to another table type.
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Plain string reference column. Unlike PKEY it is not filled by InitRow, so it
                ''' holds whatever the column starts with until a caller sets it.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer property. Both accessors use Get(Of Integer) and Set(Of
                ''' Integer), so the column object behind IDXColumn must hold Integer values.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(CObj(_container), PAUSTKENSHBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(CObj(_container), PAUSTKENSHBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' First of the five string value columns. Each is read and written as a plain
                ''' String, with no conversion or validation in the row.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKENSHBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "Table definition <PAUSTKTONRBERTable>"

        ''' <summary>
        ''' Second table, registered under the name PAUSTKTONRBER, with the same eight-column
        ''' layout. Each column is a public read-only field, so callers and the row properties
        ''' address columns by object rather than by name string.
        ''' </summary>
        Public Class PAUSTKTONRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' IsPKey = True marks PKEY as the key column. The second constructor argument is
            ''' Nothing for the string columns and 0 for IDX.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

            ''' <summary>
            ''' Declared as ModelColumn(Of Integer) with 0 as its second argument. This matches the
            ''' IDX row property's Integer Get and Set calls.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor with no parent table, used by Clone. In VB, field
            ''' initializers run right after MyBase.New, so the column fields already exist when
            ''' AddColumns registers them. InitClass is called only after every column is
            ''' registered.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PAUSTKTONRBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a BV_PAKSTBERTable parent under the name PAUSTKTONRBER. After
            ''' the base call it follows the same steps as the parameterless constructor, so the
            ''' column layout is identical with or without a parent.
            ''' </summary>
            Public Sub New(parentTable As BV_PAKSTBERTable)
                MyBase.New("PAUSTKTONRBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty, parentless PAUSTKTONRBERTable, which already carries the full
            ''' column set from its constructor, and lets the base InitClone fill it from this
            ''' table. The result is returned as the base ModelTable type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return (MyBase.InitClone(New PAUSTKTONRBERTable()))
            End Function

            ''' <summary>
            ''' Registers the columns in the same order as the other three tables, so column
            ''' positions line up across all of them.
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
            ''' Same key rule as the other tables: a new row's RowIdentifier becomes its primary key
            ''' value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Must construct a PAUSTKTONRBERRow. A row class belonging to another table would fail
            ''' its property casts against this table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PAUSTKTONRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PAUSTKTONRBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DEVTBL_WWWTABLE
                End Get
            End Property

#Region "Row defintion <PAUSTKTONRBERRow>"

            ''' <summary>
            ''' Class for table PAUSTKTONRBER.
            ''' </summary>
            Public Class PAUSTKTONRBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' A row must be created with a PAUSTKTONRBERTable, because every property casts
                ''' _container to that type.
                ''' </summary>
                Public Sub New(table As PAUSTKTONRBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Both accessors resolve the column through the owning table's PKEYColumn field,
                ''' so the column name string appears only in that field's declaration.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Reads and writes through the Integer column. A row that never had IDX set
                ''' returns whatever the base row yields for the column's declared 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(CObj(_container), PAUSTKTONRBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(CObj(_container), PAUSTKTONRBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC and the value columns after it follow the same pattern: cast the
                ''' container, then read or write the column object as a String.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAUSTKTONRBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "Table definition <PAKSTSOLLBERTable>"

        ''' <summary>
        ''' Third table, PAKSTSOLLBER, repeats the same layout and row pattern. Each table declares
        ''' its own column fields, so a layout change made in one table does not carry over to the
        ''' others.
        ''' </summary>
        Public Class PAKSTSOLLBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Only PKEY is flagged as primary key, and InitRow writes the row identifier into the
            ''' primary key column.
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
            ''' Used by Clone. It builds the columns exactly as the public constructor does, but
            ''' gives the table no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PAKSTSOLLBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The parent passed here is a BV_PAKSTBERTable, the same parent type that all three
            ''' public constructors in this file accept.
            ''' </summary>
            Public Sub New(parentTable As BV_PAKSTBERTable)
                MyBase.New("PAKSTSOLLBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new PAKSTSOLLBERTable prepared by the base InitClone, not a reference to
            ''' this instance.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return (MyBase.InitClone(New PAKSTSOLLBERTable()))
            End Function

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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row identifier into the key column before the row is returned from
                ' NewRow.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Pairs this table with PAKSTSOLLBERRow; RowType must name the same class.
                Return InitRow(New PAKSTSOLLBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PAKSTSOLLBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DEVTBL_WWWTABLE
                End Get
            End Property

#Region "Row defintion <PAKSTSOLLBERRow>"

            ''' <summary>
            ''' Class for table PAKSTSOLLBER.
            ''' </summary>
            Public Class PAKSTSOLLBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The owning table must be a PAKSTSOLLBERTable, because the properties cast
                ''' _container to that type.
                ''' </summary>
                Public Sub New(table As PAKSTSOLLBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The Integer column of this table; the typed accessors below it are all String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(CObj(_container), PAKSTSOLLBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(CObj(_container), PAKSTSOLLBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAKSTSOLLBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "Table definition <PAKSTHABENBERTable>"

        Partial Public Class PAKSTHABENBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The PAKSTHABENBER table declares and registers all eight columns, the same as the
            ''' other tables.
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
            ''' Parameterless construction path, used by Clone, with the same column setup as the
            ''' public constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("PAKSTHABENBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Joins the PAKSTHABENBER table to its BV_PAKSTBERTable parent. Columns are added
            ''' before InitClass, as in the other tables.
            ''' </summary>
            Public Sub New(parentTable As BV_PAKSTBERTable)
                MyBase.New("PAKSTHABENBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies are built through the protected constructor and then filled by the base
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return (MyBase.InitClone(New PAKSTHABENBERTable()))
            End Function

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
            ''' A new row receives its RowIdentifier as its primary key here.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a PAKSTHABENBERRow so that the row's casts to PAKSTHABENBERTable succeed.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PAKSTHABENBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(PAKSTHABENBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the same fixed kind as the other three tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DEVTBL_WWWTABLE
                End Get
            End Property

#Region "Row defintion <PAKSTHABENBERRow>"

            ''' <summary>
            ''' Class for table PAKSTHABENBER.
            ''' </summary>
            Partial Public Class PAKSTHABENBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Unlike the other row classes, this one declares typed properties only for PKEY
                ''' and REFPKEY. The other six registered columns are still stored for the row and
                ''' can be reached through the row indexer that InitRow uses with a column object.
                ''' </summary>
                Public Sub New(table As PAKSTHABENBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes the key that InitRow set from the row identifier. The cast
                ''' requires the owner to be a PAKSTHABENBERTable.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAKSTHABENBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAKSTHABENBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Plain string reference column, left unset by InitRow.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(CObj(_container), PAKSTHABENBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(CObj(_container), PAKSTHABENBERTable).REFPKEYColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

    End Class
End Namespace
