' Adds an author value to VGAR rows and defines three child tables of a VGARTable: AKTSTBLATT,
' AKTYGRU and ANSCHLPRG. All three share one eight-column layout and one lifecycle: a constructor
' adds the columns, then calls InitClass, and NewRow builds a typed row and passes it through
' InitRow. Each typed row reads and writes its values through the column objects of the table it
' belongs to. The author value lives in a USERDATZUIDBER child row. That row is found through its
' REFPKEY link to the VGAR row's PKEY, or created on first access, so reading Author can add a row
' to the child table.
Imports ObroFen.Common

Namespace BaseTypes.P6.VGAR
    Partial Public Class VGARView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class VGARTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class VGARRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Get-or-create lookup for the single USERDATZUIDBER row tied to this VGAR row.
                ''' Each read searches the child table again rather than caching, so every Author
                ''' access pays for an index lookup. A read can also change data: when no linked row
                ''' exists, one is created and added.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
                        ' Looks up the child table registered under the key "USERDATZUIDBER" and
                        ' casts it to its typed class, which is needed to reach REFPKEYColumn and
                        ' the typed row members below.
                        Dim childTable As USERDATZUIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        ' Takes the index built over REFPKEY alone and asks for rows whose key
                        ' equals this row's PKEY. The key is passed as a one-element array because
                        ' the index is keyed on a one-element column array.
                        Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' When several rows share this REFPKEY, only the first one returned is
                        ' used; the rest are never read or written through this property.
                        If foundRows.Count <> 0 Then
                            row = CType(foundRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            ' Creates the row through the child table's NewRow so it gets that
                            ' table's row type and initialisation.
                            row = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' Sets the key to a fresh GUID in "N" format, which is 32 hexadecimal
                            ' digits with no hyphens, for example
                            ' 0f8fad5bd9cb469fa16570867728950e.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            ' Points the new row back at this VGAR row. This is the same value the
                            ' index lookup above searches on, so a later read can locate this row.
                            row.REFPKEY = PKEY
                            ' Without AddRow, the row would sit outside childTable, the lookup
                            ' would never find it, and each read would hand back another new
                            ' detached row that drops earlier writes.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' The author value is stored as VALUEDB of the linked USERDATZUIDBER row. The
                ''' setter also copies it into VALUE, so after a set, Author and Author_DESC agree.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The With block takes the linked row once, so the comparison and both
                        ' assignments use one row and one lookup instead of three.
                        With USERDATZUIDBER_Row
                            ' Writes happen only when CommonFunctions.Compare.String reports the
                            ' stored and new values as different. Setting an equal value therefore
                            ' leaves both columns untouched.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' VALUEDB is written before VALUE. Both receive the same incoming
                                ' value, not a transformed one.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the linked row. It differs from Author only if VALUE was
                ''' changed by something other than the Author setter. Like Author, reading it can
                ''' create the linked row.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Table named "AKTSTBLATT" that hangs under a VGARTable. Its rows link to a parent through
        ''' REFPKEY, carry an integer IDX and five string value columns, and use PKEY as the flagged
        ''' key.
        ''' </summary>
        Public Class AKTSTBLATTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parameterless constructor used by Clone. It passes no parent table, so a table built
            ''' this way is not attached to a VGARTable through the constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTSTBLATT")
                ' Visual Basic runs the field initialisers below after MyBase.New and before this
                ' line, so every column object already exists when AddColumns adds it.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table owned by a VGARTable. It registers the same columns in the
            ''' same order as the protected constructor.
            ''' </summary>
            Public Sub New(parentTable As VGARTable)
                MyBase.New("AKTSTBLATT", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty instance with the protected constructor, which already has its
            ''' columns, and lets the base InitClone fill it from this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTSTBLATTTable)
            End Function

            ''' <summary>
            ''' Shadows rather than overrides the base AddColumns, so only calls made on this class
            ''' reach this version, as the constructors do. The order of the Add calls sets column
            ''' positions: PKEY first, VALUEDB last.
            ''' </summary>
            Protected Shadows Sub AddColumns()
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
            ''' Copies the row's RowIdentifier into whichever column the base reports as primary
            ''' key, so a row has a key value as soon as NewRow returns it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed AKTSTBLATTRow bound to this table, with its key filled in by
            ''' InitRow. It does not add the row to the table; the caller must do that, as the
            ''' Author getter does with AddRow for its own table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTSTBLATTRow(Me))
            End Function

            ''' <summary>
            ''' Reports the same row class that NewRow creates, so the type given out by RowType
            ''' matches the rows actually produced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTSTBLATTRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as the Complex kind of PatConstants.enumTableKind; the two sibling
            ''' tables below return the same kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Complex
                End Get
            End Property
            ''' <summary>
            ''' Primary key column. IsPKey is set in the initialiser, so the flag is in place before
            ''' AddColumns registers the column.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the parent row this row belongs to.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' The only non-string column, typed Integer, so IDX is read and written as an Integer
            ''' rather than converted from text.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' Declared last and added last. These are instance fields, so each table instance has
            ''' its own column objects, and rows must reach them through their own table.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Typed row whose properties forward to Get and Set on the owning table's column
            ''' objects instead of storing values in fields of their own.
            ''' </summary>
            Public Class AKTSTBLATTRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to its table. The row reaches that table later through _container
                ''' to find its columns.
                ''' </summary>
                Public Sub New(table As AKTSTBLATTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' _container is cast to AKTSTBLATTTable on every access. A row whose
                        ' container is any other table type fails this cast with an
                        ' InvalidCastException.
                        Return Me.Get(Of String)(CType(Me._container, AKTSTBLATTTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTSTBLATTTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTSTBLATTTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTSTBLATTTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Uses Get and Set with Integer as the type argument to match IDXColumn, which is
                ''' declared as ModelColumn(Of Integer).
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, AKTSTBLATTTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(Me._container, AKTSTBLATTTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTSTBLATTTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTSTBLATTTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTSTBLATTTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTSTBLATTTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTSTBLATTTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTSTBLATTTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTSTBLATTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTSTBLATTTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column that the Author path above uses as its stored value in the
                ''' USERDATZUIDBER row.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTSTBLATTTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTSTBLATTTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Table named "AKTYGRU" with the same eight columns, order, key handling and Complex kind
        ''' as AKTSTBLATTTable; its rows are AKTYGRURow.
        ''' </summary>
        Public Class AKTYGRUTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Protected constructor reached through Clone. It adds the columns and calls InitClass
            ''' like the public one, but passes no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTYGRU")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches this table to a VGARTable under the name "AKTYGRU".
            ''' </summary>
            Public Sub New(parentTable As VGARTable)
                MyBase.New("AKTYGRU", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones into a new AKTYGRUTable, so the copy keeps the typed row class and columns.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTYGRUTable)
            End Function

            ''' <summary>
            ''' Hides the base AddColumns and registers PKEY, REFPKEY, IDX and the five value
            ''' columns in that order.
            ''' </summary>
            Protected Shadows Sub AddColumns()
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
            ''' Fills the primary key column from RowIdentifier before the row is handed out.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates an AKTYGRURow bound to this table. Adding it to the table is left to the
            ''' caller.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTYGRURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTYGRURow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Complex
                End Get
            End Property
            ''' <summary>
            ''' Column objects belonging to this AKTYGRUTable instance. PKEY is flagged as key; IDX
            ''' is Integer and the rest are String.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Typed row for AKTYGRUTable. Every accessor casts _container to AKTYGRUTable, so it
            ''' only works inside that table.
            ''' </summary>
            Public Class AKTYGRURow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As AKTYGRUTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Reads the key through this table's own PKEYColumn instance. A column
                        ' object from a sibling table with the same name is a different object.
                        Return Me.Get(Of String)(CType(Me._container, AKTYGRUTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTYGRUTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTYGRUTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTYGRUTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is read and written with the Integer type argument, matching the column's
                ''' declared type.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, AKTYGRUTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(Me._container, AKTYGRUTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTYGRUTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTYGRUTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTYGRUTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTYGRUTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTYGRUTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTYGRUTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTYGRUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTYGRUTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTYGRUTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, AKTYGRUTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class
        ''' <summary>
        ''' Table named "ANSCHLPRG". It follows the same schema and lifecycle as the two tables
        ''' above and produces ANSCHLPRGRow rows.
        ''' </summary>
        Public Class ANSCHLPRGTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Used by Clone. It builds a table without a parent, with columns added before
            ''' InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ANSCHLPRG")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Links this table to its owning VGARTable under the name "ANSCHLPRG".
            ''' </summary>
            Public Sub New(parentTable As VGARTable)
                MyBase.New("ANSCHLPRG", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates the clone as an ANSCHLPRGTable so the copy keeps this table's typed rows and
            ''' columns.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ANSCHLPRGTable)
            End Function

            ''' <summary>
            ''' Adds the eight columns in the same positions as the sibling tables: PKEY first,
            ''' VALUEDB last.
            ''' </summary>
            Protected Shadows Sub AddColumns()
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
            ''' Sets the primary key from RowIdentifier, so new rows here do not need an explicit
            ''' PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a new, keyed ANSCHLPRGRow that has not yet been added to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ANSCHLPRGRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ANSCHLPRGRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Complex
                End Get
            End Property
            ''' <summary>
            ''' ANSCHLPRG's own column objects. The key column is flagged IsPKey, and IDX is the
            ''' only Integer column.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Typed row for ANSCHLPRGTable. Its properties work only while _container is an
            ''' ANSCHLPRGTable.
            ''' </summary>
            Public Class ANSCHLPRGRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ANSCHLPRGTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Casts the container on each call to reach its PKEYColumn; a container of
                        ' another type raises InvalidCastException.
                        Return Me.Get(Of String)(CType(Me._container, ANSCHLPRGTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, ANSCHLPRGTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ANSCHLPRGTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, ANSCHLPRGTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX goes through the Integer overloads, matching IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, ANSCHLPRGTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(CType(Me._container, ANSCHLPRGTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ANSCHLPRGTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, ANSCHLPRGTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ANSCHLPRGTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, ANSCHLPRGTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ANSCHLPRGTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, ANSCHLPRGTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ANSCHLPRGTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, ANSCHLPRGTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The last of the eight accessors. Like the others, it reads and writes the column
                ''' object defined on ANSCHLPRGTable.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, ANSCHLPRGTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(CType(Me._container, ANSCHLPRGTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class
        Partial Public Class ANSCHLUAKTTable
            Inherits ObroFen.Data.Specialized.ModelTable

        End Class
    End Class
End Namespace
