' Defines a typed in-memory model for one RQEL document: a head table keyed by PKEY with a
' BEZEICHNUNG column, seven child tables joined on REFPKEY = PKEY, and a flat view that shows the
' head row together with four of those children. The document constructor of RQELTable adds its
' own columns, then builds the children with itself as parent, and only then creates the
' relations, which look up each child's REFPKEY column by table name. Head rows reach their
' children through the REFPKEY index and create missing child rows when first read, giving them
' 32-character GUID keys. The view prefixes each projected column with its table name.
Imports System.ComponentModel

Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.PI.RQEL

    Partial Public Class RQELView
        Inherits ObroFen.Data.Specialized.ModelView

#Region " Kopf tabelle "
        ' This document as head table.

        ''' <summary>
        ''' Kopftabelle des Dokuments
        ''' </summary>
        Partial Public Class RQELTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Kopftabelle und kopftabellensicht sind identisch.
            'Primary -> ID
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' PKEYColumn and BEZEICHNUNGColumn are the head table's only stored columns. Both
            ''' constructors assign them before calling AddColumns, because AddColumns reads these
            ''' ReadOnly fields and would find them empty if it ran first.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Bare constructor used by Clone. It passes only the table name to the base and
            ''' creates no child tables and no relations, so the instance it builds has just the two
            ''' head columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RQEL")

                ' The IsPKey flag marks PKEY as the key column of the head table. Every child
                ' table stores this value in its REFPKEY column to point back to its head row.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                ' The order is the same in both constructors: assign the fields, register them
                ' through AddColumns, and call InitClass last.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a live head table bound to a document. The steps must run in this
            ''' order: columns, then child tables, then relations, then InitClass. CreateRelation
            ''' gets each child's REFPKEY column by table name through MyBase.Column, so a child
            ''' table that does not exist yet cannot be joined.
            ''' </summary>
            Public Sub New(document As RQELDocument)
                MyBase.New("RQEL", document)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")

                AddColumns()

                ' Each child table is constructed with this table as its parent. The relation
                ' lookups that follow address those children by name, so this call cannot move
                ' below them.
                CreateChildTables()
                'CreateRelations
                CreateRelation("RQEL_RQELST01", PKEYColumn, MyBase.Column("RQELST01", "REFPKEY"), True)
                CreateRelation("RQEL_USERDATZUIDBER", PKEYColumn, MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("RQEL_USERDATAENIDBER", PKEYColumn, MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
                ' STPJKEY, CANAKEY, CUBEKEY and RECOID are the four children whose VALUE columns
                ' RQELView projects into its flat row. In this file, USERDATZUIDBER and
                ' USERDATAENIDBER are reached through the head row's Author and LastModifiedBy
                ' properties.
                CreateRelation("RQEL_STPJKEY", PKEYColumn, MyBase.Column("STPJKEY", "REFPKEY"), True)
                CreateRelation("RQEL_CANAKEY", PKEYColumn, MyBase.Column("CANAKEY", "REFPKEY"), True)
                CreateRelation("RQEL_CUBEKEY", PKEYColumn, MyBase.Column("CUBEKEY", "REFPKEY"), True)
                CreateRelation("RQEL_RECOID", PKEYColumn, MyBase.Column("RECOID", "REFPKEY"), True)

                InitClass()

            End Sub

            ''' <summary>
            ''' Builds a bare RQELTable through the protected constructor and lets InitClone finish
            ''' it. The instance handed to InitClone carries only the two head columns, with no
            ''' document, children or relations of its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RQELTable())
            End Function

            ''' <summary>
            ''' Adds the two column fields to the table's Columns collection, PKEY first and
            ''' BEZEICHNUNG second.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)

            End Sub

            'Create the child tables attached to the own table
            Protected Overridable Sub CreateChildTables()

                ' These locals are never read again. Each constructor call runs for its side
                ' effect of creating the child with this table as its parent. RQELST01Table comes
                ' from RQELST01View, while the other six tables are nested in RQELView below.
                Dim tmp_RQELST01 = New RQELST01View.RQELST01Table(Me)      'Relation="RQEL_RQELST01(RQEL.PKEY=RQELST01.REFPKEY)"
                Dim tmp_USERDATZUIDBER = New RQELView.USERDATZUIDBERTable(Me)  'Relation="RQEL_USERDATZUIDBER(RQEL.PKEY=USERDATZUIDBER.REFPKEY)"
                Dim tmp_USERDATAENIDBER = New RQELView.USERDATAENIDBERTable(Me) 'Relation="RQEL_USERDATAENIDBER(RQEL.PKEY=USERDATAENIDBER.REFPKEY)"
                ' The unqualified names resolve to the tag tables nested in this RQELView class.
                ' Each constructor accepts only an RQELTable as its parent.
                Dim tmp_STPJKEY = New STPJKEYTable(Me)      'Relation="RQEL_STPJKEY(RQEL.PKEY=STPJKEY.REFPKEY)"
                Dim tmp_CANAKEY = New CANAKEYTable(Me)      'Relation="RQEL_CANAKEY(RQEL.PKEY=CANAKEY.REFPKEY)"
                Dim tmp_CUBEKEY = New CUBEKEYTable(Me)      'Relation="RQEL_CUBEKEY(RQEL.PKEY=CUBEKEY.REFPKEY)"
                Dim tmp_RECOID = New RECOIDTable(Me)      'Relation="RQEL_RECOID(RQEL.PKEY=RECOID.REFPKEY)"

            End Sub

            'Define the view concept to get a projection of the table
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Returns a new RQELView over this table and ignores the parentRelation and
                ' parentRow arguments, so every caller gets the same kind of view whichever parent
                ' it passes.
                Return New RQELView(Me)
            End Function

            ''' <summary>
            ''' Head rows start with the shared ModelTable.initialPrimaryKeyValue as their key. The
            ''' child tables in this file differ: their InitRow uses the row's RowIdentifier
            ''' instead.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates an RQELRow bound to this table and passes it through InitRow before
            ''' returning it. Adding the row to the table is a separate AddRow call, as the child
            ''' accessors of RQELRow show.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RQELRow(Me))
            End Function

            ''' <summary>
            ''' Reports RQELRow as the row class, which matches what NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RQELRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as the document-level table. Every child table defined in this file
            ''' reports enumTableKind.Tag instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Document
                End Get
            End Property


            ''' <summary>
            ''' Typed head row. Its own properties read and write the two stored columns. The
            ''' regions below reach child rows whose REFPKEY equals this row's PKEY, and they create
            ''' those rows on demand.
            ''' </summary>
            Public Class RQELRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table argument is handed to the base row. Every accessor below casts
                ''' _container back to RQELTable to reach the typed columns.
                ''' </summary>
                Public Sub New(table As RQELTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes go through the base Get and Set, using the typed column of the
                ''' owning table. _container is cast with CType, so a row whose container is not an
                ''' RQELTable throws InvalidCastException on any access.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, RQELTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RQELTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern as PKEY, for the BEZEICHNUNG column.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(CType(_container, RQELTable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RQELTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

#Region " ChildTable: RQELST01Table "
                ''' <summary>
                ''' Access the internal object using an index-based notation
                ''' </summary>
                ''' <value>The value of the row.</value>
                Default Public ReadOnly Property RQELST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As RQELST01View.RQELST01Table.RQELST01Row
                    Get
                        ' Fetches the child table registered as RQELST01 and casts it to the typed
                        ' table, whose REFPKEYColumn names the index used below.
                        Dim ChildTable = CType(GetSafeChildTableProperties("RQELST01"), RQELST01View.RQELST01Table)
                        ' Rows(PKEY) gives the child rows whose REFPKEY equals this row's PKEY.
                        ' The With block keeps that one collection, so the loop below can read
                        ' .Count again after each AddRow. The loop only ends because the count
                        ' grows as rows are added.
                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(PKEY)
                            ' Existing rows are addressed by their position in the index. rowIndex
                            ' 0 therefore means the first matching child, not the child whose IDX
                            ' is 0.
                            If .Count > rowIndex Then
                                Return DirectCast(.Item(rowIndex), RQELST01View.RQELST01Table.RQELST01Row)
                            ElseIf (ensureRow) Then
                                Dim tmp_Row As RQELST01View.RQELST01Table.RQELST01Row
                                ' Worked example: with 2 existing children and rowIndex 4, the
                                ' loop adds rows with IDX 2, 3 and 4. After the third AddRow
                                ' .Count is 5, the test 5 <= 4 fails, and the row with IDX 4 is
                                ' returned.
                                Do
                                    tmp_Row = DirectCast(ChildTable.NewRow(), RQELST01View.RQELST01Table.RQELST01Row)
                                    ' Each new child key is a fresh GUID in the N format: 32
                                    ' hexadecimal digits without hyphens. This matches the
                                    ' 32-character CHAR size recorded for the key columns of the
                                    ' tag tables.
                                    tmp_Row.PKEY = Guid.NewGuid().ToString("N")
                                    ' REFPKEY must equal this row's PKEY, or the added row would
                                    ' not show up in Rows(PKEY) and the loop would not see the
                                    ' count grow.
                                    tmp_Row.REFPKEY = PKEY
                                    ' IDX takes the count before the add, so new rows are numbered
                                    ' one after another following the existing ones.
                                    tmp_Row.IDX = .Count
                                    ' Only AddRow puts the row into the table and the index.
                                    ' NewRow alone would leave .Count unchanged.
                                    ChildTable.AddRow(tmp_Row)
                                Loop While (.Count <= rowIndex)
                                ' Only the last created row is returned. Any rows created before
                                ' it for the gap stay in the table.
                                Return tmp_Row
                            Else
                                ' Without ensureRow, an index at or beyond the count returns
                                ' Nothing and leaves the table unchanged. For example, asking for
                                ' index 0 on a head row with no children gives Nothing.
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Access the list of inner objects.
                ''' </summary>
                ''' <value>A list of the inner rows [0..n].</value>
                Public ReadOnly Property RQELST01_Rows() As IEnumerable(Of RQELST01View.RQELST01Table.RQELST01Row)
                    Get
                        ' Returns the live matching rows typed as RQELST01Row. Unlike the indexer
                        ' it never creates rows, so a head row without children yields an empty
                        ' sequence.
                        Dim ChildTable = CType(GetSafeChildTableProperties("RQELST01"), RQELST01View.RQELST01Table)
                        Return ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(PKEY) _
                                        .AsEnumerable(Of RQELST01View.RQELST01Table.RQELST01Row)()
                    End Get
                End Property
#End Region

#Region " ChildTable: USERDATZUIDBERTable "
                ''' <summary>
                ''' Access the internal object 
                ''' </summary>
                ''' <value>The value of the row.</value>
                Public ReadOnly Property USERDATZUIDBER_Row() As RQELView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' USERDATZUIDBER is treated as a one-row child. This getter returns the
                        ' first matching row, or else creates, adds and returns a new one. Merely
                        ' reading it can therefore add a row to the child table.
                        Dim ChildTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), RQELView.USERDATZUIDBERTable)
                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(PKEY)
                            ' Only the row at position 0 is used. Any further rows with the same
                            ' REFPKEY are ignored by every property in this region.
                            If .Count <> 0 Then
                                Return DirectCast(.Item(0), RQELView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                            Else
                                'else, create a new one
                                Dim tmpRow = DirectCast(ChildTable.NewRow(), RQELView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                                ' The new row gets a GUID key and this row's PKEY as REFPKEY. IDX
                                ' is left unset here, unlike in the indexed RQELST01 accessor.
                                tmpRow.PKEY = Guid.NewGuid().ToString("N")
                                tmpRow.REFPKEY = PKEY
                                ' Once added, the row is found in the index, so the next read
                                ' takes the Count <> 0 branch instead of creating a second row.
                                ChildTable.AddRow(tmpRow)
                                Return tmpRow
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Author is stored in the VALUEDB column of the USERDATZUIDBER child row. Even the
                ''' getter goes through USERDATZUIDBER_Row, so reading Author on a head row that has
                ''' no such child adds an empty child row.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The row is fetched once and reused, so the comparison and both writes
                        ' act on the same child row, and any row creation happens at most once per
                        ' assignment.
                        Dim tmpRow = USERDATZUIDBER_Row
                        ' Compare.String decides whether the value is new. When it reports the
                        ' values equal, nothing is written, so assigning the current value leaves
                        ' the row untouched.
                        If Not Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            ' VALUEDB and VALUE receive the same text, so Author and Author_DESC
                            ' agree right after this setter. For example, if VALUEDB holds "y" and
                            ' Author is set to "x", both columns end up holding "x".
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Read-only access to the VALUE column of the same child row. It can differ from
                ''' Author when VALUE is written directly instead of through the Author setter.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
#End Region '------------------

#Region " ChildTable: USERDATAENIDBERTable "
                ''' <summary>
                ''' Access the internal object 
                ''' </summary>
                ''' <value>The value of the row.</value>
                Public ReadOnly Property USERDATAENIDBER_Row() As RQELView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' Same one-row pattern as USERDATZUIDBER_Row, applied to the
                        ' USERDATAENIDBER child table.
                        Dim ChildTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), RQELView.USERDATAENIDBERTable)
                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(PKEY)
                            ' A non-empty match returns the first row. Otherwise a row is created
                            ' and added, so this getter never returns Nothing.
                            If .Count <> 0 Then
                                Return DirectCast(.Item(0), RQELView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                            Else
                                'else, create a new one
                                Dim tmpRow = DirectCast(ChildTable.NewRow(), RQELView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                                ' The new row gets a fresh 32-character key, and REFPKEY ties it
                                ' to this head row.
                                tmpRow.PKEY = Guid.NewGuid().ToString("N")
                                tmpRow.REFPKEY = PKEY
                                ChildTable.AddRow(tmpRow)
                                Return tmpRow
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' LastModifiedBy works like Author, but for the USERDATAENIDBER child. The getter
                ''' may create the child row, and the setter writes VALUEDB and VALUE together, only
                ''' when the value changes.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The row is fetched once, so the compare and both writes reach the same
                        ' row.
                        Dim tmpRow = USERDATAENIDBER_Row
                        If Not Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER row, which the LastModifiedBy setter keeps
                ''' equal to VALUEDB.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
#End Region '------------------

#Region " ChildTable: STPJKEYTable "
                ''' <summary>
                ''' Access the internal object 
                ''' </summary>
                ''' <value>The value of the row.</value>
                Public ReadOnly Property STPJKEY_Row() As STPJKEYTable.STPJKEYRow
                    Get
                        ' Typed access to the single STPJKEY child row. On the first read the row
                        ' is created with a GUID key and this row's PKEY as REFPKEY.
                        Dim ChildTable = CType(GetSafeChildTableProperties("STPJKEY"), STPJKEYTable)
                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return DirectCast(.Item(0), STPJKEYTable.STPJKEYRow)
                            Else
                                'else, create a new one
                                Dim tmpRow = DirectCast(ChildTable.NewRow(), STPJKEYTable.STPJKEYRow)
                                tmpRow.PKEY = Guid.NewGuid().ToString("N")
                                tmpRow.REFPKEY = PKEY
                                ChildTable.AddRow(tmpRow)
                                Return tmpRow
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' This STPJKEY property is a string held in the child row's VALUEDB, not the child
                ''' table itself. RQELView shows the same column under the display name STPJKEY.
                ''' </summary>
                Public Property STPJKEY As String
                    Get
                        Return Me.STPJKEY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The trailing parentheses call the same parameterless property. The row
                        ' is fetched once and reused for the compare and both writes.
                        Dim tmpRow = STPJKEY_Row()
                        If Not Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row's VALUE column, the same column RQELView labels
                ''' STPJKEY_DESC.
                ''' </summary>
                Public ReadOnly Property STPJKEY_DESC As String
                    Get
                        Return Me.STPJKEY_Row.VALUE
                    End Get
                End Property
#End Region '------------------

#Region " ChildTable: CANAKEYTable "
                ''' <summary>
                ''' Access the internal object 
                ''' </summary>
                ''' <value>The value of the row.</value>
                Public ReadOnly Property CANAKEY_Row() As CANAKEYTable.CANAKEYRow
                    Get
                        ' CANAKEY child accessor. It returns the first matching row, or else a new
                        ' row with a GUID PKEY and REFPKEY set to this PKEY, which is added before
                        ' it is returned.
                        Dim ChildTable = CType(GetSafeChildTableProperties("CANAKEY"), CANAKEYTable)
                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return DirectCast(.Item(0), CANAKEYTable.CANAKEYRow)
                            Else
                                'else, create a new one
                                Dim tmpRow = DirectCast(ChildTable.NewRow(), CANAKEYTable.CANAKEYRow)
                                tmpRow.PKEY = Guid.NewGuid().ToString("N")
                                tmpRow.REFPKEY = PKEY
                                ChildTable.AddRow(tmpRow)
                                Return tmpRow
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Reads CANAKEY_Row.VALUEDB and creates the child row if needed. The setter writes
                ''' only when Compare.String finds a difference, and then it writes both VALUEDB and
                ''' VALUE.
                ''' </summary>
                Public Property CANAKEY As String
                    Get
                        Return Me.CANAKEY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow = CANAKEY_Row()
                        If Not Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Mirrors the VALUE column, which RQELView exposes as CANAKEY_VALUE with the
                ''' display name CANAKEY_DESC.
                ''' </summary>
                Public ReadOnly Property CANAKEY_DESC As String
                    Get
                        Return Me.CANAKEY_Row.VALUE
                    End Get
                End Property
#End Region '------------------

#Region " ChildTable: CUBEKEYTable "
                ''' <summary>
                ''' Access the internal object 
                ''' </summary>
                ''' <value>The value of the row.</value>
                Public ReadOnly Property CUBEKEY_Row() As CUBEKEYTable.CUBEKEYRow
                    Get
                        ' CUBEKEY child accessor, identical in shape to CANAKEY_Row. The lookup
                        ' goes through the REFPKEY index with this row's PKEY.
                        Dim ChildTable = CType(GetSafeChildTableProperties("CUBEKEY"), CUBEKEYTable)
                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return DirectCast(.Item(0), CUBEKEYTable.CUBEKEYRow)
                            Else
                                'else, create a new one
                                Dim tmpRow = DirectCast(ChildTable.NewRow(), CUBEKEYTable.CUBEKEYRow)
                                tmpRow.PKEY = Guid.NewGuid().ToString("N")
                                tmpRow.REFPKEY = PKEY
                                ChildTable.AddRow(tmpRow)
                                Return tmpRow
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' CUBEKEY is stored in VALUEDB. A change also overwrites VALUE, so whatever VALUE
                ''' held before is replaced by the same text.
                ''' </summary>
                Public Property CUBEKEY As String
                    Get
                        Return Me.CUBEKEY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow = CUBEKEY_Row()
                        If Not Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the CUBEKEY row and, like the other getters here, may add that
                ''' row when it is missing.
                ''' </summary>
                Public ReadOnly Property CUBEKEY_DESC As String
                    Get
                        Return Me.CUBEKEY_Row.VALUE
                    End Get
                End Property
#End Region '------------------

#Region " ChildTable: RECOIDTable "
                ''' <summary>
                ''' Access the internal object 
                ''' </summary>
                ''' <value>The value of the row.</value>
                Public ReadOnly Property RECOID_Row() As RECOIDTable.RECOIDRow
                    Get
                        ' RECOID child accessor. As with the other single-row children, repeated
                        ' reads return the same row once it has been added.
                        Dim ChildTable = CType(GetSafeChildTableProperties("RECOID"), RECOIDTable)
                        With ChildTable.IndexContainer.GetIndex(ChildTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return DirectCast(.Item(0), RECOIDTable.RECOIDRow)
                            Else
                                'else, create a new one
                                Dim tmpRow = DirectCast(ChildTable.NewRow(), RECOIDTable.RECOIDRow)
                                tmpRow.PKEY = Guid.NewGuid().ToString("N")
                                tmpRow.REFPKEY = PKEY
                                ChildTable.AddRow(tmpRow)
                                Return tmpRow
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' RECOID value kept in VALUEDB. A read can add the child row, so even read-only
                ''' callers change the table of a head row that has none.
                ''' </summary>
                Public Property RECOID As String
                    Get
                        Return Me.RECOID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim tmpRow = RECOID_Row()
                        If Not Compare.String.Invoke(tmpRow.VALUEDB, value) Then
                            tmpRow.VALUEDB = value
                            tmpRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' VALUE column of the RECOID row, which RQELView shows as RECOID_VALUE.
                ''' </summary>
                Public ReadOnly Property RECOID_DESC As String
                    Get
                        Return Me.RECOID_Row.VALUE
                    End Get
                End Property
#End Region '------------------

            End Class
        End Class
#End Region

#Region " Class USERDATZUIDBERTable "

        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Columns of the USERDATZUIDBER child table. PKEY is its key, and REFPKEY holds the
            ''' PKEY of the owning head row. The head row's Author property uses only VALUE and
            ''' VALUEDB; the other ID and VALUE columns are plain string columns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)         ' <summary> The MetaDataPosition col </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)      ' <summary> The MetaDataID col </summary>
            ''' <summary>
            ''' IDX is the only Integer column. The head row's single-row accessor for this table
            ''' never sets it.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)           ' <summary> Index of table instance (Nth instance) </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String)           ' <summary> Id </summary>
            Public ReadOnly IDFICColumn As ModelColumn(Of String)        ' <summary> IdFIC </summary>
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)      ' <summary> IdQMode </summary>
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)    ' <summary> IdInfoCondParam </summary>
            Public ReadOnly IDDBColumn As ModelColumn(Of String)         ' <summary> IdDb </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)        ' <summary> Value </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)     ' <summary> ValueFic </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)   ' <summary> ValueQMode </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) ' <summary> ValueInfoCondParam </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)      ' <summary> ValueDb </summary>

            ''' <summary>
            ''' Bare constructor used by Clone. It passes only the table name to the base, so the
            ''' instance has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' Fields are assigned first, then registered through AddColumns, and InitClass
                ' comes last, the same order as the parent-aware constructor.
                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' Constructor called from RQELTable.CreateChildTables. The parent table is passed to
            ''' the base together with the name USERDATZUIDBER, the name the parent's relation
            ''' lookup uses to find this REFPKEY column.
            ''' </summary>
            Public Sub New(parentTable As RQELTable)

                MyBase.New("USERDATZUIDBER", parentTable) 'Relation="RQEL_USERDATZUIDBER(RQEL.PKEY=USERDATZUIDBER.REFPKEY)">

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' Clone starts from the parentless constructor and lets InitClone finish the instance.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Adds all thirteen columns in declaration order, starting with the key, reference and
            ''' index columns.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)        '     <Column property="MetaDataPosition"   columnName="PKEY"             type="CHAR"     size="32"/>
                Columns.Add(REFPKEYColumn)     '     <Column property="MetaDataID"         columnName="REFPKEY"          type="CHAR"     size="32"/>
                Columns.Add(IDXColumn)         '     <Column property="Index"              columnName="IDX"              type="INTEGER"  default="0"/>

                Columns.Add(IDColumn)          '     <Column property="Id"                 columnName="ID"               type="CHAR"    size="256"/>
                Columns.Add(IDFICColumn)       '     <Column property="IdFIC"              columnName="IDFIC"            type="CHAR"    size="256"/>
                Columns.Add(IDQMODEColumn)     '     <Column property="IdQMode"            columnName="IDQMODE"          type="INTEGER"  default="0"/>
                Columns.Add(IDINFOCONDPARAMColumn) '     <Column property="IdInfoCondParam"   columnName="IDINFOCONDPARAM"  type="CHAR"    size="256"/>
                Columns.Add(IDDBColumn)        '     <Column property="IdDb"               columnName="IDDB"             type="CHAR"    size="256"/>
                Columns.Add(VALUEColumn)       '     <Column property="Value"              columnName="VALUE"            type="CHAR"    size="256"/>
                Columns.Add(VALUEFICColumn)    '     <Column property="ValueFic"           columnName="VALUEFIC"         type="CHAR"    size="256"/>
                Columns.Add(VALUEQMODEColumn)  '     <Column property="ValueQMode"         columnName="VALUEQMODE"       type="INTEGER"  default="0"/>
                Columns.Add(VALUEINFOCONDPARAMColumn) ' <Column property="ValueInfoCondParam"  columnName="VALUEINFOCONDPARAM" type="CHAR"    size="256"/>
                Columns.Add(VALUEDBColumn)     '     <Column property="ValueDb"            columnName="VALUEDB"          type="CHAR"    size="256"/>

            End Sub

            ''' <summary>
            ''' Child rows get their RowIdentifier as their initial key. The head row's accessors
            ''' then replace it with a GUID before calling AddRow.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a typed row and sets its initial key through InitRow. The caller still has to
            ''' set REFPKEY and call AddRow, as RQELRow's accessor does.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Tag marks a child table of the document, in contrast to the head table's Document
            ''' kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Tag
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATZUIDBER. Every property casts _container to USERDATZUIDBERTable
            ''' and goes through the base Get and Set with the matching column.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub
                ' <summary> The MetaData position </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is typed Integer, while every other property of this row is String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the column behind the head row's Author_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column behind the head row's Author, and the Author setter is the
                ''' one place in this file that writes it.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
#End Region

#Region " Class USERDATAENIDBERTable "
        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' USERDATAENIDBER has the same thirteen columns as USERDATZUIDBER. The head row's
            ''' LastModifiedBy reads VALUEDB, and LastModifiedBy_DESC reads VALUE.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)         ' <summary> The MetaDataPosition col </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)      ' <summary> The MetaDataID col </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)           ' <summary> Index of table instance (Nth instance) </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String)           ' <summary> Id </summary>
            Public ReadOnly IDFICColumn As ModelColumn(Of String)        ' <summary> IdFIC </summary>
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)      ' <summary> IdQMode </summary>
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)    ' <summary> IdInfoCondParam </summary>
            Public ReadOnly IDDBColumn As ModelColumn(Of String)         ' <summary> IdDb </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)        ' <summary> Value </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)     ' <summary> ValueFic </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)   ' <summary> ValueQMode </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) ' <summary> ValueInfoCondParam </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)      ' <summary> ValueDb </summary>

            ''' <summary>
            ''' Parentless constructor for Clone. It names the table but passes no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Parent-aware constructor called from CreateChildTables. The name given to the base
            ''' must stay USERDATAENIDBER for the parent's relation lookup to find this table.
            ''' </summary>
            Public Sub New(parentTable As RQELTable)

                MyBase.New("USERDATAENIDBER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Creates the bare instance and lets InitClone complete it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Registers the thirteen columns in the order the fields are declared.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)        '     <Column property="MetaDataPosition"   columnName="PKEY"             type="CHAR"     size="32"/>
                Columns.Add(REFPKEYColumn)     '     <Column property="MetaDataID"         columnName="REFPKEY"          type="CHAR"     size="32"/>
                Columns.Add(IDXColumn)         '     <Column property="Index"              columnName="IDX"              type="INTEGER"  default="0"/>

                Columns.Add(IDColumn)          '     <Column property="Id"                 columnName="ID"               type="CHAR"    size="256"/>
                Columns.Add(IDFICColumn)       '     <Column property="IdFIC"              columnName="IDFIC"            type="CHAR"    size="256"/>
                Columns.Add(IDQMODEColumn)     '     <Column property="IdQMode"            columnName="IDQMODE"          type="INTEGER"  default="0"/>
                Columns.Add(IDINFOCONDPARAMColumn) '     <Column property="IdInfoCondParam"   columnName="IDINFOCONDPARAM"  type="CHAR"    size="256"/>
                Columns.Add(IDDBColumn)        '     <Column property="IdDb"               columnName="IDDB"             type="CHAR"    size="256"/>
                Columns.Add(VALUEColumn)       '     <Column property="Value"              columnName="VALUE"            type="CHAR"    size="256"/>
                Columns.Add(VALUEFICColumn)    '     <Column property="ValueFic"           columnName="VALUEFIC"         type="CHAR"    size="256"/>
                Columns.Add(VALUEQMODEColumn)  '     <Column property="ValueQMode"         columnName="VALUEQMODE"       type="INTEGER"  default="0"/>
                Columns.Add(VALUEINFOCONDPARAMColumn) ' <Column property="ValueInfoCondParam"  columnName="VALUEINFOCONDPARAM" type="CHAR"    size="256"/>
                Columns.Add(VALUEDBColumn)     '     <Column property="ValueDb"            columnName="VALUEDB"          type="CHAR"    size="256"/>

            End Sub

            ''' <summary>
            ''' The initial key is the row's RowIdentifier. The GUID key written by LastModifiedBy's
            ''' accessor replaces it before the row is added.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed USERDATAENIDBERRow with its initial key set. The row is not yet part
            ''' of the table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' A child of the document, so the kind is Tag.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Tag
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATAENIDBER. Each property casts _container to
            ''' USERDATAENIDBERTable to reach its column.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub
                ' <summary> The MetaData position </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer-typed, and not set by the head row's single-row accessor.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backing column of the head row's LastModifiedBy, written together with VALUE by
                ''' its setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class
#End Region

#Region " Class STPJKEYTable "
        Partial Public Class STPJKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' STPJKEY child table with eight columns: the key, reference and index columns plus
            ''' five VALUE columns. It has none of the ID columns of the two user-data tables.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)         ' <summary> The MetaDataPosition col </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)      ' <summary> The MetaDataID col </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)           ' <summary> Index of table instance (Nth instance) </summary>
            ''' <summary>
            ''' These five VALUE columns are the ones RQELView projects as STPJKEY_VALUE,
            ''' STPJKEY_VALUEDB, STPJKEY_VALUEFIC, STPJKEY_VALUEINFOCONDPARAM and
            ''' STPJKEY_VALUEQMODE.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)        ' <summary> Value </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)     ' <summary> ValueFic </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)   ' <summary> ValueQMode </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) ' <summary> ValueInfoCondParam </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)      ' <summary> ValueDb </summary>

            ''' <summary>
            ''' Parentless constructor, used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STPJKEY")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Constructor called from CreateChildTables. The name STPJKEY ties this table to the
            ''' RQEL_STPJKEY relation lookup.
            ''' </summary>
            Public Sub New(parentTable As RQELTable)

                MyBase.New("STPJKEY", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Creates the bare table and lets InitClone finish it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STPJKEYTable())
            End Function

            ''' <summary>
            ''' Registers the eight columns in declaration order.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)        '     <Column property="MetaDataPosition"   columnName="PKEY"             type="CHAR"     size="32"/>
                Columns.Add(REFPKEYColumn)     '     <Column property="MetaDataID"         columnName="REFPKEY"          type="CHAR"     size="32"/>
                Columns.Add(IDXColumn)         '     <Column property="Index"              columnName="IDX"              type="INTEGER"  default="0"/>
                Columns.Add(VALUEColumn)       '     <Column property="Value"              columnName="VALUE"            type="CHAR"    size="256"/>
                Columns.Add(VALUEFICColumn)    '     <Column property="ValueFic"           columnName="VALUEFIC"         type="CHAR"    size="256"/>
                Columns.Add(VALUEQMODEColumn)  '     <Column property="ValueQMode"         columnName="VALUEQMODE"       type="INTEGER"  default="0"/>
                Columns.Add(VALUEINFOCONDPARAMColumn) ' <Column property="ValueInfoCondParam"  columnName="VALUEINFOCONDPARAM" type="CHAR"    size="256"/>
                Columns.Add(VALUEDBColumn)     '     <Column property="ValueDb"            columnName="VALUEDB"          type="CHAR"    size="256"/>

            End Sub

            ''' <summary>
            ''' The RowIdentifier is the initial key, later replaced with a GUID by the head row's
            ''' STPJKEY_Row accessor.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed, keyed row that the caller still has to link through REFPKEY and
            ''' add.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STPJKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(STPJKEYRow)
                End Get
            End Property

            ''' <summary>
            ''' A child of the document, so the kind is Tag.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Tag
                End Get
            End Property

            ''' <summary>
            ''' Typed row for STPJKEY. Each property casts _container to STPJKEYTable.
            ''' </summary>
            Public Class STPJKEYRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As STPJKEYTable)
                    MyBase.New(table)
                End Sub
                ' <summary> The MetaData position </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, STPJKEYTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STPJKEYTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, STPJKEYTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STPJKEYTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, STPJKEYTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, STPJKEYTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is read by the head row's STPJKEY_DESC and shown in RQELView under the
                ''' display name STPJKEY_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, STPJKEYTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STPJKEYTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, STPJKEYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STPJKEYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, STPJKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STPJKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, STPJKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STPJKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is read by the head row's STPJKEY and shown in RQELView under the
                ''' display name STPJKEY.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, STPJKEYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, STPJKEYTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class
#End Region

#Region " Class CANAKEYTable "
        Partial Public Class CANAKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' CANAKEY child table, with the same eight columns as STPJKEY. RQELView projects its
            ''' five VALUE columns with the prefix CANAKEY_.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)         ' <summary> The MetaDataPosition col </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)      ' <summary> The MetaDataID col </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)           ' <summary> Index of table instance (Nth instance) </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)        ' <summary> Value </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)     ' <summary> ValueFic </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)   ' <summary> ValueQMode </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) ' <summary> ValueInfoCondParam </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)      ' <summary> ValueDb </summary>

            ''' <summary>
            ''' Parentless constructor for Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CANAKEY")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Constructor called from CreateChildTables. The name CANAKEY must match the one used
            ''' in the RQEL_CANAKEY relation lookup.
            ''' </summary>
            Public Sub New(parentTable As RQELTable)

                MyBase.New("CANAKEY", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Bare instance completed by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CANAKEYTable())
            End Function

            ''' <summary>
            ''' Registers the eight columns in declaration order.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)        '     <Column property="MetaDataPosition"   columnName="PKEY"             type="CHAR"     size="32"/>
                Columns.Add(REFPKEYColumn)     '     <Column property="MetaDataID"         columnName="REFPKEY"          type="CHAR"     size="32"/>
                Columns.Add(IDXColumn)         '     <Column property="Index"              columnName="IDX"              type="INTEGER"  default="0"/>
                Columns.Add(VALUEColumn)       '     <Column property="Value"              columnName="VALUE"            type="CHAR"    size="256"/>
                Columns.Add(VALUEFICColumn)    '     <Column property="ValueFic"           columnName="VALUEFIC"         type="CHAR"    size="256"/>
                Columns.Add(VALUEQMODEColumn)  '     <Column property="ValueQMode"         columnName="VALUEQMODE"       type="INTEGER"  default="0"/>
                Columns.Add(VALUEINFOCONDPARAMColumn) ' <Column property="ValueInfoCondParam"  columnName="VALUEINFOCONDPARAM" type="CHAR"    size="256"/>
                Columns.Add(VALUEDBColumn)     '     <Column property="ValueDb"            columnName="VALUEDB"          type="CHAR"    size="256"/>

            End Sub

            ''' <summary>
            ''' The RowIdentifier is the initial key until the head row's accessor assigns a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Typed row with its initial key set. REFPKEY and AddRow are left to the caller.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CANAKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CANAKEYRow)
                End Get
            End Property

            ''' <summary>
            ''' A child of the document, so the kind is Tag.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Tag
                End Get
            End Property

            ''' <summary>
            ''' Typed row for CANAKEY. Each property casts _container to CANAKEYTable.
            ''' </summary>
            Public Class CANAKEYRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As CANAKEYTable)
                    MyBase.New(table)
                End Sub
                ' <summary> The MetaData position </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, CANAKEYTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CANAKEYTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, CANAKEYTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CANAKEYTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, CANAKEYTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, CANAKEYTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what the head row reports as CANAKEY_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, CANAKEYTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CANAKEYTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, CANAKEYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CANAKEYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, CANAKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CANAKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, CANAKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CANAKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, CANAKEYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CANAKEYTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
#End Region

#Region " Class CUBEKEYTable "
        Partial Public Class CUBEKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' CUBEKEY child table, with the same eight columns as STPJKEY and CANAKEY. RQELView
            ''' projects its five VALUE columns with the prefix CUBEKEY_.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)         ' <summary> The MetaDataPosition col </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)      ' <summary> The MetaDataID col </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)           ' <summary> Index of table instance (Nth instance) </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)        ' <summary> Value </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)     ' <summary> ValueFic </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)   ' <summary> ValueQMode </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) ' <summary> ValueInfoCondParam </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)      ' <summary> ValueDb </summary>

            ''' <summary>
            ''' Parentless constructor for Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CUBEKEY")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Constructor called from CreateChildTables. The name CUBEKEY pairs it with the
            ''' RQEL_CUBEKEY relation.
            ''' </summary>
            Public Sub New(parentTable As RQELTable)

                MyBase.New("CUBEKEY", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Bare instance completed by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CUBEKEYTable())
            End Function

            ''' <summary>
            ''' Registers the eight columns in declaration order.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)        '     <Column property="MetaDataPosition"   columnName="PKEY"             type="CHAR"     size="32"/>
                Columns.Add(REFPKEYColumn)     '     <Column property="MetaDataID"         columnName="REFPKEY"          type="CHAR"     size="32"/>
                Columns.Add(IDXColumn)         '     <Column property="Index"              columnName="IDX"              type="INTEGER"  default="0"/>
                Columns.Add(VALUEColumn)       '     <Column property="Value"              columnName="VALUE"            type="CHAR"    size="256"/>
                Columns.Add(VALUEFICColumn)    '     <Column property="ValueFic"           columnName="VALUEFIC"         type="CHAR"    size="256"/>
                Columns.Add(VALUEQMODEColumn)  '     <Column property="ValueQMode"         columnName="VALUEQMODE"       type="INTEGER"  default="0"/>
                Columns.Add(VALUEINFOCONDPARAMColumn) ' <Column property="ValueInfoCondParam"  columnName="VALUEINFOCONDPARAM" type="CHAR"    size="256"/>
                Columns.Add(VALUEDBColumn)     '     <Column property="ValueDb"            columnName="VALUEDB"          type="CHAR"    size="256"/>

            End Sub

            ''' <summary>
            ''' The RowIdentifier is the initial key, replaced later by a GUID in CUBEKEY_Row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Typed row with its initial key set. The caller links it through REFPKEY and adds it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CUBEKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CUBEKEYRow)
                End Get
            End Property

            ''' <summary>
            ''' A child of the document, so the kind is Tag.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Tag
                End Get
            End Property

            ''' <summary>
            ''' Typed row for CUBEKEY. Each property casts _container to CUBEKEYTable.
            ''' </summary>
            Public Class CUBEKEYRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As CUBEKEYTable)
                    MyBase.New(table)
                End Sub
                ' <summary> The MetaData position </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, CUBEKEYTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CUBEKEYTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, CUBEKEYTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CUBEKEYTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, CUBEKEYTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, CUBEKEYTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, CUBEKEYTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CUBEKEYTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, CUBEKEYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CUBEKEYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, CUBEKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CUBEKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, CUBEKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CUBEKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column behind the head row's CUBEKEY property.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, CUBEKEYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, CUBEKEYTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
#End Region

#Region " Class RECOIDTable "
        Partial Public Class RECOIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' RECOID child table, with the same eight columns as the other tag tables. RQELView
            ''' projects its five VALUE columns with the prefix RECOID_.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)         ' <summary> The MetaDataPosition col </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)      ' <summary> The MetaDataID col </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)           ' <summary> Index of table instance (Nth instance) </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)        ' <summary> Value </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)     ' <summary> ValueFic </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)   ' <summary> ValueQMode </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) ' <summary> ValueInfoCondParam </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)      ' <summary> ValueDb </summary>

            ''' <summary>
            ''' Parentless constructor for Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RECOID")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Constructor called from CreateChildTables. The name RECOID pairs it with the
            ''' RQEL_RECOID relation.
            ''' </summary>
            Public Sub New(parentTable As RQELTable)

                MyBase.New("RECOID", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Bare instance completed by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RECOIDTable())
            End Function

            ''' <summary>
            ''' Registers the eight columns in declaration order.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)        '     <Column property="MetaDataPosition"   columnName="PKEY"             type="CHAR"     size="32"/>
                Columns.Add(REFPKEYColumn)     '     <Column property="MetaDataID"         columnName="REFPKEY"          type="CHAR"     size="32"/>
                Columns.Add(IDXColumn)         '     <Column property="Index"              columnName="IDX"              type="INTEGER"  default="0"/>
                Columns.Add(VALUEColumn)       '     <Column property="Value"              columnName="VALUE"            type="CHAR"    size="256"/>
                Columns.Add(VALUEFICColumn)    '     <Column property="ValueFic"           columnName="VALUEFIC"         type="CHAR"    size="256"/>
                Columns.Add(VALUEQMODEColumn)  '     <Column property="ValueQMode"         columnName="VALUEQMODE"       type="INTEGER"  default="0"/>
                Columns.Add(VALUEINFOCONDPARAMColumn) ' <Column property="ValueInfoCondParam"  columnName="VALUEINFOCONDPARAM" type="CHAR"    size="256"/>
                Columns.Add(VALUEDBColumn)     '     <Column property="ValueDb"            columnName="VALUEDB"          type="CHAR"    size="256"/>

            End Sub

            ''' <summary>
            ''' The RowIdentifier is the initial key until RECOID_Row assigns a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Typed row with its initial key set. It is not yet linked or added.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RECOIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RECOIDRow)
                End Get
            End Property

            ''' <summary>
            ''' A child of the document, so the kind is Tag.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Tag
                End Get
            End Property

            ''' <summary>
            ''' Typed row for RECOID. Each property casts _container to RECOIDTable.
            ''' </summary>
            Public Class RECOIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As RECOIDTable)
                    MyBase.New(table)
                End Sub
                ' <summary> The MetaData position </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, RECOIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RECOIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, RECOIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RECOIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, RECOIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, RECOIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what the head row reports as RECOID_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, RECOIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RECOIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, RECOIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RECOIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, RECOIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RECOIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, RECOIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RECOIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column behind the head row's RECOID property.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, RECOIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, RECOIDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class
#End Region

    End Class

#Region "RQELView"

        Partial Public Class RQELView

            ''' <summary>
            ''' Projected columns of the flat view, one field per pair of table and column. Each
            ''' name joins the source table and column with an underscore. The fields stay Nothing
            ''' until CreateColumns assigns them.
            ''' </summary>
            Protected _RQEL_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Protected _RQEL_PKEYColumn As ModelColumn(Of String, String)
            ''' <summary>
            ''' Five columns follow from each of the tag tables CANAKEY, CUBEKEY, RECOID and
            ''' STPJKEY. Their key, REFPKEY and IDX columns are not projected.
            ''' </summary>
            Protected _CANAKEY_VALUEColumn As ModelColumn(Of String, String)
            Protected _CANAKEY_VALUEDBColumn As ModelColumn(Of String, String)
            Protected _CANAKEY_VALUEFICColumn As ModelColumn(Of String, String)
            Protected _CANAKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Protected _CANAKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
            Protected _CUBEKEY_VALUEColumn As ModelColumn(Of String, String)
            Protected _CUBEKEY_VALUEDBColumn As ModelColumn(Of String, String)
            Protected _CUBEKEY_VALUEFICColumn As ModelColumn(Of String, String)
            Protected _CUBEKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Protected _CUBEKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
            Protected _RECOID_VALUEColumn As ModelColumn(Of String, String)
            Protected _RECOID_VALUEDBColumn As ModelColumn(Of String, String)
            Protected _RECOID_VALUEFICColumn As ModelColumn(Of String, String)
            Protected _RECOID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Protected _RECOID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Protected _STPJKEY_VALUEColumn As ModelColumn(Of String, String)
            Protected _STPJKEY_VALUEDBColumn As ModelColumn(Of String, String)
            Protected _STPJKEY_VALUEFICColumn As ModelColumn(Of String, String)
            Protected _STPJKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Protected _STPJKEY_VALUEQMODEColumn As ModelColumn(Of String, String)

            ''' <summary>
            ''' Convenience constructor. It builds a new head table for the document, including its
            ''' children and relations, and views that table.
            ''' </summary>
            Public Sub New(document As RQELDocument)
                Me.New(New RQELView.RQELTable(document))
            End Sub

            ''' <summary>
            ''' Views an existing head table under the name RQEL. CreateColumns later fetches this
            ''' and the tag tables by name from _tables.
            ''' </summary>
            Public Sub New(mt As RQELView.RQELTable)
                MyBase.New("RQEL", mt)

            End Sub

            ''' <summary>
            ''' View nested under a parent row view and a relation. The name RQEL is passed to the
            ''' base just as in the table-based constructor.
            ''' </summary>
            Public Sub New(parentRow As RQELView.RQELRowView, relation As ModelRelation)

                MyBase.New("RQEL", parentRow, relation)

            End Sub

            ''' <summary>
            ''' Same as the previous constructor, but the parent is a raw RQELRow instead of a row
            ''' view.
            ''' </summary>
            Public Sub New(parentRow As RQELView.RQELTable.RQELRow, relation As ModelRelation)

                MyBase.New("RQEL", parentRow, relation)

            End Sub

            ''' <summary>
            ''' Builds the flat column set. Each projected column wraps one source column under a
            ''' name prefixed with its table, so the four VALUE columns of CANAKEY, CUBEKEY, RECOID
            ''' and STPJKEY become four distinct view columns. A table found under one of these
            ''' names that is not of the expected type fails the CType cast.
            ''' </summary>
            Protected Overrides Sub CreateColumns()
                'Merge the columns over all tables 

                Dim tableRQEL As RQELView.RQELTable = CType(_tables.Value("RQEL"), RQELView.RQELTable)

                'NOTE: what happens, when two tables have the same column ID

                Dim tableCANAKEY As RQELView.CANAKEYTable = CType(_tables.Value("CANAKEY"), RQELView.CANAKEYTable)
                Dim tableCUBEKEY As RQELView.CUBEKEYTable = CType(_tables.Value("CUBEKEY"), RQELView.CUBEKEYTable)
                Dim tableRECOID As RQELView.RECOIDTable = CType(_tables.Value("RECOID"), RQELView.RECOIDTable)
                Dim tableSTPJKEY As RQELView.STPJKEYTable = CType(_tables.Value("STPJKEY"), RQELView.STPJKEYTable)

                ' Columns are added in this order: two head columns, then five per tag table in
                ' the order CANAKEY, CUBEKEY, RECOID, STPJKEY. That gives 2 + 4 × 5 = 22 view
                ' columns.
                _RQEL_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("RQEL_BEZEICHNUNG", tableRQEL.BEZEICHNUNGColumn)
                ' Each field is assigned before Columns.Add, so the public accessor returns the
                ' same instance that is registered in the view.
                Columns.Add(_RQEL_BEZEICHNUNGColumn)
                _RQEL_PKEYColumn = New ModelColumn(Of String, String)("RQEL_PKEY", tableRQEL.PKEYColumn)
                Columns.Add(_RQEL_PKEYColumn)
                ' For each tag table the projected set is VALUE, VALUEDB, VALUEFIC,
                ' VALUEINFOCONDPARAM and VALUEQMODE, in that order.
                _CANAKEY_VALUEColumn = New ModelColumn(Of String, String)("CANAKEY_VALUE", tableCANAKEY.VALUEColumn)
                Columns.Add(_CANAKEY_VALUEColumn)
                _CANAKEY_VALUEDBColumn = New ModelColumn(Of String, String)("CANAKEY_VALUEDB", tableCANAKEY.VALUEDBColumn)
                Columns.Add(_CANAKEY_VALUEDBColumn)
                _CANAKEY_VALUEFICColumn = New ModelColumn(Of String, String)("CANAKEY_VALUEFIC", tableCANAKEY.VALUEFICColumn)
                Columns.Add(_CANAKEY_VALUEFICColumn)
                _CANAKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CANAKEY_VALUEINFOCONDPARAM", tableCANAKEY.VALUEINFOCONDPARAMColumn)
                Columns.Add(_CANAKEY_VALUEINFOCONDPARAMColumn)
                _CANAKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("CANAKEY_VALUEQMODE", tableCANAKEY.VALUEQMODEColumn)
                Columns.Add(_CANAKEY_VALUEQMODEColumn)
                ' CUBEKEY's five columns, wrapped the same way as CANAKEY's.
                _CUBEKEY_VALUEColumn = New ModelColumn(Of String, String)("CUBEKEY_VALUE", tableCUBEKEY.VALUEColumn)
                Columns.Add(_CUBEKEY_VALUEColumn)
                _CUBEKEY_VALUEDBColumn = New ModelColumn(Of String, String)("CUBEKEY_VALUEDB", tableCUBEKEY.VALUEDBColumn)
                Columns.Add(_CUBEKEY_VALUEDBColumn)
                _CUBEKEY_VALUEFICColumn = New ModelColumn(Of String, String)("CUBEKEY_VALUEFIC", tableCUBEKEY.VALUEFICColumn)
                Columns.Add(_CUBEKEY_VALUEFICColumn)
                _CUBEKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CUBEKEY_VALUEINFOCONDPARAM", tableCUBEKEY.VALUEINFOCONDPARAMColumn)
                Columns.Add(_CUBEKEY_VALUEINFOCONDPARAMColumn)
                _CUBEKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("CUBEKEY_VALUEQMODE", tableCUBEKEY.VALUEQMODEColumn)
                Columns.Add(_CUBEKEY_VALUEQMODEColumn)
                ' RECOID's five columns follow.
                _RECOID_VALUEColumn = New ModelColumn(Of String, String)("RECOID_VALUE", tableRECOID.VALUEColumn)
                Columns.Add(_RECOID_VALUEColumn)
                _RECOID_VALUEDBColumn = New ModelColumn(Of String, String)("RECOID_VALUEDB", tableRECOID.VALUEDBColumn)
                Columns.Add(_RECOID_VALUEDBColumn)
                _RECOID_VALUEFICColumn = New ModelColumn(Of String, String)("RECOID_VALUEFIC", tableRECOID.VALUEFICColumn)
                Columns.Add(_RECOID_VALUEFICColumn)
                _RECOID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RECOID_VALUEINFOCONDPARAM", tableRECOID.VALUEINFOCONDPARAMColumn)
                Columns.Add(_RECOID_VALUEINFOCONDPARAMColumn)
                _RECOID_VALUEQMODEColumn = New ModelColumn(Of String, String)("RECOID_VALUEQMODE", tableRECOID.VALUEQMODEColumn)
                Columns.Add(_RECOID_VALUEQMODEColumn)
                ' STPJKEY's five columns come last and complete the 22 columns.
                _STPJKEY_VALUEColumn = New ModelColumn(Of String, String)("STPJKEY_VALUE", tableSTPJKEY.VALUEColumn)
                Columns.Add(_STPJKEY_VALUEColumn)
                _STPJKEY_VALUEDBColumn = New ModelColumn(Of String, String)("STPJKEY_VALUEDB", tableSTPJKEY.VALUEDBColumn)
                Columns.Add(_STPJKEY_VALUEDBColumn)
                _STPJKEY_VALUEFICColumn = New ModelColumn(Of String, String)("STPJKEY_VALUEFIC", tableSTPJKEY.VALUEFICColumn)
                Columns.Add(_STPJKEY_VALUEFICColumn)
                _STPJKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STPJKEY_VALUEINFOCONDPARAM", tableSTPJKEY.VALUEINFOCONDPARAMColumn)
                Columns.Add(_STPJKEY_VALUEINFOCONDPARAMColumn)
                _STPJKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("STPJKEY_VALUEQMODE", tableSTPJKEY.VALUEQMODEColumn)
                Columns.Add(_STPJKEY_VALUEQMODEColumn)
            End Sub

            ''' <summary>
            ''' Read-only accessors for the projected columns. RQELRowView uses them to reach the
            ''' column behind each property. They return Nothing until CreateColumns has run.
            ''' </summary>
            Public ReadOnly Property RQEL_BEZEICHNUNGColumn As ModelColumn(Of String, String)
                Get
                    Return _RQEL_BEZEICHNUNGColumn
                End Get
            End Property
            Public ReadOnly Property RQEL_PKEYColumn As ModelColumn(Of String, String)
                Get
                    Return _RQEL_PKEYColumn
                End Get
            End Property
            ''' <summary>
            ''' Accessors for CANAKEY's projected columns.
            ''' </summary>
            Public ReadOnly Property CANAKEY_VALUEColumn As ModelColumn(Of String, String)
                Get
                    Return _CANAKEY_VALUEColumn
                End Get
            End Property
            Public ReadOnly Property CANAKEY_VALUEDBColumn As ModelColumn(Of String, String)
                Get
                    Return _CANAKEY_VALUEDBColumn
                End Get
            End Property
            Public ReadOnly Property CANAKEY_VALUEFICColumn As ModelColumn(Of String, String)
                Get
                    Return _CANAKEY_VALUEFICColumn
                End Get
            End Property
            Public ReadOnly Property CANAKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
                Get
                    Return _CANAKEY_VALUEINFOCONDPARAMColumn
                End Get
            End Property
            Public ReadOnly Property CANAKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
                Get
                    Return _CANAKEY_VALUEQMODEColumn
                End Get
            End Property
            ''' <summary>
            ''' Accessors for CUBEKEY's projected columns.
            ''' </summary>
            Public ReadOnly Property CUBEKEY_VALUEColumn As ModelColumn(Of String, String)
                Get
                    Return _CUBEKEY_VALUEColumn
                End Get
            End Property
            Public ReadOnly Property CUBEKEY_VALUEDBColumn As ModelColumn(Of String, String)
                Get
                    Return _CUBEKEY_VALUEDBColumn
                End Get
            End Property
            Public ReadOnly Property CUBEKEY_VALUEFICColumn As ModelColumn(Of String, String)
                Get
                    Return _CUBEKEY_VALUEFICColumn
                End Get
            End Property
            Public ReadOnly Property CUBEKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
                Get
                    Return _CUBEKEY_VALUEINFOCONDPARAMColumn
                End Get
            End Property
            Public ReadOnly Property CUBEKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
                Get
                    Return _CUBEKEY_VALUEQMODEColumn
                End Get
            End Property
            ''' <summary>
            ''' Accessors for RECOID's projected columns.
            ''' </summary>
            Public ReadOnly Property RECOID_VALUEColumn As ModelColumn(Of String, String)
                Get
                    Return _RECOID_VALUEColumn
                End Get
            End Property
            Public ReadOnly Property RECOID_VALUEDBColumn As ModelColumn(Of String, String)
                Get
                    Return _RECOID_VALUEDBColumn
                End Get
            End Property
            Public ReadOnly Property RECOID_VALUEFICColumn As ModelColumn(Of String, String)
                Get
                    Return _RECOID_VALUEFICColumn
                End Get
            End Property
            Public ReadOnly Property RECOID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
                Get
                    Return _RECOID_VALUEINFOCONDPARAMColumn
                End Get
            End Property
            Public ReadOnly Property RECOID_VALUEQMODEColumn As ModelColumn(Of String, String)
                Get
                    Return _RECOID_VALUEQMODEColumn
                End Get
            End Property
            ''' <summary>
            ''' Accessors for STPJKEY's projected columns.
            ''' </summary>
            Public ReadOnly Property STPJKEY_VALUEColumn As ModelColumn(Of String, String)
                Get
                    Return _STPJKEY_VALUEColumn
                End Get
            End Property
            Public ReadOnly Property STPJKEY_VALUEDBColumn As ModelColumn(Of String, String)
                Get
                    Return _STPJKEY_VALUEDBColumn
                End Get
            End Property
            Public ReadOnly Property STPJKEY_VALUEFICColumn As ModelColumn(Of String, String)
                Get
                    Return _STPJKEY_VALUEFICColumn
                End Get
            End Property
            Public ReadOnly Property STPJKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
                Get
                    Return _STPJKEY_VALUEINFOCONDPARAMColumn
                End Get
            End Property
            Public ReadOnly Property STPJKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
                Get
                    Return _STPJKEY_VALUEQMODEColumn
                End Get
            End Property

            ''' <summary>
            ''' Wraps a head-table row in an RQELRowView tied to this view. DirectCast requires the
            ''' inner row to be an RQELRow and throws InvalidCastException otherwise.
            ''' </summary>
            Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
                Return New RQELView.RQELRowView(Me, DirectCast(innerRow, RQELView.RQELTable.RQELRow))
            End Function

            ''' <summary>
            ''' Matches the class that NewRow returns.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(RQELView.RQELRowView)
                End Get
            End Property

            Partial Public Class RQELRowView
                Inherits ModelRowView

                ''' <summary>
                ''' Each property reads and writes through the projected column held by the owning
                ''' view, found by casting _container to RQELView. DisplayName sets the label that
                ''' System.ComponentModel consumers show instead of the property name.
                ''' </summary>
                <DisplayName("BEZEICHNUNG")>
                Public Property RQEL_BEZEICHNUNG As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).RQEL_BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).RQEL_BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The head key is shown as PKEY, while the property name keeps the RQEL_ prefix of
                ''' its view column.
                ''' </summary>
                <DisplayName("PKEY")>
                Public Property RQEL_PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).RQEL_PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).RQEL_PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is labelled CANAKEY_DESC and VALUEDB is labelled CANAKEY. This is the same
                ''' pairing as RQELRow, where CANAKEY reads VALUEDB and CANAKEY_DESC reads VALUE.
                ''' </summary>
                <DisplayName("CANAKEY_DESC")>
                Public Property CANAKEY_VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).CANAKEY_VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).CANAKEY_VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Display name CANAKEY for the VALUEDB column, which RQELRow's CANAKEY setter
                ''' writes.
                ''' </summary>
                <DisplayName("CANAKEY")>
                Public Property CANAKEY_VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).CANAKEY_VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).CANAKEY_VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The remaining three CANAKEY columns keep their view column names as display
                ''' names.
                ''' </summary>
                <DisplayName("CANAKEY_VALUEFIC")>
                Public Property CANAKEY_VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).CANAKEY_VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).CANAKEY_VALUEFICColumn, value)
                    End Set
                End Property

                <DisplayName("CANAKEY_VALUEINFOCONDPARAM")>
                Public Property CANAKEY_VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).CANAKEY_VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).CANAKEY_VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                <DisplayName("CANAKEY_VALUEQMODE")>
                Public Property CANAKEY_VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).CANAKEY_VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).CANAKEY_VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same labelling for CUBEKEY: VALUE is shown as CUBEKEY_DESC.
                ''' </summary>
                <DisplayName("CUBEKEY_DESC")>
                Public Property CUBEKEY_VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).CUBEKEY_VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).CUBEKEY_VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is shown as CUBEKEY.
                ''' </summary>
                <DisplayName("CUBEKEY")>
                Public Property CUBEKEY_VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).CUBEKEY_VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).CUBEKEY_VALUEDBColumn, value)
                    End Set
                End Property

                <DisplayName("CUBEKEY_VALUEFIC")>
                Public Property CUBEKEY_VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).CUBEKEY_VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).CUBEKEY_VALUEFICColumn, value)
                    End Set
                End Property

                <DisplayName("CUBEKEY_VALUEINFOCONDPARAM")>
                Public Property CUBEKEY_VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).CUBEKEY_VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).CUBEKEY_VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                <DisplayName("CUBEKEY_VALUEQMODE")>
                Public Property CUBEKEY_VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).CUBEKEY_VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).CUBEKEY_VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same labelling for RECOID: VALUE is shown as RECOID_DESC.
                ''' </summary>
                <DisplayName("RECOID_DESC")>
                Public Property RECOID_VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).RECOID_VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).RECOID_VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is shown as RECOID.
                ''' </summary>
                <DisplayName("RECOID")>
                Public Property RECOID_VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).RECOID_VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).RECOID_VALUEDBColumn, value)
                    End Set
                End Property

                <DisplayName("RECOID_VALUEFIC")>
                Public Property RECOID_VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).RECOID_VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).RECOID_VALUEFICColumn, value)
                    End Set
                End Property

                <DisplayName("RECOID_VALUEINFOCONDPARAM")>
                Public Property RECOID_VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).RECOID_VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).RECOID_VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                <DisplayName("RECOID_VALUEQMODE")>
                Public Property RECOID_VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).RECOID_VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).RECOID_VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same labelling for STPJKEY: VALUE is shown as STPJKEY_DESC.
                ''' </summary>
                <DisplayName("STPJKEY_DESC")>
                Public Property STPJKEY_VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).STPJKEY_VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).STPJKEY_VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is shown as STPJKEY.
                ''' </summary>
                <DisplayName("STPJKEY")>
                Public Property STPJKEY_VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).STPJKEY_VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).STPJKEY_VALUEDBColumn, value)
                    End Set
                End Property

                <DisplayName("STPJKEY_VALUEFIC")>
                Public Property STPJKEY_VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).STPJKEY_VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).STPJKEY_VALUEFICColumn, value)
                    End Set
                End Property

                <DisplayName("STPJKEY_VALUEINFOCONDPARAM")>
                Public Property STPJKEY_VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).STPJKEY_VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).STPJKEY_VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last projected property. Like the other VALUEQMODE properties, it is typed
                ''' String.
                ''' </summary>
                <DisplayName("STPJKEY_VALUEQMODE")>
                Public Property STPJKEY_VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, RQELView).STPJKEY_VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, RQELView).STPJKEY_VALUEQMODEColumn, value)
                    End Set
                End Property
            End Class
        End Class
#End Region

End Namespace
