' Gives typed access to one DOVE row: scalar properties read and write columns of the owning
' DOVETable, and child-table properties find the rows of other tables that point back to this row.
' Each child lookup fetches the named child table, asks its REFPKEY index for the rows whose
' REFPKEY equals this row's PKEY, and returns one of them by position. When the caller asks for
' it, the lookup instead appends new linked rows until that position exists. The BV_BDMERKIDBER
' child also has lookups keyed by REFPKEY plus IDDB, and BDMERKId and BDMERKEl wrap them as plain
' string accessors. Getters pass ensureRow False and never add rows, while setters pass True and
' may create several rows in one call.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE
Partial Public Class DOVEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class DOVETable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class DOVERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Every scalar property follows one pattern: it casts the row's _container to
            ''' DOVETable to reach that table's column object, then reads or writes through the
            ''' inherited Get/Set, using the property's own type as the type argument. If _container
            ''' holds an object of an unrelated type, CType throws InvalidCastException before any
            ''' column is touched.
            ''' </summary>
            Public Property PROCESSINGCODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOVEView.DOVETable).PROCESSINGCODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOVEView.DOVETable).PROCESSINGCODEColumn, value)
                End Set
            End Property

            Public Property ORIGINALFILENAME As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOVEView.DOVETable).ORIGINALFILENAMEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOVEView.DOVETable).ORIGINALFILENAMEColumn, value)
                End Set
            End Property

            Public Property MASKBEZ As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOVEView.DOVETable).MASKBEZColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOVEView.DOVETable).MASKBEZColumn, value)
                End Set
            End Property

            Public Property EMAILCC As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOVEView.DOVETable).EMAILCCColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOVEView.DOVETable).EMAILCCColumn, value)
                End Set
            End Property

            Public Property EMAILBCC As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOVEView.DOVETable).EMAILBCCColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOVEView.DOVETable).EMAILBCCColumn, value)
                End Set
            End Property

            Public Property MAPSKZ As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOVEView.DOVETable).MAPSKZColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOVEView.DOVETable).MAPSKZColumn, value)
                End Set
            End Property

            Public Property MAPID As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOVEView.DOVETable).MAPIDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOVEView.DOVETable).MAPIDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The DateTime columns use the same Get/Set pattern with System.DateTime as the type
            ''' argument. Whatever an unset column yields is decided inside Get, not in this
            ''' accessor.
            ''' </summary>
            Public Property MAPSENDDAT As System.DateTime
                Get
                    Return Me.Get(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPSENDDATColumn)
                End Get
                Set(value As System.DateTime)
                    Me.Set(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPSENDDATColumn, value)
                End Set
            End Property

            Public Property MAPSENDERL As System.DateTime
                Get
                    Return Me.Get(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPSENDERLColumn)
                End Get
                Set(value As System.DateTime)
                    Me.Set(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPSENDERLColumn, value)
                End Set
            End Property

            Public Property MAPEMPFDAT As System.DateTime
                Get
                    Return Me.Get(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPEMPFDATColumn)
                End Get
                Set(value As System.DateTime)
                    Me.Set(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPEMPFDATColumn, value)
                End Set
            End Property

            Public Property MAPZRKDAT As System.DateTime
                Get
                    Return Me.Get(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPZRKDATColumn)
                End Get
                Set(value As System.DateTime)
                    Me.Set(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPZRKDATColumn, value)
                End Set
            End Property

            Public Property MAPSTAPBEZ As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOVEView.DOVETable).MAPSTAPBEZColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOVEView.DOVETable).MAPSTAPBEZColumn, value)
                End Set
            End Property

            Public Property MAPFREIDAT As System.DateTime
                Get
                    Return Me.Get(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPFREIDATColumn)
                End Get
                Set(value As System.DateTime)
                    Me.Set(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPFREIDATColumn, value)
                End Set
            End Property

            Public Property MAPABZDAT As System.DateTime
                Get
                    Return Me.Get(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPABZDATColumn)
                End Get
                Set(value As System.DateTime)
                    Me.Set(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPABZDATColumn, value)
                End Set
            End Property

            Public Property MAPGESDAT As System.DateTime
                Get
                    Return Me.Get(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPGESDATColumn)
                End Get
                Set(value As System.DateTime)
                    Me.Set(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPGESDATColumn, value)
                End Set
            End Property

            Public Property MAPKOMM As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOVEView.DOVETable).MAPKOMMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOVEView.DOVETable).MAPKOMMColumn, value)
                End Set
            End Property

            Public Property MAPHIST As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOVEView.DOVETable).MAPHISTColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOVEView.DOVETable).MAPHISTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' MAPHISTANZ is the only Integer column here, and it goes through Get(Of Integer) and
            ''' Set(Of Integer) in the same way.
            ''' </summary>
            Public Property MAPHISTANZ As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, DOVEView.DOVETable).MAPHISTANZColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, DOVEView.DOVETable).MAPHISTANZColumn, value)
                End Set
            End Property

            Public Property MAPZRKDATBIS As System.DateTime
                Get
                    Return Me.Get(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPZRKDATBISColumn)
                End Get
                Set(value As System.DateTime)
                    Me.Set(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPZRKDATBISColumn, value)
                End Set
            End Property

            Public Property MAPCLOSEDAT As System.DateTime
                Get
                    Return Me.Get(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPCLOSEDATColumn)
                End Get
                Set(value As System.DateTime)
                    Me.Set(Of System.DateTime)(CType(_container, DOVEView.DOVETable).MAPCLOSEDATColumn, value)
                End Set
            End Property

            Public Property THREADID As String
                Get
                    Return Me.Get(Of String)(CType(_container, DOVEView.DOVETable).THREADIDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, DOVEView.DOVETable).THREADIDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the Default property, so row(i) on a DOVERow means DOVEST01_Row(i). The
            ''' getter returns the child at position rowIndex among this row's DOVEST01 children.
            ''' When that position is missing and ensureRow is True, it appends linked rows until
            ''' the position exists and returns the last one added. Otherwise it returns Nothing.
            ''' </summary>
            Default Public ReadOnly Property DOVEST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DOVEST01View.DOVEST01Table.DOVEST01Row
                Get
                    Dim row As DOVEST01View.DOVEST01Table.DOVEST01Row
                    ' The string chooses which child table the base class returns, and the CType
                    ' must name the matching table type, or the cast fails at run time.
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST01"), DOVEST01View.DOVEST01Table)
                    ' The collection holds the children whose REFPKEY equals this row's PKEY, in
                    ' the order the index keeps. The fill-up loop below re-reads its Count after
                    ' each AddRow, so it can only end if added rows show up in this same
                    ' collection.
                    Dim collection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    ' Positions are zero-based, so with three children, rowIndex 0 to 2 return
                    ' existing rows and rowIndex 3 falls through.
                    If collection.Count > rowIndex Then
                        row = CType(collection(rowIndex), DOVEST01View.DOVEST01Table.DOVEST01Row)
                    ElseIf ensureRow Then
                        ' This is a Do…Loop While, so at least one row is added. For example, with
                        ' 2 existing children and rowIndex 4, rows with IDX 2, 3 and 4 are
                        ' created, and the row with IDX 4 is returned. The gap rows are left blank
                        ' apart from their keys.
                        Do
                            row = CType(tbl.NewRow, DOVEST01View.DOVEST01Table.DOVEST01Row)
                            ' Each new child gets a fresh GUID in "N" format, which is 32 hex
                            ' digits with no hyphens, as its own key.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY to this row's PKEY before AddRow is what puts the
                            ' new row into the collection counted by the loop condition.
                            row.REFPKEY = Me.PKEY
                            ' IDX takes the Count from before the add, so it equals the row's
                            ' zero-based position among this parent's children.
                            row.IDX = collection.Count
                            tbl.AddRow(row)
                        Loop While collection.Count <= rowIndex
                    Else
                        ' Nothing is returned only when the position is missing and ensureRow is
                        ' False, so read-only callers must check for it.
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Enumerates all DOVEST01 children of this row through the same REFPKEY index lookup
            ''' as DOVEST01_Row, without creating any rows.
            ''' </summary>
            Public ReadOnly Property DOVEST01_Rows As IEnumerable(Of DOVEST01View.DOVEST01Table.DOVEST01Row)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST01"), DOVEST01View.DOVEST01Table)
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DOVEST01View.DOVEST01Table.DOVEST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' Uses the same positional lookup and fill-up as DOVEST01_Row, against the DOVEST02
            ''' child table. It is not the default property, so callers must name it.
            ''' </summary>
            Public ReadOnly Property DOVEST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DOVEST02View.DOVEST02Table.DOVEST02Row
                Get
                    Dim row As DOVEST02View.DOVEST02Table.DOVEST02Row
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST02"), DOVEST02View.DOVEST02Table)
                    ' Only rows whose REFPKEY equals this row's PKEY are counted, so DOVEST02 rows
                    ' belonging to other parents never affect rowIndex.
                    Dim collection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If collection.Count > rowIndex Then
                        row = CType(collection(rowIndex), DOVEST02View.DOVEST02Table.DOVEST02Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow, DOVEST02View.DOVEST02Table.DOVEST02Row)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = collection.Count
                            ' AddRow must come after PKEY, REFPKEY and IDX are set, so that the
                            ' index lookup sees the row and Count grows for the loop test.
                            tbl.AddRow(row)
                        Loop While collection.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Yields every DOVEST02 child of this row, using the same REFPKEY index lookup as
            ''' DOVEST02_Row.
            ''' </summary>
            Public ReadOnly Property DOVEST02_Rows As IEnumerable(Of DOVEST02View.DOVEST02Table.DOVEST02Row)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST02"), DOVEST02View.DOVEST02Table)
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DOVEST02View.DOVEST02Table.DOVEST02Row)()
                End Get
            End Property

            ''' <summary>
            ''' Works like DOVEST01_Row for the DOVEST03 child table: it returns an existing row at
            ''' rowIndex, or creates rows up to it when ensureRow is True, or returns Nothing.
            ''' </summary>
            Public ReadOnly Property DOVEST03_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DOVEST03View.DOVEST03Table.DOVEST03Row
                Get
                    Dim row As DOVEST03View.DOVEST03Table.DOVEST03Row
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST03"), DOVEST03View.DOVEST03Table)
                    Dim collection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If collection.Count > rowIndex Then
                        row = CType(collection(rowIndex), DOVEST03View.DOVEST03Table.DOVEST03Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow, DOVEST03View.DOVEST03Table.DOVEST03Row)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' With no DOVEST03 children yet and rowIndex 0, a single row with IDX
                            ' 0 is created and returned.
                            row.IDX = collection.Count
                            tbl.AddRow(row)
                        Loop While collection.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Lists this row's DOVEST03 children through the REFPKEY index, and adds no rows.
            ''' </summary>
            Public ReadOnly Property DOVEST03_Rows As IEnumerable(Of DOVEST03View.DOVEST03Table.DOVEST03Row)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST03"), DOVEST03View.DOVEST03Table)
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DOVEST03View.DOVEST03Table.DOVEST03Row)()
                End Get
            End Property

            ''' <summary>
            ''' Gives positional access to the DOVEST04 children of this row, with the same optional
            ''' fill-up as the other child accessors.
            ''' </summary>
            Public ReadOnly Property DOVEST04_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DOVEST04View.DOVEST04Table.DOVEST04Row
                Get
                    Dim row As DOVEST04View.DOVEST04Table.DOVEST04Row
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST04"), DOVEST04View.DOVEST04Table)
                    Dim collection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If collection.Count > rowIndex Then
                        row = CType(collection(rowIndex), DOVEST04View.DOVEST04Table.DOVEST04Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow, DOVEST04View.DOVEST04Table.DOVEST04Row)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' IDX follows the collection Count before each add, so rows created in
                            ' one call get consecutive numbers that continue from the existing
                            ' children.
                            row.IDX = collection.Count
                            tbl.AddRow(row)
                        Loop While collection.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Enumerates this row's DOVEST04 children through the REFPKEY index.
            ''' </summary>
            Public ReadOnly Property DOVEST04_Rows As IEnumerable(Of DOVEST04View.DOVEST04Table.DOVEST04Row)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST04"), DOVEST04View.DOVEST04Table)
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DOVEST04View.DOVEST04Table.DOVEST04Row)()
                End Get
            End Property

            ''' <summary>
            ''' Gives positional access to the DOVEST05 children. If rowIndex is past the end and
            ''' ensureRow is True, the missing positions are filled with new linked rows.
            ''' </summary>
            Public ReadOnly Property DOVEST05_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DOVEST05View.DOVEST05Table.DOVEST05Row
                Get
                    Dim row As DOVEST05View.DOVEST05Table.DOVEST05Row
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST05"), DOVEST05View.DOVEST05Table)
                    Dim collection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    ' This read path never changes the table, so a getter call with ensureRow
                    ' False has no side effects.
                    If collection.Count > rowIndex Then
                        row = CType(collection(rowIndex), DOVEST05View.DOVEST05Table.DOVEST05Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow, DOVEST05View.DOVEST05Table.DOVEST05Row)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = collection.Count
                            tbl.AddRow(row)
                        Loop While collection.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the DOVEST05 children of this row through the REFPKEY index.
            ''' </summary>
            Public ReadOnly Property DOVEST05_Rows As IEnumerable(Of DOVEST05View.DOVEST05Table.DOVEST05Row)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST05"), DOVEST05View.DOVEST05Table)
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DOVEST05View.DOVEST05Table.DOVEST05Row)()
                End Get
            End Property

            ''' <summary>
            ''' Gives positional access to the DOVEST06 children of this row, using the same
            ''' lookup-or-append logic as DOVEST01_Row.
            ''' </summary>
            Public ReadOnly Property DOVEST06_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DOVEST06View.DOVEST06Table.DOVEST06Row
                Get
                    Dim row As DOVEST06View.DOVEST06Table.DOVEST06Row
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST06"), DOVEST06View.DOVEST06Table)
                    Dim collection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If collection.Count > rowIndex Then
                        row = CType(collection(rowIndex), DOVEST06View.DOVEST06Table.DOVEST06Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow, DOVEST06View.DOVEST06Table.DOVEST06Row)
                            ' The key is generated per row inside the loop, so every row created
                            ' in a single call gets its own distinct GUID.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = collection.Count
                            tbl.AddRow(row)
                        Loop While collection.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the DOVEST06 children of this row via the REFPKEY index.
            ''' </summary>
            Public ReadOnly Property DOVEST06_Rows As IEnumerable(Of DOVEST06View.DOVEST06Table.DOVEST06Row)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST06"), DOVEST06View.DOVEST06Table)
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DOVEST06View.DOVEST06Table.DOVEST06Row)()
                End Get
            End Property

            ''' <summary>
            ''' Gives positional access to the DOVEST07 children of this row. It returns Nothing for
            ''' a missing position unless ensureRow asks for rows to be created.
            ''' </summary>
            Public ReadOnly Property DOVEST07_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DOVEST07View.DOVEST07Table.DOVEST07Row
                Get
                    Dim row As DOVEST07View.DOVEST07Table.DOVEST07Row
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST07"), DOVEST07View.DOVEST07Table)
                    Dim collection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If collection.Count > rowIndex Then
                        row = CType(collection(rowIndex), DOVEST07View.DOVEST07Table.DOVEST07Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow, DOVEST07View.DOVEST07Table.DOVEST07Row)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = collection.Count
                            ' Adding the row to the table is what makes it appear under this
                            ' parent's key in the REFPKEY index consulted above.
                            tbl.AddRow(row)
                        Loop While collection.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the DOVEST07 children of this row via the REFPKEY index.
            ''' </summary>
            Public ReadOnly Property DOVEST07_Rows As IEnumerable(Of DOVEST07View.DOVEST07Table.DOVEST07Row)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST07"), DOVEST07View.DOVEST07Table)
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DOVEST07View.DOVEST07Table.DOVEST07Row)()
                End Get
            End Property

            ''' <summary>
            ''' Gives positional access to the DOVEST08 children of this row, with the same fill-up
            ''' behaviour.
            ''' </summary>
            Public ReadOnly Property DOVEST08_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DOVEST08View.DOVEST08Table.DOVEST08Row
                Get
                    Dim row As DOVEST08View.DOVEST08Table.DOVEST08Row
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST08"), DOVEST08View.DOVEST08Table)
                    Dim collection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If collection.Count > rowIndex Then
                        row = CType(collection(rowIndex), DOVEST08View.DOVEST08Table.DOVEST08Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow, DOVEST08View.DOVEST08Table.DOVEST08Row)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' For example, with 1 existing child and rowIndex 1, one row with IDX
                            ' 1 is created, and the loop stops because Count becomes 2.
                            row.IDX = collection.Count
                            tbl.AddRow(row)
                        Loop While collection.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the DOVEST08 children of this row via the REFPKEY index.
            ''' </summary>
            Public ReadOnly Property DOVEST08_Rows As IEnumerable(Of DOVEST08View.DOVEST08Table.DOVEST08Row)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST08"), DOVEST08View.DOVEST08Table)
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DOVEST08View.DOVEST08Table.DOVEST08Row)()
                End Get
            End Property

            ''' <summary>
            ''' Gives positional access to the DOVEST09 children of this row, with the same fill-up
            ''' behaviour as the other numbered child accessors.
            ''' </summary>
            Public ReadOnly Property DOVEST09_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DOVEST09View.DOVEST09Table.DOVEST09Row
                Get
                    Dim row As DOVEST09View.DOVEST09Table.DOVEST09Row
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST09"), DOVEST09View.DOVEST09Table)
                    Dim collection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If collection.Count > rowIndex Then
                        row = CType(collection(rowIndex), DOVEST09View.DOVEST09Table.DOVEST09Row)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow, DOVEST09View.DOVEST09Table.DOVEST09Row)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' The IDX assignment assumes existing children already hold IDX 0 to
                            ' Count-1. This code only guarantees that for rows it creates itself.
                            row.IDX = collection.Count
                            tbl.AddRow(row)
                        Loop While collection.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the DOVEST09 children of this row via the REFPKEY index.
            ''' </summary>
            Public ReadOnly Property DOVEST09_Rows As IEnumerable(Of DOVEST09View.DOVEST09Table.DOVEST09Row)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("DOVEST09"), DOVEST09View.DOVEST09Table)
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of DOVEST09View.DOVEST09Table.DOVEST09Row)()
                End Get
            End Property

            ''' <summary>
            ''' Gives positional access to all BV_BDMERKIDBER children, whatever their IDDB. Rows
            ''' this overload creates get no IDDB value. BDMERKId and BDMERKEl(Integer) build on it.
            ''' </summary>
            Public ReadOnly Property BV_BDMERKIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                Get
                    Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
                    ' This overload uses the single-column REFPKEY index, so rowIndex counts
                    ' across every IDDB value of this parent.
                    Dim collection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If collection.Count > rowIndex Then
                        row = CType(collection(rowIndex), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                    ElseIf ensureRow Then
                        Do
                            row = CType(tbl.NewRow, BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            row.IDX = collection.Count
                            tbl.AddRow(row)
                        Loop While collection.Count <= rowIndex
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Overloaded on a String id. It returns the match at position skipRows (counted from
            ''' zero) among this row's children whose IDDB equals id. When ensureRow is True and too
            ''' few matches exist, it creates rows carrying that id until the position exists.
            ''' </summary>
            Public ReadOnly Property BV_BDMERKIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                Get
                    Dim row As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
                    ' The two-column index is keyed by REFPKEY and IDDB together, so the
                    ' collection holds only rows that match both this row's PKEY and the given id.
                    Dim collection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn,
                                                                 tbl.IDDBColumn).Rows(Me.PKEY, id)
                    ' skipRows picks among rows sharing the same id. With two matches for id "A",
                    ' skipRows 1 returns the second one, and skipRows 2 falls through to creation
                    ' or Nothing.
                    If collection.Count > skipRows Then
                        row = CType(collection(skipRows), BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                    ElseIf ensureRow Then
                        ' For example, with one row for id "A" and skipRows 2, two rows with IDDB
                        ' "A" and IDX 1 and 2 are added, and the second one is returned.
                        Do
                            row = CType(tbl.NewRow, BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = Me.PKEY
                            ' IDX here counts only rows that match both keys, so it is the
                            ' position within this id, not among all BV_BDMERKIDBER children of
                            ' the parent.
                            row.IDX = collection.Count
                            ' IDDB must be set before AddRow. Without it the new row would not
                            ' match the composite key, Count would not grow, and the loop would
                            ' not end.
                            row.IDDB = id
                            tbl.AddRow(row)
                        Loop While collection.Count <= skipRows
                    Else
                        row = Nothing
                    End If
                    Return row
                End Get
            End Property

            ''' <summary>
            ''' Enumerates every BV_BDMERKIDBER child of this row, whatever its IDDB, via the
            ''' REFPKEY index.
            ''' </summary>
            Public ReadOnly Property BV_BDMERKIDBER_Rows As IEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Enumerates only the children whose IDDB equals id, using the same REFPKEY plus IDDB
            ''' index as the id-based row lookup.
            ''' </summary>
            Public ReadOnly Property BV_BDMERKIDBER_Rows(id As String) As IEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                Get
                    Dim tbl = CType(MyBase.GetSafeChildTableProperties("BV_BDMERKIDBER"), BV_BDMERKIDBERView.BV_BDMERKIDBERTable)
                    Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes the IDDB of the child at a position across all ids. The getter
            ''' returns Nothing when no such row exists, through the null-conditional operator.
            ''' </summary>
            Public Property BDMERKId(index As Integer) As String
                Get
                    Return BV_BDMERKIDBER_Row(index, False)?.IDDB
                End Get
                Set(value As String)
                    ' Setting creates any missing rows up to index first. For example, with no
                    ' children, setting BDMERKId(2) adds rows with IDX 0, 1 and 2, and only the
                    ' last one gets the id.
                    BV_BDMERKIDBER_Row(index, True).IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' Reads or writes BDMERK on the skipRows-th child with the given IDDB, choosing the
            ''' row through the id-based overload of BV_BDMERKIDBER_Row.
            ''' </summary>
            Public Property BDMERKEl(id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim row = BV_BDMERKIDBER_Row(id, False, skipRows)
                    ' The getter passes ensureRow False, so reading an id that has no row returns
                    ' Nothing and leaves the table unchanged.
                    If row IsNot Nothing Then Return row.BDMERK
                    Return Nothing
                End Get
                Set(value As String)
                    ' Setting a value for an unknown id creates the needed rows, each tagged with
                    ' that id, before BDMERK is written on the last one.
                    BV_BDMERKIDBER_Row(id, True, skipRows).BDMERK = value
                End Set
            End Property

            ''' <summary>
            ''' This positional counterpart reads or writes BDMERK on the child at an index across
            ''' all ids, through the Integer overload of BV_BDMERKIDBER_Row.
            ''' </summary>
            Public Property BDMERKEl(index As Integer) As String
                Get
                    Dim row = BV_BDMERKIDBER_Row(index, False)
                    If row IsNot Nothing Then Return row.BDMERK
                    Return Nothing
                End Get
                Set(value As String)
                    ' Writing past the end creates blank rows with no IDDB to fill the gap, and
                    ' only the row at index receives the value.
                    BV_BDMERKIDBER_Row(index, True).BDMERK = value
                End Set
            End Property

        End Class

    End Class

End Class
End Namespace
