' Extends the rows of a view with five linked child rows, one each in five child tables, and
' defines two hidden child tables (SECIDEL and MANKENNZEL) plus the start of a third (FAKTEL).
' Each child table has the same eight-column layout. Each *_Row getter looks up the child row
' whose REFPKEY equals this row's PKEY through a one-column index. If there is none, it creates
' the row, links it and adds it, so even reading a value can add a row. Each code property reads
' the child's VALUEDB and writes both VALUEDB and VALUE, but only when the value really changes.
' Each *_DESC property reads the child's VALUE.
Option Strict On
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions


Namespace BaseTypes.P6.GEBO

    Partial Public Class BV_SECIDELView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class BV_SECIDELTable
            Inherits ObroFen.Data.Specialized.ModelTable


            Partial Public Class BV_SECIDELRow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Returns the UIDBEABER child row for this parent and creates it on first access.
                ''' Because the getter adds a row when none matches, reading UIDBEA or UIDBEA_DESC
                ''' on a fresh parent leaves exactly one new UIDBEABER row behind. If several rows
                ''' carry the same REFPKEY, only the first one the index returns is ever used.
                ''' </summary>
                Public ReadOnly Property UIDBEABER_Row As UIDBEABERTable.UIDBEABERRow
                    Get
                        ' CType requires the table registered under "UIDBEABER" to be a
                        ' UIDBEABERTable; any other table type raises InvalidCastException here
                        ' rather than later.
                        Dim tb = CType(GetSafeChildTableProperties("UIDBEABER"), UIDBEABERTable)

                        Dim col = tb.REFPKEYColumn
                        ' The index covers only REFPKEY, so the key array holds exactly one value,
                        ' this row's PKEY, and matching is done on the parent key alone.
                        Dim tmp = tb.IndexContainer.GetIndex(New ModelColumn() {col}).Rows(New Object() {PKEY})

                        ' Taking element 0 means a duplicate link is silently ignored rather than
                        ' reported.
                        If tmp.Count <> 0 Then
                            Return CType(tmp(0), UIDBEABERTable.UIDBEABERRow)
                        End If

                        ' PKEY and REFPKEY are filled before AddRow, so the row joins the table
                        ' already linked to this parent; a later read finds it by REFPKEY for as
                        ' long as the index reflects added rows.
                        Dim r As UIDBEABERTable.UIDBEABERRow = CType(tb.NewRow(), UIDBEABERTable.UIDBEABERRow)
                        ' Format "N" yields 32 hexadecimal digits with no hyphens, giving the
                        ' child its own key independent of the parent's.
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        tb.AddRow(r)
                        Return r

                    End Get

                End Property

                ''' <summary>
                ''' Exposes the linked row's VALUEDB as this row's code; both accessors go through
                ''' UIDBEABER_Row, so the first get or set creates the child row.
                ''' </summary>
                Public Property UIDBEA() As String
                    Get
                        Return UIDBEABER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With UIDBEABER_Row
                            ' Writes happen only when Compare.String reports a difference, so
                            ' setting the current value again changes no column, not even VALUE1.
                            If (Not Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                ' VALUE is overwritten with the raw code, so directly after a
                                ' change UIDBEA_DESC returns the same text as UIDBEA, for example
                                ' "X1" for both, until something else fills VALUE.
                                .VALUE = value
                                ' Clearing VALUE1 is specific to this setter; the four other code
                                ' setters in this class touch only VALUEDB and VALUE.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the same child row, which the setter keeps equal to the code
                ''' after a change; it can differ from UIDBEA only if VALUE was written elsewhere.
                ''' </summary>
                Public ReadOnly Property UIDBEA_DESC() As String
                    Get
                        Return UIDBEABER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup-or-create pattern against the ABRCDEL child table: the first REFPKEY
                ''' match is returned, otherwise a new row with a fresh GUID key is linked and
                ''' added.
                ''' </summary>
                Public ReadOnly Property ABRCDEL_Row As ABRCDELTable.ABRCDELRow
                    Get
                        ' The table registered as "ABRCDEL" must be an ABRCDELTable for this cast
                        ' to succeed.
                        Dim tb = CType(GetSafeChildTableProperties("ABRCDEL"), ABRCDELTable)

                        Dim col = tb.REFPKEYColumn
                        Dim tmp = tb.IndexContainer.GetIndex(New ModelColumn() {col}).Rows(New Object() {PKEY})

                        If tmp.Count <> 0 Then
                            Return CType(tmp(0), ABRCDELTable.ABRCDELRow)
                        End If

                        ' A missing link is repaired on read, so ABRCDEL never returns a value
                        ' from a row outside the table.
                        Dim r As ABRCDELTable.ABRCDELRow = CType(tb.NewRow(), ABRCDELTable.ABRCDELRow)
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        tb.AddRow(r)
                        Return r

                    End Get

                End Property

                ''' <summary>
                ''' The property shares its name with its child table; it maps to VALUEDB, while
                ''' ABRCDEL_DESC maps to VALUE.
                ''' </summary>
                Public Property ABRCDEL() As String
                    Get
                        Return ABRCDEL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With ABRCDEL_Row
                            ' An unchanged value leaves both columns untouched; otherwise both
                            ' receive the same string, with no third column cleared.
                            If (Not Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Mirrors the code right after a set, because the setter copies the code into
                ''' VALUE.
                ''' </summary>
                Public ReadOnly Property ABRCDEL_DESC() As String
                    Get
                        Return ABRCDEL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Lookup-or-create for the TAXANLEL child, keyed by REFPKEY = PKEY; a read may add
                ''' a row to TAXANLEL.
                ''' </summary>
                Public ReadOnly Property TAXANLEL_Row As TAXANLELTable.TAXANLELRow
                    Get
                        ' The table registered as "TAXANLEL" must be a TAXANLELTable or the cast
                        ' throws.
                        Dim tb = CType(GetSafeChildTableProperties("TAXANLEL"), TAXANLELTable)

                        Dim col = tb.REFPKEYColumn
                        Dim tmp = tb.IndexContainer.GetIndex(New ModelColumn() {col}).Rows(New Object() {PKEY})

                        If tmp.Count <> 0 Then
                            Return CType(tmp(0), TAXANLELTable.TAXANLELRow)
                        End If

                        Dim r As TAXANLELTable.TAXANLELRow = CType(tb.NewRow(), TAXANLELTable.TAXANLELRow)
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        tb.AddRow(r)
                        Return r

                    End Get

                End Property

                ''' <summary>
                ''' Code and description for TAXANLEL come from VALUEDB and VALUE of the single
                ''' linked row.
                ''' </summary>
                Public Property TAXANLEL() As String
                    Get
                        Return TAXANLEL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With TAXANLEL_Row
                            ' Writes only on a real change, keeping VALUE equal to VALUEDB
                            ' afterwards.
                            If (Not Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property TAXANLEL_DESC() As String
                    Get
                        Return TAXANLEL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Returns the KNDCODEBER child row, adding one with a new GUID key when no row
                ''' links to this PKEY.
                ''' </summary>
                Public ReadOnly Property KNDCODEBER_Row As KNDCODEBERTable.KNDCODEBERRow
                    Get
                        Dim tb = CType(GetSafeChildTableProperties("KNDCODEBER"), KNDCODEBERTable)

                        Dim col = tb.REFPKEYColumn
                        ' The same one-column REFPKEY index is queried; a different column set
                        ' would request a different index from IndexContainer.
                        Dim tmp = tb.IndexContainer.GetIndex(New ModelColumn() {col}).Rows(New Object() {PKEY})

                        If tmp.Count <> 0 Then
                            Return CType(tmp(0), KNDCODEBERTable.KNDCODEBERRow)
                        End If

                        Dim r As KNDCODEBERTable.KNDCODEBERRow = CType(tb.NewRow(), KNDCODEBERTable.KNDCODEBERRow)
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        tb.AddRow(r)
                        Return r

                    End Get

                End Property

                ''' <summary>
                ''' The property name KNDCODE differs from its table name KNDCODEBER; the value
                ''' lives in that table's VALUEDB column.
                ''' </summary>
                Public Property KNDCODE() As String
                    Get
                        Return KNDCODEBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With KNDCODEBER_Row
                            ' As in the other setters, an equal value causes no write, and a
                            ' different one sets VALUEDB and VALUE together.
                            If (Not Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property KNDCODE_DESC() As String
                    Get
                        Return KNDCODEBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Lookup-or-create for the KNDAKTIVCDBER child; the created row is added before it
                ''' is returned, so the caller always gets a row that belongs to the table.
                ''' </summary>
                Public ReadOnly Property KNDAKTIVCDBER_Row As KNDAKTIVCDBERTable.KNDAKTIVCDBERRow
                    Get
                        Dim tb = CType(GetSafeChildTableProperties("KNDAKTIVCDBER"), KNDAKTIVCDBERTable)

                        Dim col = tb.REFPKEYColumn
                        Dim tmp = tb.IndexContainer.GetIndex(New ModelColumn() {col}).Rows(New Object() {PKEY})

                        If tmp.Count <> 0 Then
                            Return CType(tmp(0), KNDAKTIVCDBERTable.KNDAKTIVCDBERRow)
                        End If

                        Dim r As KNDAKTIVCDBERTable.KNDAKTIVCDBERRow = CType(tb.NewRow(), KNDAKTIVCDBERTable.KNDAKTIVCDBERRow)
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        tb.AddRow(r)
                        Return r

                    End Get

                End Property

                ''' <summary>
                ''' Reads and writes VALUEDB of the KNDAKTIVCDBER row; any access creates that row
                ''' if it is missing.
                ''' </summary>
                Public Property KNDAKTIVCD() As String
                    Get
                        Return KNDAKTIVCDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With KNDAKTIVCDBER_Row
                            ' A repeated set with the same value is a no-op.
                            If (Not Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which matches KNDAKTIVCD right after a change made through the
                ''' setter above.
                ''' </summary>
                Public ReadOnly Property KNDAKTIVCD_DESC() As String
                    Get
                        Return KNDAKTIVCDBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Hidden child table whose rows carry one value set each, linked to a parent through
        ''' REFPKEY and ordered by the integer IDX.
        ''' </summary>
        Public Class SECIDELTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Only PKEY is flagged as the key; REFPKEY and the value columns start as Nothing, and
            ''' IDX starts as 0, with no filters on any column.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' The parameterless constructor is protected and used by Clone to build an instance
            ''' without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SECIDEL")
                ' Columns are added before InitClass, so the full column set exists when InitClass
                ' runs.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' A table built this way is attached to a BV_SECIDELTable parent, the same table type
            ''' whose rows hold the linked-row properties above.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_SECIDELTable)
                MyBase.New("SECIDEL", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty, parentless SECIDELTable and hands it to InitClone, which returns
            ''' the finished clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New SECIDELTable())

            End Function

            ''' <summary>
            ''' The order of Columns.Add fixes column positions, from PKEY first to VALUEDB last.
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
            ''' Writes the row's RowIdentifier into the column the base reports as PrimaryKeyColumn,
            ''' so every row from NewRow starts with a key before the caller assigns PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' NewRow always goes through InitRow, so rows created this way are pre-keyed.
                Return InitRow(New SECIDELRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(SECIDELRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the table as Hidden, a kind taken from PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Hidden
                End Get
            End Property


            ''' <summary>
            ''' Typed row whose accessors cast _container to SECIDELTable on each call, so a row
            ''' held by any other container type throws InvalidCastException.
            ''' </summary>
            Public Class SECIDELRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As SECIDELTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        ' The value comes through the generic Get with the typed column, so it is
                        ' returned as a String without a further cast.
                        Return Me.Get(CType(Me._container, SECIDELTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SECIDELTable).PKEYColumn, value)
                    End Set
                End Property




                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, SECIDELTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SECIDELTable).REFPKEYColumn, value)
                    End Set
                End Property



                ''' <summary>
                ''' IDX is the only Integer column, and its default value is 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(Me._container, SECIDELTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(Me._container, SECIDELTable).IDXColumn, value)
                    End Set
                End Property


                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(Me._container, SECIDELTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SECIDELTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(Me._container, SECIDELTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SECIDELTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(Me._container, SECIDELTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SECIDELTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._container, SECIDELTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SECIDELTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The column read by the parent-level code properties when this table serves as a
                ''' child.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(Me._container, SECIDELTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SECIDELTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        ''' <summary>
        ''' Hidden table with exactly the same eight columns as SECIDELTable, but with its own
        ''' column instances, so columns of one table cannot be used to read rows of the other.
        ''' </summary>
        Public Class MANKENNZELTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' As in SECIDELTable, only PKEY carries IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Protected parentless constructor, reached only through Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MANKENNZEL")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a BV_SECIDELTable parent; columns are added before InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_SECIDELTable)
                MyBase.New("MANKENNZEL", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone creates a fresh MANKENNZELTable and lets InitClone fill it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New MANKENNZELTable())

            End Function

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
            ''' New rows get RowIdentifier as their initial primary key value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MANKENNZELRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(MANKENNZELRow)
                End Get
            End Property

            ''' <summary>
            ''' Marked Hidden, like SECIDELTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Hidden
                End Get
            End Property


            ''' <summary>
            ''' Each accessor casts _container to MANKENNZELTable before selecting its column.
            ''' </summary>
            Public Class MANKENNZELRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As MANKENNZELTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, MANKENNZELTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, MANKENNZELTable).PKEYColumn, value)
                    End Set
                End Property




                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, MANKENNZELTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, MANKENNZELTable).REFPKEYColumn, value)
                    End Set
                End Property



                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(Me._container, MANKENNZELTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(Me._container, MANKENNZELTable).IDXColumn, value)
                    End Set
                End Property


                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(Me._container, MANKENNZELTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, MANKENNZELTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(Me._container, MANKENNZELTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, MANKENNZELTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(Me._container, MANKENNZELTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, MANKENNZELTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._container, MANKENNZELTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, MANKENNZELTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(Me._container, MANKENNZELTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, MANKENNZELTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        Partial Public Class FAKTELTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same eight column definitions again, held by FAKTELTable's own column instances.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Protected parentless constructor; it follows the same AddColumns-then-InitClass
            ''' order, so it needs an AddColumns method on this class.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FAKTEL")
                AddColumns()
                InitClass()
            End Sub

        End Class

    End Class

End Namespace
