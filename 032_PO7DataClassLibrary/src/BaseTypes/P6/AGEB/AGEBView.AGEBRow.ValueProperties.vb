' Gives each AGEB row string-valued fields, each stored in a separate child table that holds one
' row per parent, and defines the column layout of two such child tables. For each of nine fields,
' a _Row property finds the child row whose REFPKEY equals this row's PKEY through the child
' table's REFPKEY index, and creates and adds one when none exists. The plain string property
' reads and writes that child row's VALUEDB, and the _DESC property reads its VALUE. Because the
' lookup runs on every access, even reading a field on a row with no child row yet adds one to the
' child table. ABRCODETable and DIDTable declare typed column objects and register them in a fixed
' order. ABRCODETable also builds typed rows that read and write through those column objects.
Namespace BaseTypes.P6.AGEB
Partial Public Class AGEBView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class AGEBTable
        Inherits ObroFen.Data.Specialized.ModelTable


        Partial Public Class AGEBRow
            Inherits ObroFen.Data.ModelRow


            ''' <summary>
            ''' Find-or-create accessor for this row's GEBOVGART child row; each of the other _Row
            ''' properties below follows the same steps against its own child table.
            ''' </summary>
            Public ReadOnly Property GEBOVGART_Row As GEBOVGARTTable.GEBOVGARTRow
                Get
                    Dim row As GEBOVGARTTable.GEBOVGARTRow
                    ' The child table is fetched by name from the base row; DirectCast throws
                    ' InvalidCastException if the object found under "GEBOVGART" is not a
                    ' GEBOVGARTTable.
                    Dim childtable As GEBOVGARTTable = DirectCast(MyBase.GetSafeChildTableProperties("GEBOVGART"), GEBOVGARTTable)

                    ' The REFPKEY index returns every child row that points at this parent. For
                    ' example, if this row's PKEY is "k1" and the child table holds rows with
                    ' REFPKEY "k1" and "k2", only the "k1" row comes back.
                    Dim searchresult As ObroFen.Data.Collections.ModelRowCollection = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)

                    ' When several child rows share this parent key, only the first in the index
                    ' result is used, and the rest are never read or written through these
                    ' accessors.
                    If searchresult.Count <> 0 Then
                        row = DirectCast(searchresult(0), GEBOVGARTTable.GEBOVGARTRow)
                    Else
                        ' No child row exists yet, so one is built by the child table and typed to
                        ' its row class.
                        row = DirectCast(childtable.NewRow(), GEBOVGARTTable.GEBOVGARTRow)
                        ' The "N" format gives 32 hex digits with no hyphens, so each created
                        ' child row gets its own key, independent of any key the child table's
                        ' NewRow assigned.
                        row.PKEY = Guid.NewGuid().ToString("N")
                        ' The link to the parent is set before AddRow, so the row already carries
                        ' this parent's key when it enters the table, and the next lookup can
                        ' return it instead of creating another row.
                        row.REFPKEY = Me.PKEY
                        childtable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' The stored value of the field is VALUEDB on the child row; the getter goes through
            ''' GEBOVGART_Row, so reading it can add a child row.
            ''' </summary>
            Public Property GEBOVGART As String
                Get
                    Return Me.GEBOVGART_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.GEBOVGART_Row
                        ' Writes happen only when Compare.String reports that the stored and new
                        ' values differ, so setting an equal value leaves the child row untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is overwritten with the same text as VALUEDB, so
                            ' GEBOVGART_DESC returns the raw value right after a set. A different
                            ' description would have to be written to VALUE by other code.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE rather than VALUEDB. Like the field getter, it goes through the
            ''' find-or-create accessor.
            ''' </summary>
            Public ReadOnly Property GEBOVGART_DESC As String
                Get
                    Return Me.GEBOVGART_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create steps as GEBOVGART_Row, against the GÜLDATID child table and its
            ''' REFPKEY index.
            ''' </summary>
            Public ReadOnly Property GÜLDATID_Row As GÜLDATIDTable.GÜLDATIDRow
                Get
                    Dim row As GÜLDATIDTable.GÜLDATIDRow
                    Dim childtable As GÜLDATIDTable = DirectCast(MyBase.GetSafeChildTableProperties("GÜLDATID"), GÜLDATIDTable)

                    Dim searchresult As ObroFen.Data.Collections.ModelRowCollection = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)

                    If searchresult.Count <> 0 Then
                        row = DirectCast(searchresult(0), GÜLDATIDTable.GÜLDATIDRow)
                    Else
                        row = DirectCast(childtable.NewRow(), GÜLDATIDTable.GÜLDATIDRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        childtable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes VALUEDB of the GÜLDATID child row, writing VALUE alongside it only
            ''' when the value changes.
            ''' </summary>
            Public Property GÜLDATID As String
                Get
                    Return Me.GÜLDATID_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.GÜLDATID_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the GÜLDATID child row, which equals VALUEDB after any set through
            ''' GÜLDATID.
            ''' </summary>
            Public ReadOnly Property GÜLDATID_DESC As String
                Get
                    Return Me.GÜLDATID_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create accessor for the KRZLBEHÖRDE child row, linked by REFPKEY to this
            ''' row's PKEY.
            ''' </summary>
            Public ReadOnly Property KRZLBEHÖRDE_Row As KRZLBEHÖRDETable.KRZLBEHÖRDERow
                Get
                    Dim row As KRZLBEHÖRDETable.KRZLBEHÖRDERow
                    Dim childtable As KRZLBEHÖRDETable = DirectCast(MyBase.GetSafeChildTableProperties("KRZLBEHÖRDE"), KRZLBEHÖRDETable)

                    Dim searchresult As ObroFen.Data.Collections.ModelRowCollection = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)

                    If searchresult.Count <> 0 Then
                        row = DirectCast(searchresult(0), KRZLBEHÖRDETable.KRZLBEHÖRDERow)
                    Else
                        row = DirectCast(childtable.NewRow(), KRZLBEHÖRDETable.KRZLBEHÖRDERow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        childtable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' VALUEDB holds the field; the setter skips equal values and keeps VALUE in step with
            ''' VALUEDB.
            ''' </summary>
            Public Property KRZLBEHÖRDE As String
                Get
                    Return Me.KRZLBEHÖRDE_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.KRZLBEHÖRDE_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property KRZLBEHÖRDE_DESC As String
                Get
                    Return Me.KRZLBEHÖRDE_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create accessor for the SID child row. When no match is found, it adds a row
            ''' keyed by a new GUID.
            ''' </summary>
            Public ReadOnly Property SID_Row As SIDTable.SIDRow
                Get
                    Dim row As SIDTable.SIDRow
                    Dim childtable As SIDTable = DirectCast(MyBase.GetSafeChildTableProperties("SID"), SIDTable)

                    Dim searchresult As ObroFen.Data.Collections.ModelRowCollection = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)

                    If searchresult.Count <> 0 Then
                        row = DirectCast(searchresult(0), SIDTable.SIDRow)
                    Else
                        row = DirectCast(childtable.NewRow(), SIDTable.SIDRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        childtable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' String view of the SID child row's VALUEDB, with the same change check before
            ''' writing.
            ''' </summary>
            Public Property SID As String
                Get
                    Return Me.SID_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.SID_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property SID_DESC As String
                Get
                    Return Me.SID_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create accessor for the USERDATAENIDBER child row, which backs the
            ''' LastModifiedBy property below.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Dim childtable As USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                    Dim searchresult As ObroFen.Data.Collections.ModelRowCollection = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)

                    If searchresult.Count <> 0 Then
                        row = DirectCast(searchresult(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        row = DirectCast(childtable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        childtable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' The public name differs from the backing table: LastModifiedBy is stored in the
            ''' USERDATAENIDBER child row's VALUEDB, and LastModifiedBy_DESC reads that row's VALUE.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.USERDATAENIDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create accessor for the USERDATZUIDBER child row, which backs the Author
            ''' property below.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Dim childtable As USERDATZUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                    Dim searchresult As ObroFen.Data.Collections.ModelRowCollection = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)

                    If searchresult.Count <> 0 Then
                        row = DirectCast(searchresult(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        row = DirectCast(childtable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        childtable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Author is stored in the USERDATZUIDBER child row's VALUEDB. Writing an unchanged
            ''' value does nothing, and writing a new value also sets VALUE.
            ''' </summary>
            Public Property Author As String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.USERDATZUIDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property Author_DESC As String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create accessor for the WÄHSLLAND1 child row, a separate table from
            ''' WÄHSLLAND2 even though the two are built the same way.
            ''' </summary>
            Public ReadOnly Property WÄHSLLAND1_Row As WÄHSLLAND1Table.WÄHSLLAND1Row
                Get
                    Dim row As WÄHSLLAND1Table.WÄHSLLAND1Row
                    Dim childtable As WÄHSLLAND1Table = DirectCast(MyBase.GetSafeChildTableProperties("WÄHSLLAND1"), WÄHSLLAND1Table)

                    Dim searchresult As ObroFen.Data.Collections.ModelRowCollection = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)

                    If searchresult.Count <> 0 Then
                        row = DirectCast(searchresult(0), WÄHSLLAND1Table.WÄHSLLAND1Row)
                    Else
                        row = DirectCast(childtable.NewRow(), WÄHSLLAND1Table.WÄHSLLAND1Row)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        childtable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes VALUEDB of the WÄHSLLAND1 child row; the _DESC property reads its
            ''' VALUE.
            ''' </summary>
            Public Property WÄHSLLAND1 As String
                Get
                    Return Me.WÄHSLLAND1_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.WÄHSLLAND1_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property WÄHSLLAND1_DESC As String
                Get
                    Return Me.WÄHSLLAND1_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create accessor for the WÄHSLLAND2 child row, looked up by this row's PKEY.
            ''' </summary>
            Public ReadOnly Property WÄHSLLAND2_Row As WÄHSLLAND2Table.WÄHSLLAND2Row
                Get
                    Dim row As WÄHSLLAND2Table.WÄHSLLAND2Row
                    Dim childtable As WÄHSLLAND2Table = DirectCast(MyBase.GetSafeChildTableProperties("WÄHSLLAND2"), WÄHSLLAND2Table)

                    Dim searchresult As ObroFen.Data.Collections.ModelRowCollection = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)

                    If searchresult.Count <> 0 Then
                        row = DirectCast(searchresult(0), WÄHSLLAND2Table.WÄHSLLAND2Row)
                    Else
                        row = DirectCast(childtable.NewRow(), WÄHSLLAND2Table.WÄHSLLAND2Row)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        childtable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' VALUEDB of the WÄHSLLAND2 child row; a changed value is copied into VALUE as well.
            ''' </summary>
            Public Property WÄHSLLAND2 As String
                Get
                    Return Me.WÄHSLLAND2_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.WÄHSLLAND2_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            Public ReadOnly Property WÄHSLLAND2_DESC As String
                Get
                    Return Me.WÄHSLLAND2_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create accessor for the ZDIFF child row, the last of the nine fields in this
            ''' row.
            ''' </summary>
            Public ReadOnly Property ZDIFF_Row As ZDIFFTable.ZDIFFRow
                Get
                    Dim row As ZDIFFTable.ZDIFFRow
                    Dim childtable As ZDIFFTable = DirectCast(MyBase.GetSafeChildTableProperties("ZDIFF"), ZDIFFTable)

                    Dim searchresult As ObroFen.Data.Collections.ModelRowCollection = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)

                    If searchresult.Count <> 0 Then
                        row = DirectCast(searchresult(0), ZDIFFTable.ZDIFFRow)
                    Else
                        row = DirectCast(childtable.NewRow(), ZDIFFTable.ZDIFFRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        childtable.AddRow(row)
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' String view of the ZDIFF child row's VALUEDB, kept in step with VALUE on every real
            ''' change.
            ''' </summary>
            Public Property ZDIFF As String
                Get
                    Return Me.ZDIFF_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.ZDIFF_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the ZDIFF child row; reading it on a row without one adds an empty
            ''' child row.
            ''' </summary>
            Public ReadOnly Property ZDIFF_DESC As String
                Get
                    Return Me.ZDIFF_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Child table of AGEB rows with a fixed nine-column layout; its rows reach their columns
    ''' through the table's public column fields.
    ''' </summary>
    Public Class ABRCODETable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' PKEY is flagged as the key column, and REFPKEY holds the key of the parent row the child
        ''' belongs to.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only non-string column; it defaults to 0, and the string columns default to
        ''' Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)


        ''' <summary>
        ''' Parameterless constructor used by Clone; it builds the same columns as the public
        ''' constructor but is given no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ABRCODE")

            Me.AddColumns()

            ' InitClass runs after AddColumns, so the column set is complete by the time it runs.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor that ties the table to its AGEBTable parent under the name "ABRCODE".
        ''' </summary>
        Public Sub New(parentTable As AGEBTable)
            MyBase.New("ABRCODE", parentTable)

            Me.AddColumns()

            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The copy is built from an empty ABRCODETable made with the parameterless constructor,
        ''' then filled by the base class's InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New ABRCODETable())
        End Function

        ''' <summary>
        ''' Registers the column fields in a fixed order; adding a new column needs both a field
        ''' above and an entry here.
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
            Me.Columns.Add(Me.VALUE1Column)


        End Sub

        ''' <summary>
        ''' Every row from NewRow passes through here: the primary key column is filled with the
        ''' row's RowIdentifier before the row is returned.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result

        End Function

        ''' <summary>
        ''' Builds a typed ABRCODERow bound to this table and lets InitRow give it its key.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New ABRCODERow(Me))
        End Function

        ''' <summary>
        ''' Reports ABRCODERow as the row class, matching what NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ABRCODERow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as an Extension kind in the enumTableKind classification.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Extension
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties read and write values through the owning ABRCODETable's
        ''' column objects.
        ''' </summary>
        Public Class ABRCODERow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ABRCODETable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor casts _container to ABRCODETable; CType throws InvalidCastException if
            ''' the row belongs to a table of another type.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, ABRCODETable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ABRCODETable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, ABRCODETable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ABRCODETable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer-typed accessor for the IDX column, which yields 0 when no value has been
            ''' set.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, ABRCODETable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, ABRCODETable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE and VALUEDB are separate columns; the AGEB accessors for other child tables
            ''' treat VALUEDB as the stored value and VALUE as its description.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, ABRCODETable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ABRCODETable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, ABRCODETable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ABRCODETable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, ABRCODETable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ABRCODETable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, ABRCODETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ABRCODETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The column that AGEB field properties read and write for other child tables of the
            ''' same layout.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, ABRCODETable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ABRCODETable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 exists only in this table; DIDTable's layout stops at VALUEDB.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(CType(_container, ABRCODETable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ABRCODETable).VALUE1Column, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class DIDTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' DIDTable declares the same eight columns as ABRCODETable, in the same order, without
        ''' VALUE1.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)


        ''' <summary>
        ''' Parameterless constructor used by Clone, registering the columns before InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("DID")

            Me.AddColumns()

            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor binding the table to its AGEBTable parent under the name "DID".
        ''' </summary>
        Public Sub New(parentTable As AGEBTable)
            MyBase.New("DID", parentTable)

            Me.AddColumns()

            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies start from an empty DIDTable and are filled by the base class's InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New DIDTable())
        End Function

        ''' <summary>
        ''' Fixed registration order for DIDTable's eight columns.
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

    End Class

End Class
End Namespace
