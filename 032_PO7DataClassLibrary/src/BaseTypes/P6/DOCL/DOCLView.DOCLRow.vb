' Defines the DOCL data table, its typed row, and how a DOCL row reaches its child rows. DOCLTable
' adds its columns, builds six child tables with itself as parent, and creates DOCLRow instances
' whose primary key starts as a shared placeholder. DOCLRow exposes every column as a typed
' property that reads and writes through the owning table's column objects. It reaches child rows
' by looking up the child table's REFPKEY index with its own PKEY. Single-value children are
' created and added on first read, while DOCLST01 rows are created only when the indexer is asked
' to ensure them. CASCPKEYTable is one such child table, a cascading table whose new rows take
' their RowIdentifier as primary key.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6
Imports PO7DataClassLibrary.BaseTypes.P6.DateTimeProvider


Imports ObroFen.Common.CommonFunctions
Namespace BaseTypes.P6.DOCL
Partial Public Class DOCLView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class DOCLTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Adds the DOCL columns to Columns in this fixed sequence. A column field that is never
        ''' added here is not part of Columns. A new column therefore needs a field, a call here and
        ''' a matching property in DOCLRow.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(DATUMÄN1Column)
            Columns.Add(USERÄN1Column)
            Columns.Add(DATUMÄN2Column)
            Columns.Add(USERÄN2Column)
            Columns.Add(DATUMÄN3Column)
            Columns.Add(USERÄN3Column)
            Columns.Add(DATUMZUColumn)
            Columns.Add(USERZUColumn)
            Columns.Add(NAMEColumn)
            Columns.Add(DESCRIPTIONColumn)
            Columns.Add(MODELColumn)
            Columns.Add(SCHEMAColumn)
            Columns.Add(CLASSColumn)
            Columns.Add(ISTRAINEDColumn)
            Columns.Add(STATUSColumn)
            Columns.Add(CNTXORFREEColumn)
            Columns.Add(FREEDESCColumn)
            Columns.Add(CUTMETHODColumn)
            Columns.Add(CUTNGRAMLENGTHColumn)
            Columns.Add(PAGESColumn)
            Columns.Add(USBABSCUTColumn)
            Columns.Add(USBRELCUTColumn)
            Columns.Add(ABSBOTTOMColumn)
            Columns.Add(ABSTOPColumn)
            Columns.Add(RELBOTTOMColumn)
            Columns.Add(RELTOPColumn)
            Columns.Add(REFTRAITVZDFIDColumn)

        End Sub

        ''' <summary>
        ''' Each child table is constructed with this table as its parent, and the local variables
        ''' are not kept. DOCLRow later finds these tables by the names DOCLST01, CASCPKEY,
        ''' REFCONTEXT, REFTRAIT, USERDATAENIDBER and USERDATZUIDBER through
        ''' GetSafeChildTableProperties. A child table added here needs a name that matches the
        ''' string used in its DOCLRow accessor.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Create child tables
            Dim x_DOCLST01 = New DOCLST01View.DOCLST01Table(Me)
            Dim x_CASCPKEY = New CASCPKEYTable(Me)
            Dim x_REFCONTEXT = New REFCONTEXTTable(Me)
            Dim x_REFTRAIT = New REFTRAITTable(Me)
            Dim x_USERDATAENIDBER = New DOCLView.USERDATAENIDBERTable(Me)
            Dim x_USERDATZUIDBER = New DOCLView.USERDATZUIDBERTable(Me)

        End Sub

        ''' <summary>
        ''' Both parameters are ignored. Every call wraps this table in a new DOCLView, whatever
        ''' relation or parent row is passed.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New DOCLView(Me)
        End Function

        ''' <summary>
        ''' Every new DOCL row gets the shared ModelTable.initialPrimaryKeyValue as its key, not a
        ''' unique one. Child rows created through DOCLRow before PKEY is replaced copy that
        ''' placeholder into their REFPKEY. They are then no longer found once PKEY changes.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Builds a DOCLRow bound to this table and passes it through InitRow, so the placeholder
        ''' key is already set on return.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New DOCLRow(Me))
        End Function
        ''' <summary>
        ''' Reports DOCLRow as the row class, the same type NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(DOCLRow)
            End Get
        End Property


        ''' <summary>
        ''' DOCL is a DATA table, whereas its CASCPKEY child reports CASCADING.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DATA
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to DOCLTable to reach its column object, then reads or
        ''' writes through the generic Get/Set of ModelRow. A row whose container is not a DOCLTable
        ''' fails that cast on its first property access. The properties up to REFTRAITVZDFID map
        ''' one-to-one onto the columns added in AddColumns.
        ''' </summary>
        Public Class DOCLRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As DOCLTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY is the value every child accessor below uses, both to look up child rows by
            ''' REFPKEY and to stamp REFPKEY on the child rows it creates. Changing PKEY after
            ''' children exist leaves those children under the old value. The next accessor read
            ''' then creates a fresh child row instead of returning the old one.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).PKEYColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The date columns here and in DATUMÄN2, DATUMÄN3 and DATUMZU are typed as DateTime.
            ''' Each is paired in column order with a String user column that follows it.
            ''' </summary>
            Public Property DATUMÄN1 As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(_container, DOCLTable).DATUMÄN1Column)
                End Get
                Set(value As DateTime)
                    Me.Set(Of DateTime)(CType(_container, DOCLTable).DATUMÄN1Column, value)
                End Set
            End Property


            Public Property USERÄN1 As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).USERÄN1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).USERÄN1Column, value)
                End Set
            End Property


            Public Property DATUMÄN2 As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(_container, DOCLTable).DATUMÄN2Column)
                End Get
                Set(value As DateTime)
                    Me.Set(Of DateTime)(CType(_container, DOCLTable).DATUMÄN2Column, value)
                End Set
            End Property


            Public Property USERÄN2 As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).USERÄN2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).USERÄN2Column, value)
                End Set
            End Property


            Public Property DATUMÄN3 As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(_container, DOCLTable).DATUMÄN3Column)
                End Get
                Set(value As DateTime)
                    Me.Set(Of DateTime)(CType(_container, DOCLTable).DATUMÄN3Column, value)
                End Set
            End Property


            Public Property USERÄN3 As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).USERÄN3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).USERÄN3Column, value)
                End Set
            End Property


            Public Property DATUMZU As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(_container, DOCLTable).DATUMZUColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(Of DateTime)(CType(_container, DOCLTable).DATUMZUColumn, value)
                End Set
            End Property


            Public Property USERZU As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).USERZUColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).USERZUColumn, value)
                End Set
            End Property


            Public Property NAME As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).NAMEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).NAMEColumn, value)
                End Set
            End Property


            Public Property DESCRIPTION As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).DESCRIPTIONColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).DESCRIPTIONColumn, value)
                End Set
            End Property


            Public Property MODEL As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).MODELColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).MODELColumn, value)
                End Set
            End Property


            Public Property SCHEMA As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).SCHEMAColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).SCHEMAColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The brackets are needed because Class is a Visual Basic keyword. The property still
            ''' maps to CLASSColumn.
            ''' </summary>
            Public Property [CLASS] As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).CLASSColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).CLASSColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' ISTRAINED, CNTXORFREE, CUTNGRAMLENGTH, USBABSCUT, USBRELCUT, ABSBOTTOM and ABSTOP
            ''' are stored as Integer. Only RELBOTTOM and RELTOP use Decimal.
            ''' </summary>
            Public Property ISTRAINED As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, DOCLTable).ISTRAINEDColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, DOCLTable).ISTRAINEDColumn, value)
                End Set
            End Property


            Public Property STATUS As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).STATUSColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).STATUSColumn, value)
                End Set
            End Property


            Public Property CNTXORFREE As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, DOCLTable).CNTXORFREEColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, DOCLTable).CNTXORFREEColumn, value)
                End Set
            End Property


            Public Property FREEDESC As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).FREEDESCColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).FREEDESCColumn, value)
                End Set
            End Property


            Public Property CUTMETHOD As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).CUTMETHODColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).CUTMETHODColumn, value)
                End Set
            End Property


            Public Property CUTNGRAMLENGTH As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, DOCLTable).CUTNGRAMLENGTHColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, DOCLTable).CUTNGRAMLENGTHColumn, value)
                End Set
            End Property


            Public Property PAGES As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).PAGESColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).PAGESColumn, value)
                End Set
            End Property


            Public Property USBABSCUT As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, DOCLTable).USBABSCUTColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, DOCLTable).USBABSCUTColumn, value)
                End Set
            End Property


            Public Property USBRELCUT As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, DOCLTable).USBRELCUTColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, DOCLTable).USBRELCUTColumn, value)
                End Set
            End Property


            Public Property ABSBOTTOM As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, DOCLTable).ABSBOTTOMColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, DOCLTable).ABSBOTTOMColumn, value)
                End Set
            End Property


            Public Property ABSTOP As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, DOCLTable).ABSTOPColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, DOCLTable).ABSTOPColumn, value)
                End Set
            End Property


            Public Property RELBOTTOM As Decimal
                Get
                    Return Me.Get(Of Decimal)(CType(_container, DOCLTable).RELBOTTOMColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(CType(_container, DOCLTable).RELBOTTOMColumn, value)
                End Set
            End Property


            Public Property RELTOP As Decimal
                Get
                    Return Me.Get(Of Decimal)(CType(_container, DOCLTable).RELTOPColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(CType(_container, DOCLTable).RELTOPColumn, value)
                End Set
            End Property


            Public Property REFTRAITVZDFID As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOCLTable).REFTRAITVZDFIDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOCLTable).REFTRAITVZDFIDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the DOCLST01 child at position rowIndex among rows whose REFPKEY equals this
            ''' PKEY. If the row does not exist and ensureRow is False, it returns Nothing. If
            ''' ensureRow is True, it appends rows with a new 32-digit GUID key, REFPKEY set to PKEY
            ''' and IDX set to the current count, until the row exists, and returns the last one.
            ''' Example: with 2 existing rows and rowIndex 4, it creates rows with IDX 2, 3 and 4,
            ''' then returns the IDX 4 row.
            ''' </summary>
            Default Public ReadOnly Property DOCLST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DOCLST01View.DOCLST01Table.DOCLST01Row
                Get
                    Dim table = CType(GetSafeChildTableProperties("DOCLST01"), DOCLST01View.DOCLST01Table)
                    Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count > rowIndex) Then
                        Return CType(rows(rowIndex), DOCLST01View.DOCLST01Table.DOCLST01Row)
                    ElseIf ensureRow Then
                        Dim row As DOCLST01View.DOCLST01Table.DOCLST01Row
                        ' The loop re-reads rows.Count from the collection fetched before it, so
                        ' it ends only because that collection grows as AddRow adds each new row.
                        Do
                            row = CType(table.NewRow, DOCLST01View.DOCLST01Table.DOCLST01Row)
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = rows.Count
                            table.AddRow(row)
                        Loop While (rows.Count <= rowIndex)
                        Return row
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Uses the same REFPKEY index lookup as the indexer, typed as DOCLST01 rows, but never
            ''' creates rows.
            ''' </summary>
            Public ReadOnly Property DOCLST01_Rows() As IEnumerable(Of DOCLST01View.DOCLST01Table.DOCLST01Row)
                Get
                    Dim table = CType(GetSafeChildTableProperties("DOCLST01"), DOCLST01View.DOCLST01Table)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of DOCLST01View.DOCLST01Table.DOCLST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' Returns the first CASCPKEY child whose REFPKEY equals PKEY. Any further matches are
            ''' ignored. When there is none, it creates one with a new GUID key and adds it to the
            ''' child table. Merely reading this property, including through CASCPKEY or
            ''' CASCPKEY_DESC, can therefore add a row.
            ''' </summary>
            Public ReadOnly Property CASCPKEY_Row As CASCPKEYTable.CASCPKEYRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("CASCPKEY"), CASCPKEYTable)
                    Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count <> 0) Then
                        Return CType(rows(0), CASCPKEYTable.CASCPKEYRow)
                    Else
                        Dim row = CType(table.NewRow, CASCPKEYTable.CASCPKEYRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = Me.PKEY
                        table.AddRow(row)
                        Return row
                    End If
                End Get
            End Property
            ''' <summary>
            ''' The getter returns VALUEDB from the single CASCPKEY child row. The setter writes
            ''' only when Compare.String reports a difference, so assigning an equal value leaves
            ''' the row untouched. It copies the same value into VALUE, so CASCPKEY_DESC returns it
            ''' as well.
            ''' </summary>
            Public Property CASCPKEY As String
                Get
                    Return CASCPKEY_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row = CASCPKEY_Row
                    If Not Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE rather than VALUEDB. The two differ only when VALUE has been set other
            ''' than through the CASCPKEY setter.
            ''' </summary>
            Public ReadOnly Property CASCPKEY_DESC As String
                Get
                    Return CASCPKEY_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create rule as CASCPKEY_Row, applied to the REFCONTEXT child table.
            ''' Reading it adds a row when no child with this PKEY exists yet.
            ''' </summary>
            Public ReadOnly Property REFCONTEXT_Row As REFCONTEXTTable.REFCONTEXTRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("REFCONTEXT"), REFCONTEXTTable)
                    Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count <> 0) Then
                        Return CType(rows(0), REFCONTEXTTable.REFCONTEXTRow)
                    Else
                        Dim row = CType(table.NewRow, REFCONTEXTTable.REFCONTEXTRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = Me.PKEY
                        table.AddRow(row)
                        Return row
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Besides VALUEDB and VALUE, a changed value clears VALUE1 and VALUE2, so fields tied
            ''' to the previous value do not stay attached to the new one. When the value is
            ''' unchanged, nothing is cleared.
            ''' </summary>
            Public Property REFCONTEXT As String
                Get
                    Return REFCONTEXT_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row = REFCONTEXT_Row
                    If Not Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                        row.VALUE1 = Nothing
                        row.VALUE2 = Nothing
                    End If
                End Set
            End Property
            Public ReadOnly Property REFCONTEXT_DESC As String
                Get
                    Return REFCONTEXT_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create rule as CASCPKEY_Row, applied to the REFTRAIT child table keyed
            ''' by this row's PKEY.
            ''' </summary>
            Public ReadOnly Property REFTRAIT_Row As REFTRAITTable.REFTRAITRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("REFTRAIT"), REFTRAITTable)
                    Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count <> 0) Then
                        Return CType(rows(0), REFTRAITTable.REFTRAITRow)
                    Else
                        Dim row = CType(table.NewRow, REFTRAITTable.REFTRAITRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = Me.PKEY
                        table.AddRow(row)
                        Return row
                    End If
                End Get
            End Property
            ''' <summary>
            ''' A changed value sets VALUEDB and VALUE and clears every field from VALUE1 through
            ''' VALUE23 on the REFTRAIT row. A new VALUE field on that row would need a matching
            ''' clear here to keep the same behaviour.
            ''' </summary>
            Public Property REFTRAIT As String
                Get
                    Return REFTRAIT_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row = REFTRAIT_Row
                    If Not Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                        row.VALUE1 = Nothing
                        row.VALUE2 = Nothing
                        row.VALUE3 = Nothing
                        row.VALUE4 = Nothing
                        row.VALUE5 = Nothing
                        row.VALUE6 = Nothing
                        row.VALUE7 = Nothing
                        row.VALUE8 = Nothing
                        row.VALUE9 = Nothing
                        row.VALUE10 = Nothing
                        row.VALUE11 = Nothing
                        row.VALUE12 = Nothing
                        row.VALUE13 = Nothing
                        row.VALUE14 = Nothing
                        row.VALUE15 = Nothing
                        row.VALUE16 = Nothing
                        row.VALUE17 = Nothing
                        row.VALUE18 = Nothing
                        row.VALUE19 = Nothing
                        row.VALUE20 = Nothing
                        row.VALUE21 = Nothing
                        row.VALUE22 = Nothing
                        row.VALUE23 = Nothing
                    End If
                End Set
            End Property
            Public ReadOnly Property REFTRAIT_DESC As String
                Get
                    Return REFTRAIT_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same find-or-create rule as CASCPKEY_Row, applied to the USERDATAENIDBER child
            ''' table.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count <> 0) Then
                        Return CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        Dim row = CType(table.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = Me.PKEY
                        table.AddRow(row)
                        Return row
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Stored in the VALUEDB of the USERDATAENIDBER child row rather than in a DOCL column.
            ''' The setter uses the same compare-then-write rule, keeping VALUE equal to the new
            ''' value.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row = USERDATAENIDBER_Row
                    If Not Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the USERDATAENIDBER row, which the setter keeps equal to VALUEDB.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same find-or-create rule as CASCPKEY_Row, applied to the USERDATZUIDBER child table.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                    If (rows.Count <> 0) Then
                        Return CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        Dim row = CType(table.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                        row.PKEY = System.Guid.NewGuid.ToString("N")
                        row.REFPKEY = Me.PKEY
                        table.AddRow(row)
                        Return row
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Stored in the VALUEDB of the USERDATZUIDBER child row. Writes happen only when
            ''' Compare.String reports a difference, and VALUE is kept equal to the new value.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim row = USERDATZUIDBER_Row
                    If Not Compare.String(row.VALUEDB, value) Then
                        row.VALUEDB = value
                        row.VALUE = value
                    End If
                End Set
            End Property
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property
        End Class
    End Class

    Partial Public Class CASCPKEYTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' All eight column fields are ReadOnly, so they can be assigned only in the constructors.
        ''' Each constructor must assign all of them before calling AddColumns.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Protected parameterless constructor used by Clone, which builds the same columns without
        ''' a parent table. Its column setup must stay identical to the parented constructor, or a
        ''' clone would not match its source table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CASCPKEY")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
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
        ''' Called from DOCLTable.CreateChildTables, passing the table name CASCPKEY together with
        ''' the DOCL parent. The column setup here mirrors the parameterless constructor line for
        ''' line.
        ''' </summary>
        Public Sub New(parentTable As DOCLTable)
            MyBase.New("CASCPKEY", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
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
        ''' Creates a parentless table through the protected constructor and hands it to InitClone,
        ''' which fills it from this table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New CASCPKEYTable)
        End Function

        ''' <summary>
        ''' Adds the eight columns in this sequence. PKEY is the column flagged IsPKey, and REFPKEY
        ''' is the column DOCLRow uses to find a DOCL row's child.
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
        ''' Unlike DOCLTable, which uses a shared placeholder, a new CASCPKEY row takes its own
        ''' RowIdentifier as primary key. DOCLRow.CASCPKEY_Row then overwrites PKEY with a new GUID
        ''' before adding the row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New CASCPKEYRow(Me))
        End Function
        ''' <summary>
        ''' Reports CASCPKEYRow as the row class, the same type NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(CASCPKEYRow)
            End Get
        End Property


        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' CASCADING sets this table apart from the DATA kind of its DOCL parent.
                Return PatConstants.enumTableKind.CASCADING
            End Get
        End Property

        Partial Public Class CASCPKEYRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As CASCPKEYTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Reads and writes PKEYColumn of the owning CASCPKEYTable through the same
            ''' cast-then-Get/Set pattern as DOCLRow. DOCLRow sets it to a 32-digit hexadecimal GUID
            ''' string when it creates the row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, CASCPKEYTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, CASCPKEYTable).PKEYColumn, value)
                End Set
            End Property


        End Class
    End Class

End Class
End Namespace
